' Saves and displays the entries of one tab of a fee form: an A line, a scrolling table of rows
' viewed through nine text-box rows, and a C line, each holding three values from which
' KingakuCalcFnc derives an amount. DAT_PUT rewrites the stored rows for the current four-part key
' and posts their total to a summary table. The tab-change handler calls DAT_PUT under the old
' keys before it switches JikenKey2 and JikenKey3 and loads the next tab. Keyboard, wheel and
' scroll-bar handlers share VSBar1.Value as the offset from a visible row to its data row, with
' _focusName and _focusIndex naming the focused cell. Calc_Sub recomputes the amounts from the
' work arrays and pushes the grand total into RyoukinControl1.
Imports System.Data.SQLite
Imports PELROTEC
Imports PELROTEC.BSCSHR

Partial Public Class BoundaryFeeForm
    Inherits System.Windows.Forms.Form

    '

    '事業内訳②帳票・事業区分・項目区分をキーにする

    '****************************************************************************************************************************
    Private Sub DAT_PUT(ByVal rcvKey2 As String, ByVal rcvKey3 As String)    '帳票・事業区分・項目区分の更新
        ' Replaces the stored detail rows for JikenKey0, JikenKey1 and the two given keys with the
        ' current A line, table rows and C line, then writes their amount total to the JB01
        ' summary row; the tab-change handler passes the keys of the tab being left, so the arrays
        ' still hold that tab's data.
        Dim i As Integer
        Dim Kngk As Long
        Dim GokeKng As Long
        '
        GokeKng = 0
        ' Nothing is deleted or written when NENJI_KEY is 1 or _processKind is 2.
        If NENJI_KEY = 1 Then Exit Sub
        If _processKind = 2 Then Exit Sub
        '
        Cursor.Current = Cursors.WaitCursor
        '
        Using SQLcn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            SQLcn.Open()
            Using SQLcmd As SQLiteCommand = SQLcn.CreateCommand
                Dim WW_Sql As String
                ' Every row under the four keys is deleted first, so a row whose first value is
                ' now zero, skipped below, disappears from storage instead of keeping its old
                ' values; null keys are bound as empty strings.
                WW_Sql = "DELETE "
                WW_Sql &= "  FROM " & PELROTEC.BSCSHR.FILTBL(PELROTEC.BSCSHR.JB08)
                WW_Sql &= " WHERE " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 0) & " = @Key0"
                WW_Sql &= " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 1) & " = @Key1"
                WW_Sql &= " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 2) & " = @Key2"
                WW_Sql &= " AND " & PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.JB08, 3) & " = @Key3"
                SQLcmd.CommandText = WW_Sql
                SQLcmd.Parameters.AddWithValue("@Key0", If(JikenKey0, ""))
                SQLcmd.Parameters.AddWithValue("@Key1", If(JikenKey1, ""))
                SQLcmd.Parameters.AddWithValue("@Key2", If(rcvKey2, ""))
                SQLcmd.Parameters.AddWithValue("@Key3", If(rcvKey3, ""))
                SQLcmd.ExecuteNonQuery()
            End Using
        End Using
        '
        If Integer.Parse(CStr(WorkDataA(0))) <> 0 Then
            ' ReDim without Preserve clears every element, so no value from the previous write
            ' carries into this one; both arrays are filled before each ADO_UPD call.
            ReDim ADOSTR(CInt(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB08)))
            ReDim ADOFLG(CInt(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB08)))
            ADOFLG(0) = -1
            ADOSTR(0) = JikenKey0
            ADOFLG(1) = -1
            ADOSTR(1) = JikenKey1
            ADOFLG(2) = -1
            ADOSTR(2) = rcvKey2
            ADOFLG(3) = -1
            ADOSTR(3) = rcvKey3
            ADOFLG(4) = -1
            ' Field 4 separates the parts, 0 for the A line, 1 for table rows and 2 for the C
            ' line, and field 5 is the row number within the part; these and the four keys are
            ' flagged -1, the three values and the amount 1.
            ADOSTR(4) = "0"
            ADOFLG(5) = -1
            ADOSTR(5) = "00"
            ADOFLG(6) = 1
            ADOSTR(6) = CStr(WorkDataA(0))
            ADOFLG(7) = 1
            ADOSTR(7) = CStr(WorkDataA(1))
            ADOFLG(8) = 1
            ADOSTR(8) = CStr(WorkDataA(2))
            '金額計算
            Kngk = ZalbefenToti.KingakuCalcFnc(WorkDataA(0), WorkDataA(1), WorkDataA(2))
            ADOFLG(9) = 1
            ADOSTR(9) = CStr(Kngk)
            '合計額
            GokeKng = GokeKng + Kngk
            Call PELROTEC.ZALBEFENStart.ADO_UPD(PELROTEC.BSCSHR.JB08)                      '事業内訳②のデーターを挿入
        End If
        '
        For i = 0 To MaxRowIndex          ' 0 To 14
            ' Table rows are stored only when their first column is nonzero and keep their own
            ' index, so entries in rows 0 and 3 are written as row numbers 00 and 03 with nothing
            ' between.
            If Integer.Parse(CStr(WorkTableCol0(i))) <> 0 Then
                ReDim ADOSTR(CInt(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB08)))
                ReDim ADOFLG(CInt(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB08)))
                ADOFLG(0) = -1
                ADOSTR(0) = JikenKey0
                ADOFLG(1) = -1
                ADOSTR(1) = JikenKey1
                ADOFLG(2) = -1
                ADOSTR(2) = rcvKey2
                ADOFLG(3) = -1
                ADOSTR(3) = rcvKey3
                ADOFLG(4) = -1
                ADOSTR(4) = "1"
                ADOFLG(5) = -1
                ' Format pads the index to two digits, so 7 becomes 07.
                ADOSTR(5) = Format(i, "00")
                ADOFLG(6) = 1
                ADOSTR(6) = CStr(WorkTableCol0(i))
                ADOFLG(7) = 1
                ADOSTR(7) = CStr(WorkTableCol1(i))
                ADOFLG(8) = 1
                ADOSTR(8) = CStr(WorkTableCol2(i))
                '金額計算
                Kngk = ZalbefenToti.KingakuCalcFnc(WorkTableCol0(i), WorkTableCol1(i), WorkTableCol2(i))
                ADOFLG(9) = 1
                ADOSTR(9) = CStr(Kngk)
                '合計額
                GokeKng = GokeKng + Kngk
                Call PELROTEC.ZALBEFENStart.ADO_UPD(PELROTEC.BSCSHR.JB08)                      '事業内訳②のデーターを挿入
            End If
        Next
        '
        If Integer.Parse(CStr(WorkDataC(0))) <> 0 Then
            ReDim ADOSTR(CInt(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB08)))
            ReDim ADOFLG(CInt(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB08)))
            ADOFLG(0) = -1
            ADOSTR(0) = JikenKey0
            ADOFLG(1) = -1
            ADOSTR(1) = JikenKey1
            ADOFLG(2) = -1
            ADOSTR(2) = rcvKey2
            ADOFLG(3) = -1
            ADOSTR(3) = rcvKey3
            ADOFLG(4) = -1
            ADOSTR(4) = "2"
            ADOFLG(5) = -1
            ADOSTR(5) = "00"
            ADOFLG(6) = 1
            ADOSTR(6) = CStr(WorkDataC(0))
            ADOFLG(7) = 1
            ADOSTR(7) = CStr(WorkDataC(1))
            ADOFLG(8) = 1
            ADOSTR(8) = CStr(WorkDataC(2))
            '金額計算
            Kngk = ZalbefenToti.KingakuCalcFnc(WorkDataC(0), WorkDataC(1), WorkDataC(2))
            ADOFLG(9) = 1
            ADOSTR(9) = CStr(Kngk)
            '合計額
            GokeKng = GokeKng + Kngk
            Call PELROTEC.ZALBEFENStart.ADO_UPD(PELROTEC.BSCSHR.JB08)
        End If

        '事業費集計へ
        ReDim ADOSTR(CInt(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB01)))
        ReDim ADOFLG(CInt(PELROTEC.BSCSHR.DEFTBL(2, PELROTEC.BSCSHR.JB01)))
        ADOFLG(0) = -1
        ADOSTR(0) = JikenKey0
        ADOFLG(1) = -1
        ADOSTR(1) = JikenKey1
        ADOFLG(2) = -1
        ADOSTR(2) = rcvKey2
        ADOFLG(3) = -1
        ADOSTR(3) = rcvKey3
        ' Only field 17 is set besides the keys; GokeKng is the sum of the amounts written above,
        ' so skipped lines add nothing.
        ADOFLG(17) = 1
        ADOSTR(17) = CStr(GokeKng)
        Call PELROTEC.ZALBEFENStart.ADO_UPD(PELROTEC.BSCSHR.JB01)
        '
        Cursor.Current = Cursors.Default
        '
    End Sub

    '*****************************************************************************************************
    '* 矢印, Enter キー処理
    '*         sw1 = 1  : 矢印, Enterキー
    '*                    sw2 = 3  : 上矢印キー
    '*                    sw2 = 4  : 下矢印キー
    '*         sw1 = 2  : 当該テーブル参照があった時
    '*****************************************************************************************************
    Private Sub HandleKeyNavigation(ByVal SW1 As Integer, ByVal SW2 As Integer)
        ' Handles up (SW2 3) and down (SW2 4) while a table column has focus; the current row is
        ' first checked with CheckTableEntries and the move is abandoned if it fails. _focusIndex
        ' is the visible row 0 to 8, and _focusIndex plus VSBar1.Value is the data row.
        Dim i As Integer

        _cursorControl = 0

        Select Case SW1

            Case 1
                '
                Select Case SW2
                    Case 3          '上矢印キー か
                        If Mid$(_focusName, 1, 2) = "Tb" Then
                            ' On failure the focus pair already names the failing cell, so SET_CSR
                            ' is called and no move happens.
                            If CheckTableEntries(SW1, _focusIndex) <> 0 Then      'テーブルマスター参照処理がONの時
                                Call SET_CSR()
                                Exit Sub                                           '処理をしないときは抜ける
                            End If
                            If _focusIndex > 0 Then
                                Call Focus_Set(TxtTb1(_focusIndex - 1))
                            Else
                                ' At the top visible row with no scroll, data row 0 is reached and
                                ' up leaves the table for the A line's second box; otherwise the
                                ' table scrolls one row so the same visible row shows the previous
                                ' data row.
                                If _focusIndex + VSBar1.Value = 0 Then
                                    Call Focus_Set(TxtDtA(1))
                                Else
                                    ' Changing VSBar1.Value raises ValueChanged, which redraws the
                                    ' nine rows through DSP_SET before the focused cell is
                                    ' reselected.
                                    VSBar1.Value -= 1
                                    If TxtTb0(_focusIndex).Focused = True Then
                                        Call TxtSetSub(_focusName, _focusIndex, 0)
                                        Call Sel_Set(TxtTb0(_focusIndex))
                                        TxtTb0(_focusIndex).Tag = True
                                    Else
                                        Call Focus_Set(TxtTb0(_focusIndex))
                                    End If
                                End If
                            End If
                        End If
                    Case 4          ' Down arrow Key / Enter Key
                        If Mid$(_focusName, 1, 2) = "Tb" Then
                            If CheckTableEntries(SW1, _focusIndex) <> 0 Then      'テーブルマスター参照処理がONの時
                                Call SET_CSR()
                                Exit Sub                                           '処理をしないときは抜ける
                            End If
                            ' For example, visible row 8 with scroll value 6 is data row 14; when
                            ' the sum equals MaxRowIndex, down goes to the C line's first box.
                            If _focusIndex + VSBar1.Value = MaxRowIndex Then
                                Call Focus_Set(TxtDtC(0))
                            Else
                                ' Rows 0 to 7 move to the next visible row's second column; row 8
                                ' is the last visible row, so the table scrolls instead.
                                If _focusIndex < 8 Then
                                    Call Focus_Set(TxtTb1(_focusIndex + 1))
                                Else
                                    VSBar1.Value += 1
                                    If TxtTb0(_focusIndex).Focused = True Then
                                        Call TxtSetSub(_focusName, _focusIndex, 0)
                                        Call Sel_Set(TxtTb0(_focusIndex))
                                        TxtTb0(_focusIndex).Tag = True
                                    Else
                                        Call Focus_Set(TxtTb0(_focusIndex))
                                    End If
                                End If
                            End If
                        End If
                End Select

            Case 2
                ' After a table lookup the view is scrolled to 6 and all three columns of the nine
                ' rows are redrawn with mode 1.
                VSBar1.Value = 6
                For i = 0 To 8 Step 1
                    Call TxtSetSub("Tb0", i, 1)
                    Call TxtSetSub("Tb1", i, 1)
                    Call TxtSetSub("Tb2", i, 1)
                Next i
        End Select

    End Sub

    Private Sub VSBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSBar1.ValueChanged
        ' SW2 1 keeps the new scroll value instead of resetting it to 0.
        Call DSP_SET(0, 1)
    End Sub

    Private Sub Form_MouseWheel(ByVal sender As Object,
                            ByVal e As System.Windows.Forms.MouseEventArgs) _
                            Handles Me.MouseWheel
        Dim FcsP As String

        ' The wheel scrolls only while a table cell has focus, and the value stays between 0 and
        ' 6, the same upper bound the table lookup sets.
        FcsP = Strings.Left(_focusName, 2)
        Select Case FcsP
            Case "Tb"
                ' A negative Delta means the wheel turned toward the user, which scrolls down one
                ' data row.
                If e.Delta < 0 Then     'マウスホイールを手前に
                    If VSBar1.Value < 6 Then
                        VSBar1.Value += 1
                    End If
                Else                    'マウスホイールを奥側に
                    If VSBar1.Value > 0 Then
                        VSBar1.Value -= 1
                    End If
                End If
        End Select
    End Sub

    '**********************************
    '* Table status 検索
    '*
    '*      処理パラメータ
    '*
    '*          sw = 1  ... fcs range
    '*             = 2  ... Table 全体
    '**********************************
    Private Function CheckTableEntries(ByVal SW As Integer, ByVal SPos As Integer) As Integer
        ' Validates cells by pointing _focusName and _focusIndex at each one, loading it with
        ' TxtSetSub mode 0 and calling DatSetFnc; returns 1 on the first nonzero result, else 0.
        ' Only SW 1 checks anything.
        Dim i, j, RPos As Integer    'カウンター

        CheckTableEntries = 0
        '
        If SPos = -1 Then               '新規事業の時
            SPos = 0                    'ループ開始位置
            RPos = 8                    'ループ終了位置
        Else                            '改ページ時or登録済み事業の時
            RPos = SPos                 'ループ終了位置
        End If
        '
        OldNam = _focusName             '退行準備
        OldInd = _focusIndex
        _cursorControl = 2
        '
        Select Case SW
            Case 1                      'fcs range check
                For i = SPos To RPos
                    For j = 0 To 2
                        _focusName = String.Format("Tb{0}", j.ToString)
                        _focusIndex = i
                        Call TxtSetSub(_focusName, _focusIndex, 0)
                        If DatSetFnc() <> 0 Then
                            _cursorControl = 0
                            Call SET_CSR()
                            CheckTableEntries = 1
                            Exit Function
                        End If
                        ' A passing cell is redrawn with mode 1 before the next column is checked.
                        Call TxtSetSub(_focusName, _focusIndex, 1)
                    Next j
                Next i
        End Select
        '退行処理
        _focusName = OldNam
        _focusIndex = OldInd
        '
    End Function
    Private Sub DSP_SET(ByVal SW1 As Integer, ByVal SW2 As Integer)
        ' Fills the nine visible rows starting at data row VSBar1.Value; SW1 is not read.
        Dim i As Integer
        Dim Kngk As Long
        '

        If SW2 = 0 Then
            ' Resetting the scroll can itself raise ValueChanged and a nested redraw with SW2 1.
            VSBar1.Value = 0
        End If
        For i = 0 To 8
            ' Val gives 0 for empty or non-numeric text, so such a row shows zeros in its first
            ' column, third column and amount label; with scroll value 3, visible row 0 shows data
            ' row 3.
            If Val(WorkTableCol0(i + VSBar1.Value)) <> 0.0 Then
                Call TxtSetSub("Tb0", i, 1)
                TxtTb0(i).Enabled = True
                Call TxtSetSub("Tb1", i, 1)
                TxtTb1(i).Enabled = True
                Call TxtSetSub("Tb2", i, 1)
                TxtTb2(i).Enabled = True
                '事業費計算
                Kngk = ZalbefenToti.KingakuCalcFnc(WorkTableCol0(i + VSBar1.Value), WorkTableCol1(i + VSBar1.Value), WorkTableCol2(i + VSBar1.Value))
                LblDtB(i).Text = Format(Kngk, "#,##0")
            Else
                TxtTb0(i).Text = 0
                Call TxtSetSub("Tb0", i, 1)
                Call TxtSetSub("Tb1", i, 1)
                TxtTb2(i).Text = 0
                Call TxtSetSub("Tb2", i, 1)
                LblDtB(i).Text = 0
            End If
        Next i
        VSBar1.Enabled = True
    End Sub
    '************************************************************************************************
    '* 金額計算ロジック
    '************************************************************************************************
    Private Sub Calc_Sub()
        ' Recomputes every amount from the work arrays rather than the screen: the A line, the C
        ' line and all table rows, including rows not in view.
        Dim i As Integer
        Dim Kngk As Long
        Dim GokeKng As Long
        Dim KngkB As Long
        Dim KngkB1(MaxRowIndex) As Long
        Dim Kingaku As PELROTEC.clsJiken.msKingaku
        '事業費明細費目（旅費以外）

        For i = 0 To MaxRowIndex           ' 0 To 14
            KngkB1(i) = 0
        Next

        '事業費計(A)
        Kngk = ZalbefenToti.KingakuCalcFnc(WorkDataA(0), WorkDataA(1), WorkDataA(2))
        '事業費内訳
        KngkB = ZalbefenToti.KingakuCalcFnc(WorkDataC(0), WorkDataC(1), WorkDataC(2))

        GokeKng = 0
        For i = 0 To MaxRowIndex          ' 0 To 14
            KngkB1(i) = ZalbefenToti.KingakuCalcFnc(WorkTableCol0(i), WorkTableCol1(i), WorkTableCol2(i))
            GokeKng = GokeKng + KngkB1(i)
        Next
        '
        LblDtA(0).Text = Format(Kngk, "#,##0")
        '
        For i = 0 To 8            ' 画面の大きさに依存 0 To 8
            ' Only the nine labels for the visible slice are updated, offset by the scroll value.
            LblDtB(i).Text = Format(KngkB1(i + VSBar1.Value), "#,##0")
        Next
        '
        LblDtC(0).Text = Format(KngkB, "#,##0")
        '
        Kngk = GokeKng + Kngk + KngkB
        '
        LblDpA(2).Text = Format(Kngk, "#,##0")
        '
        Kingaku = RyoukinControl1.ToukiKingaku
        ' ToukiKingaku is copied to a local, its JB08 member set, and the whole value assigned
        ' back, so the control receives the new total through its property setter.
        Kingaku.JB08 = Kngk
        RyoukinControl1.ToukiKingaku = Kingaku
    End Sub
    '************************************************************************************************
    '* データー集計後事業処理
    '************************************************************************************************
    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged

        Dim tabindex As Integer, TAB_W As String

        ' Each tab's Tag carries the keys: the first character is JikenKey2 and the next two are
        ' JikenKey3, so a Tag of 105 gives 1 and 05.
        tabindex = Me.TabControl2.SelectedIndex
        TAB_W = CStr(Me.TabControl2.TabPages.Item(tabindex).Tag)
        ' In Visual Basic a String compared with Nothing is also equal when empty, so no save or
        ' load happens while no field name is recorded.
        If _focusName = Nothing Then
        Else
            ' Reselecting a tab with the same keys does nothing. The save must run before the keys
            ' change, since DAT_PUT writes the arrays under the keys passed and the arrays still
            ' hold the old tab's data.
            If JikenKey2 <> Mid(TAB_W, 1, 1) Or JikenKey3 <> Mid(TAB_W, 2, 2) Then
                Call DAT_PUT(JikenKey2, JikenKey3)             ' データー集計処理準備
                '
                JikenKey2 = Mid(TAB_W, 1, 1)
                JikenKey3 = Mid(TAB_W, 2, 2)

                ' RyoukinControl1 receives the full Tag and reads its own data before DAT_GET
                ' loads the new tab.
                RyoukinControl1.ReadCode = TAB_W
                RyoukinControl1.Dat_Get(1)

                Call DAT_GET(JikenKey2, JikenKey3)             ' データー読込み集計処理準備
                '
                Call Focus_Set(TxtDtA(0))
            End If
        End If
    End Sub

    Private Sub RyoukinControl1_GmnMove(sender As Object, e As EventArgs) Handles RyoukinControl1.GmnMove
        ' Leaving proceeds only when CHK_PUT returns 0 and the control names a next program, which
        ' is stored in RUNEXENM before End_Sub; any other CHK_PUT result cancels the move through
        ' MoveCancel.
        If CHK_PUT() = 0 Then
            If RyoukinControl1.NextExe <> "" Then
                RUNEXENM = RyoukinControl1.NextExe
                Call End_Sub()
            End If
        Else
            RyoukinControl1.MoveCancel = True
        End If
    End Sub
    Private Sub BtnSansyo_Click(sender As Object, e As EventArgs) Handles BtnSansyo.Click

        ' Opens the SANSYOF dialog modally beside the clicked button, then restores the saved
        ' focus pair and calls SET_CSR with _cursorControl 0.
        Dim Yobidashi As SANSYOF
        Dim savedName As String
        Dim savedIndex As Integer

        savedName = _focusName
        savedIndex = _focusIndex

        Yobidashi = New SANSYOF
        ' The button's location is converted to screen coordinates through Panel2, so the button
        ' must sit directly in Panel2; the dialog is placed so its BtnDat00 roughly shares the
        ' clicked button's left edge and ends at its top edge.
        Dim pos As Point = Panel2.PointToScreen(sender.location)
        Yobidashi.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Yobidashi.Left = pos.X - Yobidashi.BtnDat00.Left
        Yobidashi.Top = pos.Y - (Yobidashi.BtnDat00.Top + Yobidashi.BtnDat00.Height)
        Yobidashi.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so Dispose is called here.
        Yobidashi.Dispose()

        _focusName = savedName
        _focusIndex = savedIndex
        _cursorControl = 0
        Call SET_CSR()

    End Sub
End Class
