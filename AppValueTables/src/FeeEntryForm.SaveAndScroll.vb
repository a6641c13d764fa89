' Saves the fee entry grid and handles keyboard movement and scrolling across its four row groups,
' Ta, Tb, Tc and Td. DAT_PUT deletes the stored detail rows for a key set and writes back each
' grid row whose first cell holds a nonzero integer. It then writes the summed amount into a
' header record. MoveFocusByKey moves focus on Tab and Shift+Tab within a group, scrolls that
' group's bar at the visible edge, and crosses into the neighbouring group at its first or last
' data row. It relies on the VSBar ValueChanged handlers running when it changes a bar's Value,
' since they redraw the group and put focus back on it.
Option Strict Off
Option Explicit On
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZalbefenToti
Partial Public Class FeeEntryForm
    Inherits System.Windows.Forms.Form

    '----- ### 202101 項目追加 ST ###
    '----- ### 202101 項目追加 ED ###
    '------------------------------------------------------------------------------
    'DAT_PUT         : データセット
    'In ag SW        : PUT_SW
    '------------------------------------------------------------------------------
    Private Sub DAT_PUT(ByVal SW As Integer, ByVal rcvKey2 As String, ByVal rcvKey3 As String)

        Dim IX As Integer
        Dim W_KINGAKU As Long
        Dim KIN As Long
        Dim sql As String
        Dim WK_NUM As Integer

        ' When NENJI_KEY is 1 the method returns before the delete, so the stored rows and the
        ' header total stay exactly as they were.
        If NENJI_KEY = 1 Then
            Exit Sub
        End If

        '自動仕訳出力なし の場合は更新しない
        If SyrKbn = 2 Then
            Exit Sub
        End If

        ' Only SW 0 does any work; any other value falls through the Select and the method returns
        ' without touching the database.
        Select Case SW
            Case 0
                ' The wait cursor is set back to default only at the end of this branch, after the
                ' header record has been written.
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Using cn As New SQLite.SQLiteConnection(GetConnectionString)
                    cn.Open()
                    Using cm As SQLite.SQLiteCommand = cn.CreateCommand
                        sql = "DELETE "                                            '' DELETE
                        sql = sql & "  FROM " & FILTBL(JB05)                          '' FROM
                        ' The delete matches on the same four key values that are later placed in
                        ' fields 0 to 3 of every new row, so a save replaces the rows for this key
                        ' set and leaves other key sets alone.
                        sql = sql & " WHERE " & FILITM(JB05, 0) & " = @KEY0"    ''DBKEY
                        sql = sql & " AND " & FILITM(JB05, 1) & " = @KEY1"    ''DBKEY
                        sql = sql & " AND " & FILITM(JB05, 2) & " = @KEY2"    ''DBKEY
                        sql = sql & " AND " & FILITM(JB05, 3) & " = @KEY3"    ''DBKEY
                        cm.CommandText = sql
                        ' A Nothing key is bound as an empty string, so each parameter always
                        ' carries a value.
                        cm.Parameters.AddWithValue("@KEY0", If(JikenKey0, ""))
                        cm.Parameters.AddWithValue("@KEY1", If(JikenKey1, ""))
                        cm.Parameters.AddWithValue("@KEY2", If(rcvKey2, ""))
                        cm.Parameters.AddWithValue("@KEY3", If(rcvKey3, ""))
                        ' The delete completes on its own connection, which End Using closes
                        ' before any ADO_UPD call, so a grid row skipped by the loops below is no
                        ' longer in the table after the save.
                        cm.ExecuteNonQuery()
                    End Using
                End Using

                'データ更新

                KIN = 0
                ' Rows 0 to MaxLines inclusive are scanned. A row is written only if its first
                ' cell parses as a nonzero Integer: "12" is written, while "0", blank or text such
                ' as "abc" is skipped.
                For IX = 0 To MaxLines
                    If Integer.TryParse(CStr(WorkTa0(IX)), WK_NUM) AndAlso WK_NUM <> 0 Then
                        ' ReDim without Preserve clears both arrays on each row, so no field value
                        ' or flag from the previous row carries into this one.
                        ReDim ADOSTR(DEFTBL(2, JB05))
                        ReDim ADOFLG(DEFTBL(2, JB05))

                        ' Fields 0 to 5 are flagged -1 and the value fields 6 to 9 are flagged 1;
                        ' ADO_UPD receives both arrays together with the table id.
                        ADOFLG(0) = -1 : ADOSTR(0) = JikenKey0
                        ADOFLG(1) = -1 : ADOSTR(1) = JikenKey1
                        ADOFLG(2) = -1 : ADOSTR(2) = rcvKey2
                        ADOFLG(3) = -1 : ADOSTR(3) = rcvKey3
                        ' Field 4 holds the group code: "0" here, and "1" to "3" in the Tb, Tc and
                        ' Td loops. Field 5 holds the row number as two digits, so IX 7 becomes
                        ' "07".
                        ADOFLG(4) = -1 : ADOSTR(4) = "0"
                        ADOFLG(5) = -1 : ADOSTR(5) = Format(IX, "00")
                        '----- ### 20171110 金額の0非除外 ST ###
                        ADOFLG(6) = 1 : ADOSTR(6) = CStr(WorkTa0(IX))
                        ADOFLG(7) = 1 : ADOSTR(7) = CStr(WorkTa1(IX))
                        ADOFLG(8) = 1 : ADOSTR(8) = CStr(WorkTa2(IX))
                        '----- ### 20171110 金額の0非除外 ED ###

                        W_KINGAKU = KingakuCalcFnc(WorkTa0(IX), WorkTa1(IX), WorkTa2(IX))

                        ' The amount from KingakuCalcFnc is stored in field 9 and also added to
                        ' KIN, which becomes the header total once all four groups are done.
                        ADOFLG(9) = 1 : ADOSTR(9) = W_KINGAKU
                        KIN = KIN + W_KINGAKU
                        ' ADO_UPD reads the shared ADOSTR and ADOFLG arrays, which is why they are
                        ' rebuilt before every call.
                        ADO_UPD(JB05)
                    End If
                Next

                ' Same pass for the Tb group, written with group code "1".
                For IX = 0 To MaxLines
                    If Integer.TryParse(CStr(WorkTb0(IX)), WK_NUM) AndAlso WK_NUM <> 0 Then
                        ReDim ADOSTR(DEFTBL(2, JB05))
                        ReDim ADOFLG(DEFTBL(2, JB05))

                        ADOFLG(0) = -1 : ADOSTR(0) = JikenKey0
                        ADOFLG(1) = -1 : ADOSTR(1) = JikenKey1
                        ADOFLG(2) = -1 : ADOSTR(2) = rcvKey2
                        ADOFLG(3) = -1 : ADOSTR(3) = rcvKey3
                        ADOFLG(4) = -1 : ADOSTR(4) = "1"
                        ADOFLG(5) = -1 : ADOSTR(5) = Format(IX, "00")
                        '----- ### 20171110 金額の0非除外 ST ###
                        ADOFLG(6) = 1 : ADOSTR(6) = CStr(WorkTb0(IX))
                        ADOFLG(7) = 1 : ADOSTR(7) = CStr(WorkTb1(IX))
                        ADOFLG(8) = 1 : ADOSTR(8) = CStr(WorkTb2(IX))
                        '----- ### 20171110 金額の0非除外 ED ###

                        W_KINGAKU = KingakuCalcFnc(WorkTb0(IX), WorkTb1(IX), WorkTb2(IX))

                        ADOFLG(9) = 1 : ADOSTR(9) = W_KINGAKU
                        KIN = KIN + W_KINGAKU
                        ADO_UPD(JB05)
                    End If
                Next

                ' Same pass for the Tc group, written with group code "2".
                For IX = 0 To MaxLines
                    If Integer.TryParse(CStr(WorkTc0(IX)), WK_NUM) AndAlso WK_NUM <> 0 Then
                        ReDim ADOSTR(DEFTBL(2, JB05))
                        ReDim ADOFLG(DEFTBL(2, JB05))

                        ADOFLG(0) = -1 : ADOSTR(0) = JikenKey0
                        ADOFLG(1) = -1 : ADOSTR(1) = JikenKey1
                        ADOFLG(2) = -1 : ADOSTR(2) = rcvKey2
                        ADOFLG(3) = -1 : ADOSTR(3) = rcvKey3
                        ADOFLG(4) = -1 : ADOSTR(4) = "2"
                        ADOFLG(5) = -1 : ADOSTR(5) = Format(IX, "00")
                        '----- ### 20171110 金額の0非除外 ST ###
                        ADOFLG(6) = 1 : ADOSTR(6) = CStr(WorkTc0(IX))
                        ADOFLG(7) = 1 : ADOSTR(7) = CStr(WorkTc1(IX))
                        ADOFLG(8) = 1 : ADOSTR(8) = CStr(WorkTc2(IX))
                        '----- ### 20171110 金額の0非除外 ED ###

                        W_KINGAKU = KingakuCalcFnc(WorkTc0(IX), WorkTc1(IX), WorkTc2(IX))

                        ADOFLG(9) = 1 : ADOSTR(9) = W_KINGAKU
                        KIN = KIN + W_KINGAKU
                        ADO_UPD(JB05)
                    End If
                Next

                ' Same pass for the Td group, written with group code "3".
                For IX = 0 To MaxLines
                    If Integer.TryParse(CStr(WorkTd0(IX)), WK_NUM) AndAlso WK_NUM <> 0 Then
                        ReDim ADOSTR(DEFTBL(2, JB05))
                        ReDim ADOFLG(DEFTBL(2, JB05))

                        ADOFLG(0) = -1 : ADOSTR(0) = JikenKey0
                        ADOFLG(1) = -1 : ADOSTR(1) = JikenKey1
                        ADOFLG(2) = -1 : ADOSTR(2) = rcvKey2
                        ADOFLG(3) = -1 : ADOSTR(3) = rcvKey3
                        ADOFLG(4) = -1 : ADOSTR(4) = "3"
                        ADOFLG(5) = -1 : ADOSTR(5) = Format(IX, "00")
                        '----- ### 20171110 金額の0非除外 ST ###
                        ADOFLG(6) = 1 : ADOSTR(6) = CStr(WorkTd0(IX))
                        ADOFLG(7) = 1 : ADOSTR(7) = CStr(WorkTd1(IX))
                        ADOFLG(8) = 1 : ADOSTR(8) = CStr(WorkTd2(IX))
                        '----- ### 20171110 金額の0非除外 ED ###

                        W_KINGAKU = KingakuCalcFnc(WorkTd0(IX), WorkTd1(IX), WorkTd2(IX))

                        ADOFLG(9) = 1 : ADOSTR(9) = W_KINGAKU
                        KIN = KIN + W_KINGAKU
                        ADO_UPD(JB05)
                    End If
                Next

                ' The header record is sized from JB01's own field count; only the four keys and
                ' field 14 are filled in.
                ReDim ADOSTR(DEFTBL(2, JB01))
                ReDim ADOFLG(DEFTBL(2, JB01))

                ADOFLG(0) = -1 : ADOSTR(0) = JikenKey0
                ADOFLG(1) = -1 : ADOSTR(1) = JikenKey1
                ADOFLG(2) = -1 : ADOSTR(2) = rcvKey2
                ADOFLG(3) = -1 : ADOSTR(3) = rcvKey3
                ' Field 14 receives the total of every amount written above; for example, two rows
                ' of 1500 and 2000 give 3500. If no row qualified, 0 is written.
                ADOFLG(14) = 1 : ADOSTR(14) = KIN
                ADO_UPD(JB01)

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End Select
    End Sub
    '------------------------------------------------------------------------------
    'MoveFocusByKey : 行移動
    'In ag SW1      : 0 = TaX
    '               : 1 = TbX
    '               : 2 = TcX
    '               : 3 = TdX
    '      SW2      : 3 = Shift + TAB
    '               : 4 = TAB
    '------------------------------------------------------------------------------
    Private Sub MoveFocusByKey(ByVal SW1 As Integer, ByVal SW2 As Integer)

        ' _cursorControl is reset at the start of every move, before any of the checks below can
        ' return early.
        _cursorControl = 0

        ' Each group follows the same pattern: the key is handled only when _focusName starts with
        ' that group's prefix and CheckAllTables for the group returns 0, otherwise focus stays
        ' put. _focusIndex is the visible row and the bar's Value is the scroll offset, so their
        ' sum is the data row.
        Select Case SW1
            Case 0                                           'Tax
                Select Case SW2
                    Case 3                                   'SHIFT Tab
                        If Mid(_focusName, 1, 2) = "Ta" Then
                            If CheckAllTables(0) = 0 Then
                                ' Below the top visible row, Shift+Tab goes to the second box
                                ' (TxtTa1) of the row above.
                                If _focusIndex > 0 Then
                                    Focus_Set(TxtTa1(_focusIndex - 1))
                                Else
                                    ' Example: with _focusIndex 0 and VSBar1.Value 2, the box
                                    ' shows data row 2, so the bar scrolls up. Only at data row 0
                                    ' does focus go back to the first box of row 0.
                                    If _focusIndex + VSBar1.Value = 0 Then
                                        Focus_Set(TxtTa0(0))
                                    Else
                                        ' The Value is at least 1 here, so the result stays at or
                                        ' above 0. Changing it runs VSBar1_ValueChanged at once,
                                        ' which redraws the rows and refocuses
                                        ' TxtTa0(_focusIndex).
                                        VSBar1.Value -= 1
                                        ' If the handler left the box focused, focus is not set
                                        ' again; the box's text and selection are set up directly
                                        ' and its Tag is set to True.
                                        If TxtTa0(_focusIndex).Focused = True Then
                                            TxtSetSub(_focusName, _focusIndex, 0)
                                            Sel_Set(TxtTa0(_focusIndex))
                                            TxtTa0(_focusIndex).Tag = True
                                        Else
                                            Focus_Set(TxtTa0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4
                        If Mid(_focusName, 1, 2) = "Ta" Then
                            If CheckAllTables(0) = 0 Then
                                ' Tab on data row MaxLines, the last row, leaves the group for the
                                ' first box of Tb.
                                If _focusIndex + VSBar1.Value = MaxLines Then
                                    Focus_Set(TxtTb0(0))
                                Else
                                    ' While the next visible row is on screen focus simply moves
                                    ' down; past MAXTBL the bar scrolls instead and the visible
                                    ' index stays the same.
                                    If _focusIndex < MAXTBL Then
                                        Focus_Set(TxtTa0(_focusIndex + 1))
                                    Else
                                        VSBar1.Value += 1
                                        If TxtTa0(_focusIndex).Focused = True Then
                                            TxtSetSub(_focusName, _focusIndex, 0)
                                            Sel_Set(TxtTa0(_focusIndex))
                                            TxtTa0(_focusIndex).Tag = True
                                        Else
                                            Focus_Set(TxtTa0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case 1                                           'Tbx
                Select Case SW2
                    Case 3                                   'SHIFT Tab
                        If Mid(_focusName, 1, 2) = "Tb" Then
                            If CheckAllTables(1) = 0 Then
                                If _focusIndex > 0 Then
                                    Focus_Set(TxtTb1(_focusIndex - 1))
                                Else
                                    ' At Tb's data row 0, Shift+Tab goes back into Ta, aiming for
                                    ' the lowest visible Ta row that has a nonzero first cell.
                                    If _focusIndex + VSBar2.Value = 0 Then
                                        ' The search covers visible indexes MAXTBL down to 1,
                                        ' offset by VSBar1.Value. Visible row 0 is not tested; it
                                        ' is the fallback when no other row qualifies.
                                        Dim IX As Integer = MAXTBL
                                        Do While IX >= 1
                                            If WorkTa0(IX + VSBar1.Value) <> 0 Then
                                                Focus_Set(TxtTa1(IX))
                                                Exit Sub
                                            End If
                                            IX += -1
                                        Loop
                                        Focus_Set(TxtTa1(0))
                                    Else
                                        VSBar2.Value -= 1
                                        If TxtTb0(_focusIndex).Focused = True Then
                                            TxtSetSub(_focusName, _focusIndex, 0)
                                            Sel_Set(TxtTb0(_focusIndex))
                                            TxtTb0(_focusIndex).Tag = True
                                        Else
                                            Focus_Set(TxtTb0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4
                        If Mid(_focusName, 1, 2) = "Tb" Then
                            If CheckAllTables(1) = 0 Then
                                ' Tab past Tb's last data row moves to the first box of Tc.
                                If _focusIndex + VSBar2.Value = MaxLines Then
                                    Focus_Set(TxtTc0(0))
                                Else
                                    If _focusIndex < MAXTBL Then
                                        Focus_Set(TxtTb0(_focusIndex + 1))
                                    Else
                                        VSBar2.Value += 1
                                        If TxtTb0(_focusIndex).Focused = True Then
                                            TxtSetSub(_focusName, _focusIndex, 0)
                                            Sel_Set(TxtTb0(_focusIndex))
                                            TxtTb0(_focusIndex).Tag = True
                                        Else
                                            Focus_Set(TxtTb0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case 2                                           'Tcx
                Select Case SW2
                    Case 3                                   'SHIFT Tab
                        If Mid(_focusName, 1, 2) = "Tc" Then
                            If CheckAllTables(2) = 0 Then
                                If _focusIndex > 0 Then
                                    Focus_Set(TxtTc1(_focusIndex - 1))
                                Else
                                    ' At Tc's data row 0, Shift+Tab searches the visible Tb rows
                                    ' in the same way, reading WorkTb0 at VSBar2's offset.
                                    If _focusIndex + VSBar3.Value = 0 Then
                                        Dim IX As Integer = MAXTBL
                                        Do While IX >= 1
                                            If WorkTb0(IX + VSBar2.Value) <> 0 Then
                                                Focus_Set(TxtTb1(IX))
                                                Exit Sub
                                            End If
                                            IX += -1
                                        Loop
                                        Focus_Set(TxtTb1(0))
                                    Else
                                        VSBar3.Value -= 1
                                        If TxtTc0(_focusIndex).Focused = True Then
                                            TxtSetSub(_focusName, _focusIndex, 0)
                                            Sel_Set(TxtTc0(_focusIndex))
                                            TxtTc0(_focusIndex).Tag = True
                                        Else
                                            Focus_Set(TxtTc0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4
                        If Mid(_focusName, 1, 2) = "Tc" Then
                            If CheckAllTables(2) = 0 Then
                                ' Tab past Tc's last data row moves to the first box of Td.
                                If _focusIndex + VSBar3.Value = MaxLines Then
                                    Focus_Set(TxtTd0(0))
                                Else
                                    If _focusIndex < MAXTBL Then
                                        Focus_Set(TxtTc0(_focusIndex + 1))
                                    Else
                                        VSBar3.Value += 1
                                        If TxtTc0(_focusIndex).Focused = True Then
                                            TxtSetSub(_focusName, _focusIndex, 0)
                                            Sel_Set(TxtTc0(_focusIndex))
                                            TxtTc0(_focusIndex).Tag = True
                                        Else
                                            Focus_Set(TxtTc0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case 3                                           'Tdx
                Select Case SW2
                    Case 3                                   'SHIFT Tab
                        If Mid(_focusName, 1, 2) = "Td" Then
                            If CheckAllTables(3) = 0 Then
                                If _focusIndex > 0 Then
                                    Focus_Set(TxtTd1(_focusIndex - 1))
                                Else
                                    ' At Td's data row 0, Shift+Tab searches the visible Tc rows,
                                    ' reading WorkTc0 at VSBar3's offset.
                                    If _focusIndex + VSBar4.Value = 0 Then
                                        Dim IX As Integer = MAXTBL
                                        Do While IX >= 1
                                            If WorkTc0(IX + VSBar3.Value) <> 0 Then
                                                Focus_Set(TxtTc1(IX))
                                                Exit Sub
                                            End If
                                            IX += -1
                                        Loop
                                        Focus_Set(TxtTc1(0))
                                    Else
                                        VSBar4.Value -= 1
                                        If TxtTd0(_focusIndex).Focused = True Then
                                            TxtSetSub(_focusName, _focusIndex, 0)
                                            Sel_Set(TxtTd0(_focusIndex))
                                            TxtTd0(_focusIndex).Tag = True
                                        Else
                                            Focus_Set(TxtTd0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 4
                        If Mid(_focusName, 1, 2) = "Td" Then
                            If CheckAllTables(3) = 0 Then
                                ' Tab past Td's last data row leaves the grid for ConfirmTextBox.
                                If _focusIndex + VSBar4.Value = MaxLines Then
                                    Focus_Set(ConfirmTextBox)
                                Else
                                    ' Td checks its visible rows against MAXTBL2 instead of
                                    ' MAXTBL, but it still scrolls one row at a time.
                                    If _focusIndex < MAXTBL2 Then
                                        Focus_Set(TxtTd0(_focusIndex + 1))
                                    Else
                                        VSBar4.Value += 1
                                        If TxtTd0(_focusIndex).Focused = True Then
                                            TxtSetSub(_focusName, _focusIndex, 0)
                                            Sel_Set(TxtTd0(_focusIndex))
                                            TxtTd0(_focusIndex).Tag = True
                                        Else
                                            Focus_Set(TxtTd0(_focusIndex))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Focus is parked on CursorTextBox while RefreshDisplay redraws the Ta rows, so the box
    ''' focused afterwards gets focus again rather than already holding it.
    ''' </summary>
    Private Sub VSBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSBar1.ValueChanged
        Focus_Set(CursorTextBox)
        RefreshDisplay(0)
        ' If the scroll came from outside Ta, focus goes to Ta's first box. Otherwise it returns
        ' to the same visible index, which MoveFocusByKey checks for right after changing the
        ' Value.
        If Mid(_focusName, 1, 2) <> "Ta" Then
            Focus_Set(TxtTa0(0))
        Else
            Focus_Set(TxtTa0(_focusIndex))
        End If
    End Sub

    ''' <summary>
    ''' Same as VSBar1 for the Tb group: park focus, redraw, then return focus.
    ''' </summary>
    Private Sub VSBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSBar2.ValueChanged
        Focus_Set(CursorTextBox)
        RefreshDisplay(1)
        If Mid(_focusName, 1, 2) <> "Tb" Then
            Focus_Set(TxtTb0(0))
        Else
            Focus_Set(TxtTb0(_focusIndex))
        End If
    End Sub

    ''' <summary>
    ''' Same as VSBar1 for the Tc group.
    ''' </summary>
    Private Sub VSBar3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSBar3.ValueChanged
        Focus_Set(CursorTextBox)
        RefreshDisplay(2)
        If Mid(_focusName, 1, 2) <> "Tc" Then
            Focus_Set(TxtTc0(0))
        Else
            Focus_Set(TxtTc0(_focusIndex))
        End If
    End Sub

    ''' <summary>
    ''' Same as VSBar1 for the Td group.
    ''' </summary>
    Private Sub VSBar4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSBar4.ValueChanged
        Focus_Set(CursorTextBox)
        RefreshDisplay(3)
        If Mid(_focusName, 1, 2) <> "Td" Then
            Focus_Set(TxtTd0(0))
        Else
            Focus_Set(TxtTd0(_focusIndex))
        End If
    End Sub
End Class
