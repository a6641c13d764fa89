' Moves values between nine scrolling columns of entry text boxes and their work buffers. It also
' turns label clicks and function-key presses into focus changes, data reloads and screen exits.
' TxtSetSub is the only path for data: SW 0 or 1 formats a buffer element into a text box, SW 2
' parses a text box back into its buffer, and SW 1 also triggers a recalculation through
' LblSetSub. The handlers share form state: _focusName, _focusIndex and _cursorControl are
' assigned just before each SET_CSR call, and RUNEXENM is assigned before End_Sub. Keys 0, 2, 6
' and 7 act only when CHK_PUT returns 0.
Partial Public Class BalanceDisplayForm
    Inherits System.Windows.Forms.Form

    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)

        ' Declared as Object so it can hold whatever TxtDspSub or TxtBufSub returns and be
        ' assigned to either a Text property or a buffer element.
        Dim Wrk1 As Object
        Dim Wrk2 As String

        ' Both start empty, so an unrecognised FNam reaches the conversion call with empty values,
        ' and no later case then writes the result anywhere.
        Wrk1 = ""
        Wrk2 = ""

        ' The letter in FNam picks SetTa, SetTb or SetTc, and the digit picks the index. That
        ' entry's Set08 is passed as the second argument to both conversion routines.
        Select Case FNam
            Case "Ta0"
                Wrk2 = SetTa(0).Set08
            Case "Ta1"
                Wrk2 = SetTa(1).Set08
            Case "Ta2"
                Wrk2 = SetTa(2).Set08
            Case "Tb0"
                Wrk2 = SetTb(0).Set08
            Case "Tb1"
                Wrk2 = SetTb(1).Set08
            Case "Tb2"
                Wrk2 = SetTb(2).Set08
            Case "Tc0"
                Wrk2 = SetTc(0).Set08
            Case "Tc1"
                Wrk2 = SetTc(1).Set08
            Case "Tc2"
                Wrk2 = SetTc(2).Set08
        End Select
        ' SW 0 and 1 read from the buffer, and SW 2 reads from the screen. Any other SW value
        ' matches no case here or in the write-back below, so nothing changes.
        Select Case SW

            Case 0, 1
                Select Case FNam
                    Case "Ta0"
                        ' Buffers are indexed by screen row plus scroll position. For example,
                        ' FInd 2 with VSBar1.Value 10 reads WorkBufferTa0(12). Ta columns scroll
                        ' with VSBar1, Tb with VSBar2 and Tc with VSBar3.
                        Wrk1 = WorkBufferTa0(FInd + VSBar1.Value)
                    Case "Ta1"
                        Wrk1 = WorkBufferTa1(FInd + VSBar1.Value)
                    Case "Ta2"
                        Wrk1 = WorkBufferTa2(FInd + VSBar1.Value)
                    Case "Tb0"
                        Wrk1 = WorkBufferTb0(FInd + VSBar2.Value)
                    Case "Tb1"
                        Wrk1 = WorkBufferTb1(FInd + VSBar2.Value)
                    Case "Tb2"
                        Wrk1 = WorkBufferTb2(FInd + VSBar2.Value)
                    Case "Tc0"
                        Wrk1 = WorkBufferTc0(FInd + VSBar3.Value)
                    Case "Tc1"
                        Wrk1 = WorkBufferTc1(FInd + VSBar3.Value)
                    Case "Tc2"
                        Wrk1 = WorkBufferTc2(FInd + VSBar3.Value)
                End Select
                ' SW is passed through, so the display conversion can tell a plain refresh (0)
                ' from a refresh followed by recalculation (1).
                Wrk1 = PELROTEC.ZALBEFENStart.TxtObj.TxtDspSub(Wrk1, Wrk2, SW)

            Case 2
                Select Case FNam
                    Case "Ta0"
                        Wrk1 = TxtTa0(FInd).Text()
                    Case "Ta1"
                        Wrk1 = TxtTa1(FInd).Text()
                    Case "Ta2"
                        Wrk1 = TxtTa2(FInd).Text()
                    Case "Tb0"
                        Wrk1 = TxtTb0(FInd).Text()
                    Case "Tb1"
                        Wrk1 = TxtTb1(FInd).Text()
                    Case "Tb2"
                        Wrk1 = TxtTb2(FInd).Text()
                    Case "Tc0"
                        Wrk1 = TxtTc0(FInd).Text()
                    Case "Tc1"
                        Wrk1 = TxtTc1(FInd).Text()
                    Case "Tc2"
                        Wrk1 = TxtTc2(FInd).Text()
                End Select
                ' Converts the typed text into its buffer form. The second argument is the same
                ' Set08 value the display direction uses.
                Wrk1 = PELROTEC.ZALBEFENStart.TxtObj.TxtBufSub(Wrk1, Wrk2)

        End Select

        ' Writes the converted value back to the side it did not come from. SW 2 stores into the
        ' buffer slot at the same row-plus-scroll index it would have displayed from.
        Select Case SW
            Case 2
                Select Case FNam
                    Case "Ta0"
                        WorkBufferTa0(FInd + VSBar1.Value) = Wrk1
                    Case "Ta1"
                        WorkBufferTa1(FInd + VSBar1.Value) = Wrk1
                    Case "Ta2"
                        WorkBufferTa2(FInd + VSBar1.Value) = Wrk1
                    Case "Tb0"
                        WorkBufferTb0(FInd + VSBar2.Value) = Wrk1
                    Case "Tb1"
                        WorkBufferTb1(FInd + VSBar2.Value) = Wrk1
                    Case "Tb2"
                        WorkBufferTb2(FInd + VSBar2.Value) = Wrk1
                    Case "Tc0"
                        WorkBufferTc0(FInd + VSBar3.Value) = Wrk1
                    Case "Tc1"
                        WorkBufferTc1(FInd + VSBar3.Value) = Wrk1
                    Case "Tc2"
                        WorkBufferTc2(FInd + VSBar3.Value) = Wrk1
                End Select

            Case 0, 1
                Select Case FNam
                    Case "Ta0"
                        TxtTa0(FInd).Text() = Wrk1
                    Case "Ta1"
                        TxtTa1(FInd).Text() = Wrk1
                    Case "Ta2"
                        TxtTa2(FInd).Text() = Wrk1
                    Case "Tb0"
                        TxtTb0(FInd).Text() = Wrk1
                    Case "Tb1"
                        TxtTb1(FInd).Text() = Wrk1
                    Case "Tb2"
                        TxtTb2(FInd).Text() = Wrk1
                    Case "Tc0"
                        TxtTc0(FInd).Text() = Wrk1
                    Case "Tc1"
                        TxtTc1(FInd).Text() = Wrk1
                    Case "Tc2"
                        TxtTc2(FInd).Text() = Wrk1
                End Select
        End Select

        ' Only SW 1 recalculates. SW 0 refreshes the screen and SW 2 stores the value, neither of
        ' them recalculating.
        If SW = 1 Then
            Call LblSetSub(FNam, FInd)
        End If

    End Sub

    ''' <summary>
    ''' Every one of the nine field names leads to Calc_Sub(0). "Key" and any other name do nothing,
    ''' and FInd is not used.
    ''' </summary>
    Private Sub LblSetSub(ByVal FNam As Object,
               ByVal FInd As Object)

        Select Case FNam
            Case "Key"
            Case "Ta0", "Ta1", "Ta2"
                Call Calc_Sub(0)
            Case "Tb0", "Tb1", "Tb2"
                Call Calc_Sub(0)
            Case "Tc0", "Tc1", "Tc2"
                Call Calc_Sub(0)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' The row number comes from the sender's Name: the column prefix is removed and Val parses
    ''' what is left. Val returns 0 when no leading digits remain.
    ''' </summary>
    Private Sub LblBa0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionA0Item0.Click, SectionA0Item1.Click, SectionA0Item2.Click, SectionA0Item3.Click, SectionA0Item4.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBa0", ""))

        ' Clicks on a row whose text box is disabled are ignored, and the focus state stays as it
        ' was.
        If TxtTa0(X).Enabled = True Then

            ' The focus state is assigned before SET_CSR, which then acts on it. _cursorControl 0
            ' is the same mode the function keys other than key 0 use.
            _focusName = "Ta0"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    ''' <summary>
    ''' Works like LblBa0_Click for column Ta1 and its text boxes.
    ''' </summary>
    Private Sub LblBa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BannerLabel100.Click, BannerLabel101.Click, BalanceLabel102.Click, BalanceLabel103.Click, BalanceLabel104.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBa1", ""))

        If TxtTa1(X).Enabled = True Then

            _focusName = "Ta1"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    Private Sub LblBa2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionA2Item0.Click, SectionA2Item1.Click, SectionA2Item2.Click, SectionA2Item3.Click, SectionA2Item4.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBa2", ""))

        If TxtTa2(X).Enabled = True Then

            _focusName = "Ta2"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    ''' <summary>
    ''' Works like LblBa0_Click for column Tb0. The B and C handlers below follow the same pattern
    ''' for their own columns.
    ''' </summary>
    Private Sub LblBb0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionB0Item0.Click, SectionB0Item1.Click, SectionB0Item2.Click, SectionB0Item3.Click, SectionB0Item4.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBb0", ""))

        If TxtTb0(X).Enabled = True Then

            _focusName = "Tb0"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    Private Sub LblBb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionB1Item0.Click, SectionB1Item1.Click, SectionB1Item2.Click, SectionB1Item3.Click, SectionB1Item4.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBb1", ""))

        If TxtTb1(X).Enabled = True Then

            _focusName = "Tb1"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    Private Sub LblBb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionB2Item0.Click, SectionB2Item1.Click, SectionB2Item2.Click, SectionB2Item3.Click, SectionB2Item4.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBb2", ""))

        If TxtTb2(X).Enabled = True Then

            _focusName = "Tb2"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    Private Sub LblBc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionC0Item0.Click, SectionC0Item1.Click, SectionC0Item2.Click, SectionC0Item3.Click, SectionC0Item4.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBc0", ""))

        If TxtTc0(X).Enabled = True Then

            _focusName = "Tc0"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    Private Sub LblBc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionC1Item0.Click, SectionC1Item1.Click, SectionC1Item2.Click, SectionC1Item3.Click, SectionC1Item4.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBc1", ""))

        If TxtTc1(X).Enabled = True Then

            _focusName = "Tc1"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    ''' <summary>
    ''' Last of the nine label handlers; it targets column Tc2 and its text boxes.
    ''' </summary>
    Private Sub LblBc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionC2Item0.Click, SectionC2Item1.Click, SectionC2Item2.Click, SectionC2Item3.Click, SectionC2Item4.Click
        Dim X As Integer

        X = Val(Replace(sender.name, "LblBc2", ""))
        If TxtTc2(X).Enabled = True Then

            _focusName = "Tc2"
            _focusIndex = X
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub
    ''' <summary>
    ''' Records the focused function key as focus name "Cmd". Key 0 gets cursor mode 2, and every
    ''' other key gets mode 0.
    ''' </summary>
    Private Sub CmdFky_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FunctionKeyButton0.Enter, FunctionKeyButton1.Enter, FunctionKeyButton2.Enter, FunctionKeyButton3.Enter, FunctionKeyButton4.Enter, FunctionKeyButton5.Enter, FunctionKeyButton6.Enter, FunctionKeyButton7.Enter, FunctionKeyButton8.Enter, FunctionKeyButton9.Enter, FunctionKeyButton10.Enter, FunctionKeyButton11.Enter
        Dim FKyInd As Integer

        FKyInd = Val(Replace(sender.name, "CmdFky", ""))
        _focusName = "Cmd"
        _focusIndex = FKyInd
        If FKyInd <> 0 Then : _cursorControl = 0
        Else : _cursorControl = 2
        End If
        ' Only entering key 0 shows the prompt to check the data and choose a function key, and
        ' then calls FNC_SET.
        If FKyInd = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Call FNC_SET()
        End If
    End Sub
    ''' <summary>
    ''' Leaving any function key re-enables TxtPre and NextTextBox.
    ''' </summary>
    Private Sub CmdFky_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FunctionKeyButton0.Leave, FunctionKeyButton1.Leave, FunctionKeyButton2.Leave, FunctionKeyButton3.Leave, FunctionKeyButton4.Leave, FunctionKeyButton5.Leave, FunctionKeyButton6.Leave, FunctionKeyButton7.Leave, FunctionKeyButton8.Leave, FunctionKeyButton9.Leave, FunctionKeyButton10.Leave, FunctionKeyButton11.Leave

        TxtPre.Enabled = True
        NextTextBox.Enabled = True

    End Sub
    ''' <summary>
    ''' Buttons and their labels share this handler. A label's index is used to look up the button
    ''' with the same index, so a label click acts only when that button has text and is enabled.
    ''' </summary>
    Private Sub CmdFky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FunctionKeyLabel0.Click, FunctionKeyLabel1.Click, FunctionKeyLabel2.Click, FunctionKeyLabel3.Click, FunctionKeyLabel4.Click, FunctionKeyLabel5.Click, FunctionKeyLabel6.Click, FunctionKeyLabel7.Click, FunctionKeyLabel8.Click, FunctionKeyLabel9.Click, FunctionKeyLabel10.Click, FunctionKeyLabel11.Click, FunctionKeyButton2.Click, FunctionKeyButton1.Click, FunctionKeyButton0.Click, FunctionKeyButton11.Click, FunctionKeyButton10.Click, FunctionKeyButton9.Click, FunctionKeyButton8.Click, FunctionKeyButton7.Click, FunctionKeyButton6.Click, FunctionKeyButton5.Click, FunctionKeyButton4.Click, FunctionKeyButton3.Click

        Dim FKyInd As Integer

        If TypeOf sender Is System.Windows.Forms.Button Then
            FKyInd = Val(Replace(sender.name, "CmdFky", ""))
        Else
            FKyInd = Val(Replace(sender.name, "LblFky", ""))
        End If
        ' The focus before the key was pressed is saved in OldNam and OldInd before any case
        ' changes _focusName.
        OldNam = _focusName
        OldInd = _focusIndex
        If CmdFky(FKyInd).Text <> "" Then
            If CmdFky(FKyInd).Enabled = True Then

                _cursorControl = 0

                Select Case FKyInd

                    ' Keys 1, 3, 4 and 5 deliberately do nothing. Indexes 9 and 10 have no case,
                    ' so they do nothing here either.
                    Case 1, 3, 4, 5

                    ' Keys 0, 2, 6 and 7 first require CHK_PUT to return 0. Any other result
                    ' leaves the screen and focus unchanged.
                    Case 0
                        '終了処理
                        If CHK_PUT() = 0 Then
                            RUNEXENM = "TOTJB01.EXE"
                            Call End_Sub()
                        End If
                    Case 2
                        '次画面処理
                        If CHK_PUT() = 0 Then
                            ' Reloads using JikenKey2 and JikenKey3, then puts the cursor on the
                            ' first row of column Ta0.
                            Call DAT_GET(JikenKey2, JikenKey3)

                            _focusName = "Ta0"
                            _focusIndex = 0
                            _cursorControl = 0
                            SET_CSR()
                        End If
                    Case 6
                        '前画面処理
                        If CHK_PUT() = 0 Then
                            ' The previous-screen target depends on JikenKey2: "0" selects one
                            ' program name and any other value selects the other.
                            If JikenKey2 = "0" Then
                                RUNEXENM = "TOTJB03.EXE"
                            Else
                                RUNEXENM = "TOTJB02.EXE"
                            End If
                            Call End_Sub()
                        End If
                    Case 7
                        '次画面処理
                        If CHK_PUT() = 0 Then
                            ' Same JikenKey2 rule as key 6, choosing between two next-screen
                            ' program names.
                            If JikenKey2 = "0" Then
                                RUNEXENM = "TOTJB05.EXE"
                            Else
                                RUNEXENM = "TOTJB07.EXE"
                            End If
                            Call End_Sub()
                        End If
                    ' Key 8 reloads without calling CHK_PUT, so unsaved edits are replaced by
                    ' freshly read data. Focus then returns to TxtTa0(0).
                    Case 8
                        'データ再読込
                        Call DAT_GET(JikenKey2, JikenKey3)
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTa0(0))

                    ' Key 11 exits without calling CHK_PUT. In debug mode RUNEXENM is set empty
                    ' instead of to a program name before End_Sub.
                    Case 11
                        '取消
                        If PELROTEC.ZALBEFENStart.appSettings.DebugMode = False Then
                            RUNEXENM = "TOTJB01.EXE"
                        Else
                            RUNEXENM = ""
                        End If
                        Call End_Sub()


                End Select
            End If
        End If
    End Sub

End Class
