Imports System.Data.SQLite

Partial Public Class CaseBillingForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SW1 picks the key group and SW2 the key; only 1 (arrow) with 3 (up) or 4 (down) does
    ''' anything, and only while the focused field name begins with "Dt", such as DtA or DtB but not
    ''' Dat.
    ''' </summary>
    Private Sub MoveFocusByKey(ByVal SW1 As Integer, ByVal SW2 As Integer)

        _cursorControl = 0

        '押されたキーの動作は？
        Select Case SW1
            Case 1 '矢印キー
                Select Case SW2
                    Case 3   '上 
                        If Mid(_focusName, 1, 2) = "Dt" Then
                            ' ValidateRows returns 1 for a failing cell, which If treats as True,
                            ' so the move is dropped and the cursor is put back.
                            If ValidateRows(_focusIndex) Then
                                'カーソルを入力可能列へ移動
                                SET_CSR()
                                Exit Sub
                            End If

                            If _focusIndex > 0 Then
                                PELROTEC.BSCSHR.Focus_Set(TxtDtB(_focusIndex - 1))
                            Else
                                ' The absolute row is the visible index plus the offset; index 0
                                ' with Value 0 is row 0 and cannot scroll, while index 0 with
                                ' Value 5 scrolls to 4 so row 4 appears in the top box.
                                If _focusIndex + VSBar1.Value = 0 Then
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtB(0))
                                    Exit Sub
                                End If
                                VSBar1.Value -= 1
                                '選択中のコントロールが更新されないため以下追加
                                If TxtDtB(_focusIndex).Focused Then
                                    TxtSetSub(_focusName, _focusIndex, 0)
                                    PELROTEC.BSCSHR.Sel_Set(TxtDtB(_focusIndex))
                                    TxtDtB(_focusIndex).Tag = True
                                Else
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtB(_focusIndex))
                                End If
                            End If
                        End If
                    Case 4   '下
                        If Mid(_focusName, 1, 2) = "Dt" Then
                            If ValidateRows(_focusIndex) Then
                                SET_CSR()
                                Exit Sub
                            End If

                            ' Reaching the absolute row MaxLineCount means the last grid row, so
                            ' focus leaves the grid for the first DtC field.
                            If _focusIndex + VSBar1.Value = MaxLineCount Then
                                PELROTEC.BSCSHR.Focus_Set(TxtDtC(0))
                                Exit Sub
                            End If

                            If _focusIndex < 9 Then
                                PELROTEC.BSCSHR.Focus_Set(TxtDtB(_focusIndex + 1))
                            Else
                                ' At the bottom visible row the grid scrolls only if the next
                                ' absolute row has a MainWorkValues entry; with index 9 and Value
                                ' 3, element 13 is checked.
                                If Trim(MainWorkValues(_focusIndex + VSBar1.Value + 1)) = "" Then
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtC(0))
                                    Exit Sub
                                End If
                                VSBar1.Value += 1
                                '選択中のコントロールが更新されないため以下追加
                                If TxtDtB(_focusIndex).Focused Then
                                    TxtSetSub(_focusName, _focusIndex, 0)
                                    PELROTEC.BSCSHR.Sel_Set(TxtDtB(_focusIndex))
                                    TxtDtB(_focusIndex).Tag = True
                                Else
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtB(_focusIndex))
                                End If
                            End If
                        End If
                End Select
        End Select

    End Sub

    Private Sub VSBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSBar1.ValueChanged

        ' Focus rests on CursorTextBox while DSP_SET rewrites the rows, then returns to the DtB
        ' box at the same visible index, which now shows a different absolute row.
        PELROTEC.BSCSHR.Focus_Set(CursorTextBox)
        DSP_SET()

        Select Case _focusName
            Case "Dat", "DtA", "DtB"
                PELROTEC.BSCSHR.Focus_Set(TxtDtB(_focusIndex))
            Case Else
                PELROTEC.BSCSHR.Focus_Set(TxtDtB(_focusIndex))
        End Select

    End Sub

    Private Sub Form_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

        Select Case _focusName
            Case "Dat", "DtA", "DtB"
                ' Each wheel notch moves one row, and the offset is held within 0 to 90, so with
                ' ten visible rows the last window shows rows 90 to 99.
                If e.Delta < 0 Then ' 変化量
                    ' MouseWheel下回転
                    If VSBar1.Value < 90 Then
                        VSBar1.Value += 1
                    End If
                Else
                    ' MouseWheel上回転
                    If VSBar1.Value > 0 Then
                        VSBar1.Value -= 1
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Checks the Dat, DtA and DtB cells of one visible row, or of all ten when SPos is -1,
    ''' returning 0 when all pass and 1 at the first cell DatSetFnc rejects.
    ''' </summary>
    Private Function ValidateRows(ByVal SPos As Integer) As Integer

        Dim I As Integer
        Dim STRPOS As Integer
        Dim EDPOS As Integer
        Const CHK_OK = 0
        Const CHK_NG = 1

        If SPos = -1 Then
            STRPOS = 0
            EDPOS = 9
        Else
            STRPOS = SPos
            EDPOS = SPos
        End If

        ' The saved focus is restored only on success; on failure _focusName and _focusIndex stay
        ' on the failing cell and _cursorControl goes back to 0, while on success it stays 2.
        OldNam = _focusName
        OldInd = _focusIndex
        _cursorControl = 2
        For I = STRPOS To EDPOS

            _focusName = "Dat"
            _focusIndex = I
            TxtSetSub(_focusName, _focusIndex, 0)

            ' Each cell is prepared with TxtSetSub mode 0 before DatSetFnc and finished with mode
            ' 1 only after it passes.
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                ValidateRows = CHK_NG
                Exit Function
            End If
            TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "DtA"
            _focusIndex = I
            TxtSetSub(_focusName, _focusIndex, 0)

            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                ValidateRows = CHK_NG
                Exit Function
            End If
            TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "DtB"
            _focusIndex = I
            TxtSetSub(_focusName, _focusIndex, 0)

            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                ValidateRows = CHK_NG
                Exit Function
            End If
            TxtSetSub(_focusName, _focusIndex, 1)

        Next I

        _focusName = OldNam
        _focusIndex = OldInd
        ValidateRows = CHK_OK

    End Function

    Private Sub DSP_SET()

        Dim wgaku As Long
        Dim I As Integer

        ' Redraws only the visible rows; amounts use Val, so a blank quantity or price gives 0
        ' rather than an error.
        For I = 0 To 9

            TxtSetSub("Dat", I, 1)
            TxtDat(I).Enabled = True
            TxtSetSub("DtA", I, 1)
            TxtDtA(I).Enabled = True
            TxtSetSub("DtB", I, 1)
            TxtDtB(I).Enabled = True

            ' For example "3" and "1500" give 4500, shown as "4,500".
            wgaku = Val(DtAWorkValues(I + VSBar1.Value)) * Val(DtBWorkValues(I + VSBar1.Value))
            LblDtA(I).Text = Format(wgaku, "#,##0")

        Next I

        VSBar1.Enabled = True

    End Sub

    ''' <summary>
    ''' Totals every row of the work arrays, then shows only the visible amounts, the grand total
    ''' and the sum of the extra DtC/DtD items, and sends both totals to RyoukinControl1.
    ''' </summary>
    Private Sub Calc_Sub(ByVal SW As Integer)

        Dim I As Integer
        Dim wgaku(MaxLineCount) As Long
        Dim wg1 As Long
        Dim wg2 As Long
        Dim wTotal As Long
        Dim SONOTA As Long
        Dim kingaku As PELROTEC.clsJiken.msKingaku


        '全頁明細計

        wTotal = 0
        SONOTA = 0

        For I = 0 To MaxLineCount
            wgaku(I) = 0
        Next I

        For I = 0 To MaxLineCount
            ' Totals cover all 100 rows, not just the visible ones. Integer.Parse throws on blank
            ' text, and the product is computed as Long.
            wgaku(I) = CLng(Integer.Parse(DtAWorkValues(I))) * Integer.Parse(DtBWorkValues(I))
            wTotal = wTotal + wgaku(I)
        Next I

        For I = 0 To 9
            LblDtA(I).Text = Format(wgaku(I + VSBar1.Value), "#,##0")
        Next I
        LblDpA(2).Text = Format(wTotal, "#,##0")

        wg1 = 0
        ' As with the rows, Integer.Parse throws on a blank DtC or DtD value; LblDpA(2) is already
        ' updated by then but RyoukinControl1 is not. For example 4 × 250 gives 1,000.
        wg1 = CLng(Integer.Parse(DtCWorkValues(1))) * Integer.Parse(DtCWorkValues(2))
        LblDtC(0).Text = Format(wg1, "#,##0")
        SONOTA = SONOTA + wg1

        wg2 = 0
        wg2 = CLng(Integer.Parse(DtCWorkValues(4))) * Integer.Parse(DtCWorkValues(5))
        LblDtC(1).Text = Format(wg2, "#,##0")
        SONOTA = SONOTA + wg2

        SONOTA = SONOTA + Integer.Parse(DtDWorkValues(2))
        LblDpA(3).Text = Format(SONOTA, "#,##0")

        ' The amount value is read, changed and assigned back through the property so the control
        ' receives both new totals.
        kingaku = RyoukinControl1.ToukiKingaku
        kingaku.JB10 = wTotal
        kingaku.SONOTA = SONOTA
        RyoukinControl1.ToukiKingaku = kingaku

    End Sub

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        Dim ndx As Integer
        Dim RecCode As String

        ' Each tab's Tag holds a record code whose first character is JikenKey2 and next two are
        ' JikenKey3; for example "A12" gives "A" and "12".
        ndx = TabControl2.SelectedIndex
        RecCode = TabControl2.TabPages(ndx).Tag
        ' Comparing a String with Nothing is also true for an empty string, so the handler stops
        ' until a field name has been set.
        If _focusName = Nothing Then Exit Sub

        If JikenKey2 <> Mid(RecCode, 1, 1) _
        Or JikenKey3 <> Mid(RecCode, 2, 2) Then

            ' The current data is stored under the old keys before they are overwritten, then the
            ' control and form load the new code; choosing the same code reloads nothing.
            DAT_PUT(JikenKey2, JikenKey3)       '以前の情報を格納する

            JikenKey2 = Mid(RecCode, 1, 1)
            JikenKey3 = Mid(RecCode, 2, 2)

            RyoukinControl1.ReadCode = RecCode
            RyoukinControl1.Dat_Get(1)          '次の情報を取得する

            DAT_GET(JikenKey2, JikenKey3)

        End If

        PELROTEC.BSCSHR.Focus_Set(TxtDtB(0))

    End Sub

    ''' <summary>
    ''' When CHK_PUT returns True the control's move is cancelled; when it returns False and the
    ''' control names a next program, that name goes into RUNEXENM before End_Sub.
    ''' </summary>
    Private Sub RyoukinControl1_GmnMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles RyoukinControl1.GmnMove

        If CHK_PUT() = False Then
            If RyoukinControl1.NextExe <> "" Then
                RUNEXENM = RyoukinControl1.NextExe
                End_Sub()
            End If
        Else
            RyoukinControl1.MoveCancel = True
        End If

    End Sub

    ''' <summary>
    ''' Reads the unit price from SQLite; the Using blocks dispose the reader, command and
    ''' connection in that order even when a read throws.
    ''' </summary>
    Private Sub Ryohi_Tanka_Get()

        Dim SqlString As String = ""

        '接続
        Using Cn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString)
            Cn.Open()

            Using cm As SQLiteCommand = Cn.CreateCommand()

                SqlString = PELROTEC.ZalbefenToti.CreateSQL_TnkGet("2", 9)
                'レコード読込み
                cm.CommandText = SqlString
                Using myReader As SQLiteDataReader = cm.ExecuteReader()

                    If myReader.HasRows Then
                        ' Each row overwrites Ryohi_Tanka, so the last row read wins, and no rows
                        ' leaves the earlier value unchanged.
                        While myReader.Read() = True

                            Ryohi_Tanka = Val(myReader(PELROTEC.BSCSHR.FILITM(PELROTEC.BSCSHR.MTNK, 4)))

                        End While
                    End If
                End Using
            End Using
        End Using
    End Sub

End Class
