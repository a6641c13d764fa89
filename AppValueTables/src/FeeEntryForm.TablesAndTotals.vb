' Drives four scrolled entry tables, A to D, where each row has three input columns (the
' Ta0/Ta1/Ta2-style fields) and a computed amount label. Each table shows a window of its Work
' arrays, offset by its vertical scroll bar, and the mouse wheel also moves that bar.
' RefreshDisplay and Calc_Sub redraw the window, and Calc_Sub also totals all lines and writes the
' total into RyoukinControl1. The focused cell is tracked in _focusName and _focusIndex:
' CheckAllTables steps them through a table to validate each cell, and each call to SET_CSR here
' comes right after _cursorControl is set to 0. Tab changes save the current page under JikenKey2
' and JikenKey3 before loading the next one, and screen moves requested by RyoukinControl1 go
' ahead only when CHK_PUT returns 0.
Partial Public Class FeeEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scrolls the table that owns the focused cell by one row per wheel notch, and a negative
    ''' Delta (wheel turned toward the user) moves down. The bounds checks keep VSBar1 to VSBar3
    ''' within 0 to 4 and VSBar4 within 0 to 6, so a turn past either end is ignored instead of
    ''' stepping further.
    ''' </summary>
    Private Sub Form_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        ' Only the twelve table cell names react here; with focus anywhere else the wheel does
        ' nothing in this handler.
        Select Case _focusName
            Case "Ta0", "Ta1", "Ta2"
                If e.Delta < 0 Then
                    If VSBar1.Value < 4 Then
                        VSBar1.Value = VSBar1.Value + 1
                    End If
                Else
                    If VSBar1.Value > 0 Then
                        VSBar1.Value = VSBar1.Value - 1
                    End If
                End If
            Case "Tb0", "Tb1", "Tb2"
                If e.Delta < 0 Then
                    If VSBar2.Value < 4 Then
                        VSBar2.Value = VSBar2.Value + 1
                    End If
                Else
                    If VSBar2.Value > 0 Then
                        VSBar2.Value = VSBar2.Value - 1
                    End If
                End If
            Case "Tc0", "Tc1", "Tc2"
                If e.Delta < 0 Then
                    If VSBar3.Value < 4 Then
                        VSBar3.Value = VSBar3.Value + 1
                    End If
                Else
                    If VSBar3.Value > 0 Then
                        VSBar3.Value = VSBar3.Value - 1
                    End If
                End If
            Case "Td0", "Td1", "Td2"
                If e.Delta < 0 Then
                    ' Table D allows scroll values up to 6, while tables A to C stop at 4.
                    If VSBar4.Value < 6 Then
                        VSBar4.Value = VSBar4.Value + 1
                    End If
                Else
                    If VSBar4.Value > 0 Then
                        VSBar4.Value = VSBar4.Value - 1
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Validates every cell of one table chosen by SW (0 = A, 1 = B, 2 = C, 3 = D), going row by
    ''' row and through columns 0 to 2 within each row. It returns 1 at the first cell DatSetFnc
    ''' rejects, or 0 when all pass. Any other SW checks nothing and returns 0.
    ''' </summary>
    Private Function CheckAllTables(ByVal SW As Integer) As Integer
        Dim RtnInt As Integer

        ' The current focus is saved so it can be put back after the sweep, which moves _focusName
        ' and _focusIndex through every cell of the table.
        OldNam = _focusName
        OldInd = _focusIndex
        _cursorControl = 2

        Select Case SW
            Case 0
                For CkInd = 0 To MAXTBL
                    ' DatSetFnc takes no arguments, so the cell it checks is named only through
                    ' _focusName and _focusIndex. Each pair is set before TxtSetSub(..., 0) and
                    ' the check, and TxtSetSub(..., 1) runs only once the cell has passed.
                    _focusName = "Ta0"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        ' On failure the saved focus is not restored. SET_CSR runs while
                        ' _focusName and _focusIndex still name the rejected cell, and the sweep
                        ' stops there. For example, a bad entry in Ta1 on row 3 ends the loop with
                        ' the focus on Ta1 / 3.
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)

                    _focusName = "Ta1"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)

                    _focusName = "Ta2"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)
                Next
            Case 1
                For CkInd = 0 To MAXTBL
                    _focusName = "Tb0"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)

                    _focusName = "Tb1"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)

                    _focusName = "Tb2"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)
                Next
            Case 2
                For CkInd = 0 To MAXTBL
                    _focusName = "Tc0"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)

                    _focusName = "Tc1"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)

                    _focusName = "Tc2"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)
                Next
            Case 3
                ' Table D uses MAXTBL2 rather than MAXTBL as its last row index.
                For CkInd = 0 To MAXTBL2
                    _focusName = "Td0"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)

                    _focusName = "Td1"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)

                    _focusName = "Td2"
                    _focusIndex = CkInd
                    TxtSetSub(_focusName, _focusIndex, 0)
                    If DatSetFnc() <> 0 Then        'ERROR
                        _cursorControl = 0
                        SET_CSR()
                        RtnInt = 1
                        Return RtnInt
                    End If
                    TxtSetSub(_focusName, _focusIndex, 1)
                Next
        End Select
        ' This is reached only when every cell passed, so only the success path gives back the
        ' focus saved at the start.
        _focusName = OldNam
        _focusIndex = OldInd
        RtnInt = 0
        Return RtnInt
    End Function
    ''' <summary>
    ''' Redraws the visible rows of one table, with SW1 choosing the table as in CheckAllTables.
    ''' Screen row Index shows data row Index plus that table's scroll value, so with VSBar1.Value =
    ''' 2, screen row 0 shows WorkTa0(2), WorkTa1(2) and WorkTa2(2).
    ''' </summary>
    Private Sub RefreshDisplay(ByVal SW1 As Integer)
        Select Case SW1
            Case 0
                For Index = 0 To MAXTBL
                    ' A row counts as filled when Val of its first column is non-zero. Val yields
                    ' 0 for empty or non-numeric text, so such rows take the blank branch.
                    If Val(WorkTa0(Index + VSBar1.Value)) <> 0 Then
                        TxtSetSub("Ta0", Index, 1)
                        TxtTa0(Index).Enabled = True
                        TxtSetSub("Ta1", Index, 1)
                        TxtTa1(Index).Enabled = True
                        TxtSetSub("Ta2", Index, 1)
                        TxtTa2(Index).Enabled = True
                        ' The row amount is KingakuCalcFnc applied to the three column values,
                        ' shown with thousands separators, so 12345 appears as "12,345".
                        FindLabelDtA(Index).Text = Format(PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkTa0(Index + VSBar1.Value), WorkTa1(Index + VSBar1.Value), WorkTa2(Index + VSBar1.Value)), "#,##0")
                    Else
                        ' For an unfilled row, column 0 is cleared and column 2 and the amount
                        ' label are set to 0. Column 1's text is not assigned in this branch.
                        TxtTa0(Index).Text = ""
                        TxtSetSub("Ta0", Index, 1)
                        TxtSetSub("Ta1", Index, 1)
                        TxtTa2(Index).Text = 0
                        TxtSetSub("Ta2", Index, 1)
                        FindLabelDtA(Index).Text = 0
                    End If
                Next
            Case 1
                For Index = 0 To MAXTBL
                    If Val(WorkTb0(Index + VSBar2.Value)) <> 0 Then
                        TxtSetSub("Tb0", Index, 1)
                        TxtTb0(Index).Enabled = True
                        TxtSetSub("Tb1", Index, 1)
                        TxtTb1(Index).Enabled = True
                        TxtSetSub("Tb2", Index, 1)
                        TxtTb2(Index).Enabled = True
                        FindLabelDtB(Index).Text = Format(PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkTb0(Index + VSBar2.Value), WorkTb1(Index + VSBar2.Value), WorkTb2(Index + VSBar2.Value)), "#,##0")
                    Else
                        TxtTb0(Index).Text = ""
                        TxtSetSub("Tb0", Index, 1)
                        TxtSetSub("Tb1", Index, 1)
                        TxtTb2(Index).Text = 0
                        TxtSetSub("Tb2", Index, 1)
                        FindLabelDtB(Index).Text = 0
                    End If
                Next
            Case 2
                For Index = 0 To MAXTBL
                    If Val(WorkTc0(Index + VSBar3.Value)) <> 0 Then
                        TxtSetSub("Tc0", Index, 1)
                        TxtTc0(Index).Enabled = True
                        TxtSetSub("Tc1", Index, 1)
                        TxtTc1(Index).Enabled = True
                        TxtSetSub("Tc2", Index, 1)
                        TxtTc2(Index).Enabled = True
                        FindLabelDtC(Index).Text = Format(PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkTc0(Index + VSBar3.Value), WorkTc1(Index + VSBar3.Value), WorkTc2(Index + VSBar3.Value)), "#,##0")
                    Else
                        TxtTc0(Index).Text = ""
                        TxtSetSub("Tc0", Index, 1)
                        TxtSetSub("Tc1", Index, 1)
                        TxtTc2(Index).Text = 0
                        TxtSetSub("Tc2", Index, 1)
                        FindLabelDtC(Index).Text = 0
                    End If
                Next
            Case 3
                ' Table D covers rows 0 to MAXTBL2 and is offset by VSBar4.
                For Index = 0 To MAXTBL2
                    If Val(WorkTd0(Index + VSBar4.Value)) <> 0 Then
                        TxtSetSub("Td0", Index, 1)
                        TxtTd0(Index).Enabled = True
                        TxtSetSub("Td1", Index, 1)
                        TxtTd1(Index).Enabled = True
                        TxtSetSub("Td2", Index, 1)
                        TxtTd2(Index).Enabled = True
                        FindLabelDtD(Index).Text = Format(PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkTd0(Index + VSBar4.Value), WorkTd1(Index + VSBar4.Value), WorkTd2(Index + VSBar4.Value)), "#,##0")
                    Else
                        TxtTd0(Index).Text = ""
                        TxtSetSub("Td0", Index, 1)
                        TxtSetSub("Td1", Index, 1)
                        TxtTd2(Index).Text = 0
                        TxtSetSub("Td2", Index, 1)
                        FindLabelDtD(Index).Text = 0
                    End If
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Recomputes the amount of every line in all four tables, not just the visible ones, then
    ''' shows the per-row amounts for the visible rows and the grand total of all lines.
    ''' </summary>
    Private Sub Calc_Sub(ByVal SW As Integer)
        Dim IniInd As Integer
        Dim WKDtA(MaxLines) As Long
        Dim WKDtB(MaxLines) As Long
        Dim WKDtC(MaxLines) As Long
        Dim WKDtD(MaxLines) As Long
        Dim WKDtT As Long

        For IniInd = 0 To MaxLines
            WKDtA(IniInd) = 0
            WKDtB(IniInd) = 0
            WKDtC(IniInd) = 0
            WKDtD(IniInd) = 0
        Next
        WKDtT = 0

        For IniInd = 0 To MaxLines
            WKDtA(IniInd) = PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkTa0(IniInd), WorkTa1(IniInd), WorkTa2(IniInd))
            WKDtB(IniInd) = PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkTb0(IniInd), WorkTb1(IniInd), WorkTb2(IniInd))
            WKDtC(IniInd) = PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkTc0(IniInd), WorkTc1(IniInd), WorkTc2(IniInd))
            WKDtD(IniInd) = PELROTEC.ZalbefenToti.KingakuCalcFnc(WorkTd0(IniInd), WorkTd1(IniInd), WorkTd2(IniInd))
            WKDtT = WKDtT + WKDtA(IniInd) + WKDtB(IniInd) + WKDtC(IniInd) + WKDtD(IniInd)
        Next

        'ラベル、金額を表示
        For IniInd = 0 To MAXTBL
            ' Labels are indexed by screen row while amounts are indexed by data row, so each
            ' label takes the amount at its row plus the scroll value. That sum must stay within
            ' MaxLines. With VSBar3.Value = 4, label 0 of table C shows WKDtC(4).
            FindLabelDtA(IniInd).Text = Format(WKDtA(IniInd + VSBar1.Value), "#,##0")
            FindLabelDtB(IniInd).Text = Format(WKDtB(IniInd + VSBar2.Value), "#,##0")
            FindLabelDtC(IniInd).Text = Format(WKDtC(IniInd + VSBar3.Value), "#,##0")
        Next
        For IniInd = 0 To MAXTBL2
            FindLabelDtD(IniInd).Text = Format(WKDtD(IniInd + VSBar4.Value), "#,##0")
        Next
        ' The grand total goes to FindLabelDpA(2), so 1500 is shown as "1,500".
        FindLabelDpA(2).Text = Format(WKDtT, "#,##0")
        ' ToukiKingaku is read into a local, JB05 is set to the total, and the whole value is
        ' assigned back so the property setter runs. If msKingaku is a structure, changing the
        ' local alone would not reach RyoukinControl1.
        Dim wKingaku As PELROTEC.clsJiken.msKingaku = RyoukinControl1.ToukiKingaku
        wKingaku.JB05 = WKDtT
        RyoukinControl1.ToukiKingaku = wKingaku

    End Sub
    ''' <summary>
    ''' Switching tabs saves the page being left and loads the new one. Each page's Tag holds its
    ''' key: character 1 is compared with JikenKey2 and characters 2 and 3 with JikenKey3. Because
    ''' Mid is 1-based, a Tag of "105" gives "1" and "05".
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        Dim skey As String = TabControl2.TabPages(TabControl2.SelectedIndex).Tag
        ' In VB, comparing a String with Nothing treats Nothing as an empty string, so the switch
        ' is skipped while _focusName is Nothing or empty.
        If _focusName <> Nothing Then
            If JikenKey2 <> Mid(skey, 1, 1) Or JikenKey3 <> Mid(skey, 2, 2) Then   'タブページ移動
                '前ページsuccsaveへデータ保存
                DAT_PUT(0, JikenKey2, JikenKey3)

                ' The keys are replaced only after DAT_PUT has saved under the old ones. Updating
                ' them first would store the old page's data under the new page's key.
                JikenKey2 = Mid(skey, 1, 1)
                JikenKey3 = Mid(skey, 2, 2)

                'succsaveデータ読込
                RyoukinControl1.ReadCode = skey
                ' The control reads using the full Tag as its code, then DAT_GET loads the form's
                ' own data for the new keys. Focus then goes to the first cell of table A.
                RyoukinControl1.Dat_Get(1)
                DAT_GET(JikenKey2, JikenKey3)

                BSCSHR.Focus_Set(TxtTa0(0))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when RyoukinControl1 asks to move to another screen. CHK_PUT must return 0 for the move
    ''' to go ahead, and any other value sets MoveCancel so the control stays here. When the check
    ''' passes but NextExe is empty, neither End_Sub nor MoveCancel is touched.
    ''' </summary>
    Private Sub RyoukinControl1_GmnMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles RyoukinControl1.GmnMove
        Dim rtn As Integer
        rtn = CHK_PUT()
        If rtn = 0 Then
            If RyoukinControl1.NextExe <> "" Then
                ' The target name is copied to RUNEXENM before End_Sub is called.
                RUNEXENM = RyoukinControl1.NextExe
                Call End_Sub()
            End If
        Else
            RyoukinControl1.MoveCancel = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the SANSYOF dialog next to the clicked button, and once it closes, returns the cursor
    ''' to the cell that had focus before the click.
    ''' </summary>
    Private Sub BtnSansyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSansyo.Click
        Dim wSANSYO As SANSYOF
        Dim wp As System.Drawing.Point
        Dim wFcsNam As String = _focusName
        Dim wFcsInd As Integer = _focusIndex

        wSANSYO = New SANSYOF()
        ' sender's Location is relative to its parent, so converting it through Panel2 gives
        ' screen coordinates when the button sits in Panel2.
        wp = Panel2.PointToScreen(sender.location)
        wSANSYO.StartPosition = FormStartPosition.Manual
        ' The dialog is placed so that BtnDat00's left edge lines up with the button's left and
        ' its bottom with the button's top. A button at (300, 500) and a BtnDat00 at (10, 40) with
        ' height 20 give Left 290 and Top 440.
        wSANSYO.Left = wp.X - wSANSYO.BtnDat00.Left
        wSANSYO.Top = wp.Y - (wSANSYO.BtnDat00.Top + wSANSYO.BtnDat00.Height)
        wSANSYO.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so Dispose is called here
        ' explicitly.
        wSANSYO.Dispose()

        ' The focus name and index are restored from the copies taken before the dialog opened.
        ' Then _cursorControl 0 and SET_CSR move the cursor there, as on the failure path of
        ' CheckAllTables.
        _focusName = wFcsNam
        _focusIndex = wFcsInd

        _cursorControl = 0

        SET_CSR()

    End Sub

End Class
