' Part of the data-entry form that drives three scrolled line-item tables, Ta, Tb and Tc, each
' holding eight data rows (indices 0 to 7) shown five at a time, where visible row r maps to data
' row r plus that table's scroll bar value. MoveFocus handles the up and down row keys: it
' validates the current table through CHK_TBL, then moves focus within the table, into the
' neighbouring table, or scrolls. Scroll changes redraw the visible rows through DisplayData, and
' Calc_Sub totals every row's amount into the grand total and the fee control. The shared
' FocusName, FocusIndex and CursorControl fields carry the current field between these methods.
' The tab, fee-control and lookup-dialog handlers save and reload data or restore the cursor
' around their work.
Imports PELROTEC

Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    '***************************************************************************************************
    '   機能説明    : ショートカットキー押下処理
    '   返り値      : なし
    '   機能        : ショートカットキー押下処理を行う
    '   備考        : 
    '***************************************************************************************************
    Private Sub MoveFocus(ByVal SW1 As Integer, ByVal sw2 As Integer)

        ' Reset to normal mode. CHK_TBL sets mode 2 while it scans.
        CursorControl = 0
        ' SW1 picks the table (0 Ta, 1 Tb, 2 Tc) and sw2 the direction (3 up, 4 down); any other
        ' pair does nothing. Each branch acts only when the focused field belongs to that table
        ' and CHK_TBL finds every visible cell of it valid; on failure CHK_TBL has already put the
        ' cursor on the bad cell.
        Select Case SW1
            Case 0
                Select Case sw2
                    Case 3              ' 行移動（上）
                        If Mid(FocusName, 1, 2) = "Ta" Then
                            If (CHK_TBL(0) = 0) Then
                                ' Up from any visible row but the first lands in column 1 of the
                                ' row above, not column 0.
                                If FocusIndex > 0 Then
                                    BSCSHR.Focus_Set(TxtTa1(FocusIndex - 1))        ' 行移動（上）
                                Else
                                    ' FocusIndex plus the scroll value is the absolute data row; 0
                                    ' means the first of the eight rows, and since Ta has no table
                                    ' above it, focus goes to column 0 of visible row 0.
                                    If FocusIndex + VSBar1.Value = 0 Then
                                        BSCSHR.Focus_Set(TxtTa0(0))
                                    Else
                                        ' Setting the value runs VSBar1_ValueChanged at once,
                                        ' which redraws and normally refocuses TxtTa0(FocusIndex);
                                        ' when that box is focused, TxtSetSub mode 0, select-all
                                        ' and Tag = True are applied to it here, otherwise focus
                                        ' is set on it.
                                        VSBar1.Value = VSBar1.Value - 1
                                        If TxtTa0(FocusIndex).Focused = True Then
                                            Call TxtSetSub(FocusName, FocusIndex, 0)
                                            BSCSHR.Sel_Set(TxtTa0(FocusIndex))      ' テキスト全選択
                                            TxtTa0(FocusIndex).Tag = True
                                        Else
                                            BSCSHR.Focus_Set(TxtTa0(FocusIndex))        ' 行移動（上）
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4              ' 行移動（下）
                        If Mid(FocusName, 1, 2) = "Ta" Then
                            If (CHK_TBL(0) = 0) Then
                                ' Absolute row 7 is the last data row, e.g. FocusIndex 4 with
                                ' scroll value 3; down from there leaves Ta for column 0 of Tb's
                                ' first visible row.
                                If FocusIndex + VSBar1.Value = 7 Then
                                    BSCSHR.Focus_Set(TxtTb0(0))
                                Else
                                    ' Visible rows are 0 to 4; below visible row 4 the table
                                    ' scrolls down one row instead, with the same refocus handling
                                    ' as scrolling up.
                                    If FocusIndex < 4 Then
                                        BSCSHR.Focus_Set(TxtTa0(FocusIndex + 1))    ' 行移動（下）
                                    Else
                                        VSBar1.Value = VSBar1.Value + 1
                                        If TxtTa0(FocusIndex).Focused = True Then
                                            Call TxtSetSub(FocusName, FocusIndex, 0)
                                            BSCSHR.Sel_Set(TxtTa0(FocusIndex))      ' テキスト全選択
                                            TxtTa0(FocusIndex).Tag = True
                                        Else
                                            BSCSHR.Focus_Set(TxtTa0(FocusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case 1
                Select Case sw2
                    Case 3              ' 行移動（上）
                        If Mid(FocusName, 1, 2) = "Tb" Then
                            If (CHK_TBL(1) = 0) Then
                                If FocusIndex > 0 Then
                                    BSCSHR.Focus_Set(TxtTb1(FocusIndex - 1))        ' 行移動（上）
                                Else
                                    If FocusIndex + VSBar2.Value = 0 Then
                                        ' At Tb's first data row, up goes back into Ta: the loop
                                        ' searches Ta's visible rows from 4 up to 1 and focuses
                                        ' column 1 of the lowest one whose quantity is non-zero,
                                        ' falling back to visible row 0.
                                        For LC As Integer = 4 To 1 Step -1
                                            If TaQuantity(LC + VSBar1.Value) <> 0 Then
                                                BSCSHR.Focus_Set(TxtTa1(LC))    ' 行移動（上）
                                                Exit Sub
                                            End If
                                        Next LC
                                        BSCSHR.Focus_Set(TxtTa1(0))             ' 行移動（上）
                                    Else
                                        VSBar2.Value = VSBar2.Value - 1
                                        If TxtTb0(FocusIndex).Focused = True Then
                                            Call TxtSetSub(FocusName, FocusIndex, 0)
                                            BSCSHR.Sel_Set(TxtTb0(FocusIndex))      ' テキスト全選択
                                            TxtTb0(FocusIndex).Tag = True
                                        Else
                                            BSCSHR.Focus_Set(TxtTb1(FocusIndex))        ' 行移動（上）
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4              ' 行移動（下）
                        If Mid(FocusName, 1, 2) = "Tb" Then
                            If (CHK_TBL(1) = 0) Then
                                ' From Tb's last data row, down enters Tc at column 0 of its first
                                ' visible row.
                                If FocusIndex + VSBar2.Value = 7 Then
                                    BSCSHR.Focus_Set(TxtTc0(0))
                                Else
                                    If FocusIndex < 4 Then
                                        BSCSHR.Focus_Set(TxtTb0(FocusIndex + 1))    ' 行移動（下）
                                    Else
                                        VSBar2.Value = VSBar2.Value + 1
                                        If TxtTb0(FocusIndex).Focused = True Then
                                            Call TxtSetSub(FocusName, FocusIndex, 0)
                                            BSCSHR.Sel_Set(TxtTb0(FocusIndex))      ' テキスト全選択
                                            TxtTb0(FocusIndex).Tag = True
                                        Else
                                            BSCSHR.Focus_Set(TxtTb0(FocusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case 2
                Select Case sw2
                    Case 3              ' 行移動（上）
                        If Mid(FocusName, 1, 2) = "Tc" Then
                            If (CHK_TBL(2) = 0) Then
                                If FocusIndex > 0 Then
                                    BSCSHR.Focus_Set(TxtTc1(FocusIndex - 1))        ' 行移動（上）
                                Else
                                    If FocusIndex + VSBar3.Value = 0 Then
                                        ' Same backward search as from Tb into Ta, here over Tb's
                                        ' visible rows using VSBar2's offset.
                                        For LC As Integer = 4 To 1 Step -1
                                            If TbQuantity(LC + VSBar2.Value) <> 0 Then
                                                BSCSHR.Focus_Set(TxtTb1(LC))    ' 行移動（上）
                                                Exit Sub
                                            End If
                                        Next LC
                                        BSCSHR.Focus_Set(TxtTb1(0))             ' 行移動（上）
                                    Else
                                        VSBar3.Value = VSBar3.Value - 1
                                        If TxtTc0(FocusIndex).Focused = True Then
                                            Call TxtSetSub(FocusName, FocusIndex, 0)
                                            BSCSHR.Sel_Set(TxtTc0(FocusIndex))      ' テキスト全選択
                                            TxtTc0(FocusIndex).Tag = True
                                        Else
                                            BSCSHR.Focus_Set(TxtTc0(FocusIndex))        ' 行移動（上）
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4              ' 行移動（下）
                        If Mid(FocusName, 1, 2) = "Tc" Then
                            If (CHK_TBL(2) = 0) Then
                                ' Down from Tc's last data row leaves the tables for KakTextBox.
                                If FocusIndex + VSBar3.Value = 7 Then
                                    BSCSHR.Focus_Set(KakTextBox)
                                Else
                                    If FocusIndex < 4 Then
                                        BSCSHR.Focus_Set(TxtTc0(FocusIndex + 1))    ' 行移動（下）
                                    Else
                                        VSBar3.Value = VSBar3.Value + 1
                                        If TxtTc0(FocusIndex).Focused = True Then
                                            Call TxtSetSub(FocusName, FocusIndex, 0)
                                            BSCSHR.Sel_Set(TxtTc0(FocusIndex))      ' テキスト全選択
                                            TxtTc0(FocusIndex).Tag = True
                                        Else
                                            BSCSHR.Focus_Set(TxtTc0(FocusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
        End Select
    End Sub


    Private Sub VSBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSBar1.ValueChanged
        ' Focus is parked on CursorTextBox while DisplayData rewrites the five visible rows, so no
        ' row box of Ta is focused during the redraw.
        BSCSHR.Focus_Set(CursorTextBox)
        Call DisplayData(0)
        ' If the remembered field is not in Ta, focus goes to Ta's first visible row; otherwise it
        ' returns to the same visible row, which now shows a different data row.
        If Mid(FocusName, 1, 2) <> "Ta" Then
            BSCSHR.Focus_Set(TxtTa0(0))
        Else
            BSCSHR.Focus_Set(TxtTa0(FocusIndex))
        End If
    End Sub

    Private Sub VSBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSBar2.ValueChanged
        BSCSHR.Focus_Set(CursorTextBox)
        Call DisplayData(1)
        If Mid(FocusName, 1, 2) <> "Tb" Then
            BSCSHR.Focus_Set(TxtTb0(0))
        Else
            BSCSHR.Focus_Set(TxtTb0(FocusIndex))
        End If
    End Sub

    Private Sub VSBar3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSBar3.ValueChanged
        BSCSHR.Focus_Set(CursorTextBox)
        Call DisplayData(2)
        If Mid(FocusName, 1, 2) <> "Tc" Then
            BSCSHR.Focus_Set(TxtTc0(0))
        Else
            BSCSHR.Focus_Set(TxtTc0(FocusIndex))
        End If
    End Sub

    ''' <summary>
    ''' Redraws the five visible rows of the table chosen by SW1 (0 Ta, 1 Tb, 2 Tc), reading data
    ''' row LC plus that table's scroll value; any other SW1 changes nothing.
    ''' </summary>
    Private Sub DisplayData(ByVal SW1 As Integer)
        Dim LC As Integer

        For LC = 0 To 4
            Select Case SW1
                Case 0
                    ' Val treats a blank or non-numeric quantity as 0, so such a row is shown
                    ' empty, with unit price 0 and amount 0.
                    If Val(TaQuantity(LC + VSBar1.Value)) <> 0 Then
                        Call TxtSetSub("Ta0", LC, 1)
                        TxtTa0(LC).Enabled = True
                        Call TxtSetSub("Ta1", LC, 1)
                        TxtTa1(LC).Enabled = True
                        Call TxtSetSub("Ta2", LC, 1)
                        TxtTa2(LC).Enabled = True
                        ' The amount comes from KingakuCalcFnc over the quantity, the Kagen value
                        ' and the unit price, formatted with thousands separators, e.g. 12345
                        ' becomes 12,345.
                        LblDtA(LC).Text = Format(ZalbefenToti.KingakuCalcFnc(TaQuantity(LC + VSBar1.Value), TaKagen(LC + VSBar1.Value), TaTanka(LC + VSBar1.Value)), "#,##0")
                    Else
                        ' Empty rows clear column 0 before TxtSetSub runs and show 0 in column 2
                        ' and in the amount label; their Enabled state is left as it was.
                        TxtTa0(LC).Text = ""
                        Call TxtSetSub("Ta0", LC, 1)
                        Call TxtSetSub("Ta1", LC, 1)
                        TxtTa2(LC).Text = 0
                        Call TxtSetSub("Ta2", LC, 1)
                        LblDtA(LC).Text = 0
                    End If
                Case 1
                    If Val(TbQuantity(LC + VSBar2.Value)) <> 0 Then
                        Call TxtSetSub("Tb0", LC, 1)
                        TxtTb0(LC).Enabled = True
                        Call TxtSetSub("Tb1", LC, 1)
                        TxtTb1(LC).Enabled = True
                        Call TxtSetSub("Tb2", LC, 1)
                        TxtTb2(LC).Enabled = True
                        LblDtB(LC).Text = Format(ZalbefenToti.KingakuCalcFnc(TbQuantity(LC + VSBar2.Value), TbKagen(LC + VSBar2.Value), TbTanka(LC + VSBar2.Value)), "#,##0")
                    Else
                        TxtTb0(LC).Text = ""
                        Call TxtSetSub("Tb0", LC, 1)
                        Call TxtSetSub("Tb1", LC, 1)
                        TxtTb2(LC).Text = 0
                        Call TxtSetSub("Tb2", LC, 1)
                        LblDtB(LC).Text = 0
                    End If
                Case 2
                    If Val(TcQuantity(LC + VSBar3.Value)) <> 0 Then
                        Call TxtSetSub("Tc0", LC, 1)
                        TxtTc0(LC).Enabled = True
                        Call TxtSetSub("Tc1", LC, 1)
                        TxtTc1(LC).Enabled = True
                        Call TxtSetSub("Tc2", LC, 1)
                        TxtTc2(LC).Enabled = True
                        LblDtC(LC).Text = Format(ZalbefenToti.KingakuCalcFnc(TcQuantity(LC + VSBar3.Value), TcKagen(LC + VSBar3.Value), TcTanka(LC + VSBar3.Value)), "#,##0")
                    Else
                        TxtTc0(LC).Text = ""
                        Call TxtSetSub("Tc0", LC, 1)
                        Call TxtSetSub("Tc1", LC, 1)
                        TxtTc2(LC).Text = 0
                        Call TxtSetSub("Tc2", LC, 1)
                        LblDtC(LC).Text = 0
                    End If
            End Select
        Next LC
    End Sub

    ''' <summary>
    ''' Scrolls only the table holding the focused field; a negative Delta (wheel toward the user)
    ''' moves down one row. Values stay within 0 to 3, the offsets that keep all five visible rows
    ''' inside data rows 0 to 7, e.g. 3 shows rows 3 to 7. Each change runs the matching
    ''' ValueChanged handler.
    ''' </summary>
    Private Sub Form_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        Select Case Strings.Left(FocusName, 2)
            Case "Ta"
                If e.Delta < 0 Then
                    If VSBar1.Value < 3 Then
                        VSBar1.Value += 1
                    End If
                Else
                    If VSBar1.Value > 0 Then
                        VSBar1.Value -= 1
                    End If
                End If
            Case "Tb"
                If e.Delta < 0 Then
                    If VSBar2.Value < 3 Then
                        VSBar2.Value += 1
                    End If
                Else
                    If VSBar2.Value > 0 Then
                        VSBar2.Value -= 1
                    End If
                End If
            Case "Tc"
                If e.Delta < 0 Then
                    If VSBar3.Value < 3 Then
                        VSBar3.Value += 1
                    End If
                Else
                    If VSBar3.Value > 0 Then
                        VSBar3.Value -= 1
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Validates every cell in the five visible rows of one table by pointing FocusName and
    ''' FocusIndex at each cell in turn, since TxtSetSub and DatSetFnc work from those shared
    ''' fields. Returns 0 when all pass, with the caller's name and index restored; returns 1 at the
    ''' first failing cell, leaving FocusName and FocusIndex on that cell and calling SET_CSR with
    ''' CursorControl back at 0.
    ''' </summary>
    Private Function CHK_TBL(ByVal SW As Integer) As Integer
        Dim LEVEL As String
        Dim LOOP1 As Integer
        Dim LOOP2 As Integer

        ' The caller's position is saved because the scan overwrites it.
        OldNam = FocusName
        OldInd = FocusIndex
        CursorControl = 2

        Select Case SW          ' SW=0:TAチェック SW=1:TBチェック SW=2:TCチェック
            Case 0
                LEVEL = "Ta"
            Case 1
                LEVEL = "Tb"
            Case 2
                LEVEL = "Tc"
            Case Else
                LEVEL = ""
        End Select

        For LOOP1 = 0 To 4
            ' Columns 0 to TbElementCnt are checked whichever table is scanned; e.g. with LEVEL
            ' "Tb", row 2 and column 1, the name becomes "Tb1" and the index 2.
            For LOOP2 = 0 To TbElementCnt
                FocusName = String.Format("{0}{1}", LEVEL, LOOP2.ToString())
                FocusIndex = LOOP1
                ' Each cell goes through TxtSetSub mode 0, then DatSetFnc, then TxtSetSub mode 1
                ' if it passed.
                Call TxtSetSub(FocusName, FocusIndex, 0)
                If (DatSetFnc() <> 0) Then
                    CursorControl = 0
                    Call SET_CSR()
                    CHK_TBL = 1
                    Exit Function
                End If
                Call TxtSetSub(FocusName, FocusIndex, 1)
            Next LOOP2
        Next LOOP1
        FocusName = OldNam
        FocusIndex = OldInd

        CHK_TBL = 0
    End Function

    ''' <summary>
    ''' Recomputes amounts for all eight data rows of all three tables, not only the visible ones,
    ''' so the grand total also covers rows scrolled out of view.
    ''' </summary>
    Private Sub Calc_Sub()
        Dim LC As Integer              ' LOOPインデックス
        Dim wTa2(7) As Long            ' 他科金額
        Dim wTb2(7) As Long            ' 他科金額
        Dim wTc2(7) As Long            ' 他科金額

        Dim wGOUKEI As Long

        ' 配列初期化
        For LC = 0 To 7
            wTa2(LC) = 0
            wTb2(LC) = 0
            wTc2(LC) = 0
        Next LC

        For LC = 0 To 7
            wTa2(LC) = ZalbefenToti.KingakuCalcFnc(TaQuantity(LC), TaKagen(LC), TaTanka(LC))
            wTb2(LC) = ZalbefenToti.KingakuCalcFnc(TbQuantity(LC), TbKagen(LC), TbTanka(LC))
            wTc2(LC) = ZalbefenToti.KingakuCalcFnc(TcQuantity(LC), TcKagen(LC), TcTanka(LC))
            wGOUKEI = wGOUKEI + (wTa2(LC) + wTb2(LC) + wTc2(LC))
        Next LC
        ' Only the visible slice of each table is shown, offset by that table's scroll value.
        For LC = 0 To 4
            LblDtA(LC).Text = Format(wTa2(LC + VSBar1.Value), "#,##0")
            LblDtB(LC).Text = Format(wTb2(LC + VSBar2.Value), "#,##0")
            LblDtC(LC).Text = Format(wTc2(LC + VSBar3.Value), "#,##0")
        Next LC
        ' The grand total is shown in LblDpA(2) and stored in JB06 of the fee control's
        ' ToukiKingaku; the value is read, changed and assigned back as a whole so the property
        ' setter runs.
        LblDpA(2).Text = Format(wGOUKEI, "#,##0")
        Dim wKingaku As PELROTEC.clsJiken.msKingaku = RyoukinControl1.ToukiKingaku
        wKingaku.JB06 = wGOUKEI
        RyoukinControl1.ToukiKingaku = wKingaku
    End Sub

    ''' <summary>
    ''' On a tab switch, the selected page's Tag holds the next record code: its first character
    ''' becomes JikenKey2 and characters 2 to 3 become JikenKey3, e.g. Tag "X12" gives "X" and "12".
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged
        Dim aFcsNam As String
        Dim aFcsInd As String
        Dim nxtCode As String

        aFcsNam = FocusName
        aFcsInd = FocusIndex
        nxtCode = TabControl2.TabPages(TabControl2.SelectedIndex).Tag
        ' VB compares a Nothing string as empty, so nothing happens while FocusName is Nothing or
        ' empty, nor when the new tab's keys equal the current ones.
        If FocusName <> Nothing Then
            If JikenKey2 <> Mid(nxtCode, 1, 1) Or JikenKey3 <> Mid(nxtCode, 2, 2) Then
                ' The current data is written with the old keys before they are replaced; then the
                ' fee control and the form reload with the new keys, in that order.
                Call DAT_PUT(0, JikenKey2, JikenKey3)
                JikenKey2 = Mid(nxtCode, 1, 1)
                JikenKey3 = Mid(nxtCode, 2, 2)
                RyoukinControl1.ReadCode = nxtCode
                RyoukinControl1.Dat_Get(1)
                Call DAT_GET(JikenKey2, JikenKey3)
                ' The field that was focused before the switch gets the cursor again through
                ' SET_CSR.
                If aFcsNam <> "" Then
                    FocusName = aFcsNam
                    FocusIndex = aFcsInd
                    CursorControl = 0
                    Call SET_CSR()
                Else
                    Call BSCSHR.Focus_Set(TxtDat(0))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the fee control raises GmnMove, CHK_PUT must return 0 before anything proceeds; NextExe
    ''' is then stored in RUNEXENM before End_Sub runs, and an empty NextExe does nothing. Any
    ''' non-zero result sets MoveCancel on the control instead.
    ''' </summary>
    Private Sub RyoukinControl1_GmnMove(sender As Object, e As EventArgs) Handles RyoukinControl1.GmnMove
        If CHK_PUT() = 0 Then
            If RyoukinControl1.NextExe <> "" Then
                RUNEXENM = RyoukinControl1.NextExe
                Call End_Sub()
            End If
        Else
            RyoukinControl1.MoveCancel = True
        End If
    End Sub


    ''' <summary>
    ''' Opens the SANSYOF lookup dialog modally next to the clicked button, and afterwards puts the
    ''' cursor back on the field that was focused before.
    ''' </summary>
    Private Sub BtnSansyo_Click(sender As Object, e As EventArgs) Handles BtnSansyo.Click
        Dim aFcsNam As String = FocusName
        Dim aFcsInd As Integer = FocusIndex
        Dim dlg As New SANSYOF

        ' The sender's Location is relative to Panel2, so Panel2 converts it to screen
        ' coordinates.
        Dim Location As Point = Panel2.PointToScreen(sender.location)

        dlg.StartPosition = FormStartPosition.Manual
        ' The dialog is offset by BtnDat00's Left and by its Top plus Height, placing that
        ' button's bottom-left near the clicked button's top-left corner.
        dlg.Left = Location.X - dlg.BtnDat00.Left
        dlg.Top = Location.Y - (dlg.BtnDat00.Top + dlg.BtnDat00.Height)
        dlg.ShowDialog()
        dlg.Dispose()
        ' FocusName and FocusIndex are restored and CursorControl is reset to 0 before SET_CSR
        ' positions the cursor from them.
        FocusName = aFcsNam
        FocusIndex = aFcsInd
        CursorControl = 0
        Call SET_CSR()
    End Sub
End Class
