' Sets up the field tables and prompt messages of a billing entry screen, clears its inputs, and
' runs keyboard filtering, cursor movement and per-field checks. IntSetSub has to run first,
' because it allocates the definition tables and work arrays that CLR_SUB, Form_KeyPress and
' DatSetFnc index. Form_KeyDown turns Up, Down, Tab and Enter into CSR_BACK or CSR_NEXT. CSR_NEXT
' first validates through DatSetFnc and moves on only when that returns 0. SET_CSR then picks the
' next control from the shared _focusName, _focusIndex and _cursorControl fields and resets
' _cursorControl to 0.
Option Strict Off
Option Explicit On
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR

Partial Public Class CaseBillingForm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The work arrays hold rows 0 to 99 while only ten rows of text boxes are shown, and VSBar1's
    ''' value is added to a visible row index to reach the work row.
    ''' </summary>
    Private Const MaxLineCount As Integer = 99
    ''' <summary>
    ''' Index of the twelfth function button: F12 maps to it through the F1 offset in Form_KeyDown,
    ''' and Escape clicks it as well.
    ''' </summary>
    Private Const BackFunctionKey As Integer = 11

    '画面展開情報

    Private Sub IntSetSub()
        Dim CtlInd As Integer
        Dim CtlNam As String
        Dim Ctlno As Integer

        ' Cleared before the ReDim calls so that each call starts from freshly allocated arrays
        ' with no entries left over from an earlier screen.
        SetDat = Nothing
        MainWorkValues = Nothing
        SetDtA = Nothing
        DtAWorkValues = Nothing
        SetDtB = Nothing
        DtBWorkValues = Nothing
        SetDtC = Nothing
        DtCWorkValues = Nothing
        SetDtD = Nothing
        DtDWorkValues = Nothing

        ' The loops below fill indices 0–9, 0–5 and 0–2, so MAXTBL must be at least 9,
        ' MaxDataCCount at least 5 and MaxDataDCount at least 2, or the With blocks go out of
        ' range.
        ReDim SetDat(MAXTBL)
        ReDim MainWorkValues(MaxLineCount)
        ReDim SetDtA(MAXTBL)
        ReDim DtAWorkValues(MaxLineCount)
        ReDim SetDtB(MAXTBL)
        ReDim DtBWorkValues(MaxLineCount)
        ReDim SetDtC(MaxDataCCount)
        ReDim DtCWorkValues(MaxDataCCount)
        ReDim SetDtD(MaxDataDCount)
        ReDim DtDWorkValues(MaxDataDCount)

        ' Every grid row gets the same three column definitions: a text column with Set01 0, and
        ' two numeric columns with Set01 1 that differ only in Set03/Set04 (±999999999 for A, ±999
        ' for B). Form_KeyPress reads Set01 and Set06, and DatSetFnc passes the whole table to
        ' TxtObj.ChkDatFnc.
        For CtlInd = 0 To 9
            With SetDat(CtlInd)
                .Set01 = 0
                .Set02 = 30
                .Set03 = 0
                .Set04 = 0
                .Set05 = 0
                .Set06 = 1
                .Set07 = 8
                .Set08 = "X30 2 "
            End With
            With SetDtA(CtlInd)
                .Set01 = 1
                .Set02 = 11
                .Set03 = -999999999D
                .Set04 = 999999999D
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
            With SetDtB(CtlInd)
                .Set01 = 1
                .Set02 = 11
                .Set03 = -999D
                .Set04 = 999D
                .Set05 = 0
                .Set06 = 1
                .Set07 = 6
                .Set08 = "911 , "
            End With
        Next CtlInd

        ' The C section is two groups of three: indices 0 and 3 copy the text-column definition, 1
        ' and 4 the A definition, and 2 and 5 the B definition. CLR_SUB keeps the same split when
        ' it clears 0 and 3 to "" and the others to 0.
        For CtlInd = 0 To 5
            With SetDtC(CtlInd)
                Select Case CtlInd
                    Case 0, 3
                        .Set01 = 0
                        .Set02 = 30
                        .Set03 = 0
                        .Set04 = 0
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "X30 2 "
                    Case 1, 4
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = -999999999D
                        .Set04 = 999999999D
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                    Case 2, 5
                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = -999D
                        .Set04 = 999D
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "
                End Select
            End With
        Next CtlInd
        ' D indices 0 and 1 share one definition with Set02 3 and Set04 999. Index 2 uses Set02 8
        ' and Set04 99999999 and holds the amount that DatSetFnc computes from the first two.
        For CtlInd = 0 To 2
            With SetDtD(CtlInd)
                Select Case CtlInd
                    Case 0, 1
                        .Set01 = 1
                        .Set02 = 3
                        .Set03 = 0
                        .Set04 = 999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "903   "
                    Case 2
                        .Set01 = 1
                        .Set02 = 8
                        .Set03 = 0
                        .Set04 = 99999999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "908 , "
                End Select
            End With
        Next CtlInd

        ' Maps each text box name to the prompt shown for it. Hashtable.Add throws on a duplicate
        ' key, so the names added in the loop below must not repeat these literal keys.
        ctlInpMsg = New System.Collections.Hashtable From
                {
                    {"TxtDtC00", "附則項目名を入力して下さい。"},
                    {"TxtDtC01", "単価を入力して下さい。"},
                    {"TxtDtC02", "数量を入力して下さい。"},
                    {"TxtDtC03", "附則項目名を入力して下さい。"},
                    {"TxtDtC04", "単価を入力して下さい。"},
                    {"TxtDtC05", "数量を入力して下さい。"},
                     {"TxtDtD00", "距離を入力して下さい。"},
                    {"TxtDtD01", "回数を入力して下さい。"},
                    {"TxtDtD02", "金額を入力して下さい。"}
                }

        Dim CtlCod As String
        CtlCod = ""

        For CtlInd = 0 To 9
            ' "D2" pads the row number to two digits, so row 3 gives "TxtDtA03", the same naming
            ' as the literal keys above.
            CtlCod = CtlInd.ToString("D2")
            CtlNam = String.Format("TxtDat{0}", CtlCod)
            ctlInpMsg.Add(CtlNam, "疎明書面項目を入力して下さい。")
            CtlNam = String.Format("TxtDtA{0}", CtlCod)
            ctlInpMsg.Add(CtlNam, "単価を入力して下さい。")
            CtlNam = String.Format("TxtDtB{0}", CtlCod)
            ctlInpMsg.Add(CtlNam, "数量を入力して下さい。")
        Next

        ' With Maximum 99 and LargeChange 10, the highest value a user can scroll to is 99 − 10 +
        ' 1 = 90, so the ten visible rows then show work rows 90–99.
        VSBar1.Minimum = 0
        VSBar1.LargeChange = 10
        VSBar1.Maximum = MaxLineCount

        ' Only when AccKbn is 0 are F1 and F3 captioned as update actions; otherwise their
        ' captions are blank. Their tooltips below are set either way.
        If ExeArgument.AccKbn = 0 Then
            CmdFky(0).Text = vbCrLf & "更新･基本"
            CmdFky(1).Text = vbCrLf
            CmdFky(2).Text = vbCrLf & "更　新"
        Else
            CmdFky(0).Text = vbCrLf
            CmdFky(1).Text = vbCrLf
            CmdFky(2).Text = vbCrLf
        End If
        CmdFky(3).Text = vbCrLf & "照　会"
        CmdFky(4).Text = vbCrLf
        CmdFky(5).Text = vbCrLf
        CmdFky(6).Text = vbCrLf & "前画面"
        CmdFky(7).Text = vbCrLf & "次画面"
        CmdFky(8).Text = vbCrLf & "取　消"
        CmdFky(9).Text = vbCrLf
        CmdFky(10).Text = vbCrLf
        CmdFky(BackFunctionKey).Text = vbCrLf & "基本へ"
        ToolTip1.IsBalloon = False
        ToolTip1.SetToolTip(CmdFky(0), "更新して基本事項画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(2), "更新します")
        ToolTip1.SetToolTip(CmdFky(6), "更新して申請手続画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(7), "更新して立替金画面に進みます")
        ToolTip1.SetToolTip(CmdFky(8), "編集した内容を取り消します")
        ToolTip1.SetToolTip(CmdFky(BackFunctionKey), "更新せず基本事項画面に戻ります")

        ' CtlInd is reused as a running tab index. Grid rows take 0–29 (row 0 gets 0,1,2; row 9
        ' gets 27,28,29), C takes 30–35, D takes 36–38, TxtPre 39, function keys 40–51,
        ' NextTextBox 52 and ConfirmTextBox 53. TabStop is cleared on each control, so movement
        ' runs through CSR_BACK, CSR_NEXT and SET_CSR rather than the framework's Tab order.
        CtlInd = 0

        For Ctlno = 0 To 9

            TxtDat(Ctlno).TabIndex = CtlInd
            CtlInd = CtlInd + 1
            TxtDat(Ctlno).TabStop = False
            TxtDtA(Ctlno).TabIndex = CtlInd
            CtlInd = CtlInd + 1
            TxtDtA(Ctlno).TabStop = False
            TxtDtB(Ctlno).TabIndex = CtlInd
            CtlInd = CtlInd + 1
            TxtDtB(Ctlno).TabStop = False
        Next

        For Ctlno = 0 To 5

            TxtDtC(Ctlno).TabIndex = CtlInd
            CtlInd = CtlInd + 1
            TxtDtC(Ctlno).TabStop = False
        Next
        For Ctlno = 0 To 2

            TxtDtD(Ctlno).TabIndex = CtlInd
            CtlInd = CtlInd + 1
            TxtDtD(Ctlno).TabStop = False
        Next
        TxtPre.TabIndex = CtlInd
        CtlInd = CtlInd + 1
        TxtPre.TabStop = False

        For Ctlno = 0 To BackFunctionKey

            CmdFky(Ctlno).TabIndex = CtlInd
            CtlInd = CtlInd + 1
            CmdFky(Ctlno).TabStop = False
            ' Each button font is rebuilt at size 10 and keeps its existing family.
            CmdFky(Ctlno).Font = New System.Drawing.Font(CmdFky(Ctlno).Font.FontFamily, 10)
        Next
        NextTextBox.TabIndex = CtlInd
        CtlInd = CtlInd + 1
        NextTextBox.TabStop = False
        ConfirmTextBox.TabIndex = CtlInd
        CtlInd = CtlInd + 1
        ConfirmTextBox.TabStop = False
    End Sub

    'SWが0のときは件数をクリア
    '       1のときはクリアしない
    Private Sub CLR_SUB(ByVal SW As Integer)
        ' SW chooses how much is reset. The row data, the visible boxes, the total labels, the
        ' messages and the scroll position are cleared on every call. Every box is left disabled,
        ' so the caller must enable the ones that are used.
        Dim GyoInd As Integer

        ' All 100 work rows are reset: the text column to "" and the two numeric columns to 0.
        For GyoInd = 0 To MaxLineCount
            MainWorkValues(GyoInd) = ""
            DtAWorkValues(GyoInd) = 0
            DtBWorkValues(GyoInd) = 0
        Next

        For GyoInd = 0 To 9
            TxtDat(GyoInd).Text = ""
            TxtDat(GyoInd).Enabled = False
            TxtDtA(GyoInd).Text = ""
            TxtDtA(GyoInd).Enabled = False
            TxtDtB(GyoInd).Text = ""
            TxtDtB(GyoInd).Enabled = False
        Next
        ' C indices 0 and 3 are text fields and take "", and the others take 0, matching the
        ' definitions set in IntSetSub.
        For GyoInd = 0 To 5
            If GyoInd = 0 OrElse GyoInd = 3 Then

                DtCWorkValues(GyoInd) = ""
            Else
                DtCWorkValues(GyoInd) = 0
            End If

            TxtDtC(GyoInd).Text = ""
            TxtDtC(GyoInd).Enabled = False
        Next
        For GyoInd = 0 To 2
            DtDWorkValues(GyoInd) = 0
            TxtDtD(GyoInd).Text = ""
            TxtDtD(GyoInd).Enabled = False
        Next

        LblDpA(0).Text = ""
        LblDpA(1).Text = ""
        LblDpA(2).Text = ""
        LblDpA(3).Text = ""
        ' The grid row labels are reset to "0", not blanked like the LblDpA labels above.
        For GyoInd = 0 To 9
            LblDtA(GyoInd).Text = "0"
        Next
        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        ' Returns the view to work row 0, so visible row n again maps to work row n.
        VSBar1.Value = 0

        ' Zero or a negative SW also resets the header, the confirmation boxes and ProcessingKind.
        ' A positive SW keeps them.
        If SW <= 0 Then
            For GyoInd = 0 To 2
                LblDsp(GyoInd).Text = ""
            Next
            ' The header is rebuilt after the blanking loop, with the two case keys joined by "-",
            ' so keys "A" and "12" show as "A-12".
            LblDsp(0).Text = JikenKey0 & "-" & JikenKey1
            LblDsp(1).Text = RyoukinControl1.IraiName
            LblDsp(2).Text = RyoukinControl1.TiikiName

            TxtPre.Enabled = False
            NextTextBox.Enabled = False
            ConfirmTextBox.Enabled = False
            ' ProcessingKind is reset only on this branch, so a positive SW keeps the current
            ' processing kind.
            ProcessingKind = 0
        End If

    End Sub

    '*********************************************************
    '   キー入力取得
    '*********************************************************
    Private Sub Form_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim KeyName As String
        Dim KpsLen As Integer
        Dim KpsSet01 As Integer
        Dim KpsSet06 As Integer

        On Error Resume Next

        '制御処理の場合抜ける
        If _focusName = "" Then
            Exit Sub
        End If

        ' Any character typed while a non-TextBox control is active is swallowed by the Else
        ' branch.
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Enter and Tab characters are marked handled so they are neither inserted nor passed
            ' on; the KeyDown handler does the navigation for them. Backspace falls through
            ' untouched, so deletion still works when the field is full.
            If eventArgs.KeyChar = ChrW(13) Then
                'Ｅｎｔｅｒキー
                eventArgs.Handled = True
            ElseIf eventArgs.KeyChar = ChrW(9) Then
                'Ｃｏｎｔｒｏｌ＋Ｔａｂ
                eventArgs.Handled = True
            ElseIf eventArgs.KeyChar = ChrW(8) Then
                'バックスペース
            Else
                KpsLen = DirectCast(Me.ActiveControl, TextBox).MaxLength
                ' Length is measured in Encoding.Default bytes, minus the selected characters that
                ' the key would replace. With MaxLength 6, "12345" (5 bytes) accepts a key,
                ' "123456" with nothing selected beeps and drops it, and "123456" with one
                ' character selected gives 6 − 1 = 5 and accepts it.
                If System.Text.Encoding.Default.GetByteCount(DirectCast(Me.ActiveControl, TextBox).Text) - DirectCast(Me.ActiveControl, TextBox).SelectionLength >= KpsLen Then
                    Call Beep()
                    eventArgs.Handled = True
                Else
                    KeyName = CStr(eventArgs.KeyChar)

                    ' Looks up Set01 and Set06 for the focused field's row in its definition table
                    ' and hands them, with the key, to TxtObj.ChkKpsSub, which decides through
                    ' eventArgs whether the character is kept. An unknown field name exits and
                    ' leaves the key unfiltered.
                    Select Case _focusName
                        Case "Dat"
                            KpsSet01 = SetDat(_focusIndex).Set01
                            KpsSet06 = SetDat(_focusIndex).Set06
                        Case "DtA"
                            KpsSet01 = SetDtA(_focusIndex).Set01
                            KpsSet06 = SetDtA(_focusIndex).Set06
                        Case "DtB"
                            KpsSet01 = SetDtB(_focusIndex).Set01
                            KpsSet06 = SetDtB(_focusIndex).Set06
                        Case "DtC"
                            KpsSet01 = SetDtC(_focusIndex).Set01
                            KpsSet06 = SetDtC(_focusIndex).Set06
                        Case "DtD"
                            KpsSet01 = SetDtD(_focusIndex).Set01
                            KpsSet06 = SetDtD(_focusIndex).Set06
                        Case "Kak"
                            eventArgs.Handled = True
                        Case Else
                            Exit Sub
                    End Select
                    Call TxtObj.ChkKpsSub(DirectCast(Me.ActiveControl, TextBox), KpsSet01, KpsSet06, KeyName, eventArgs)
                End If
            End If
        Else
            eventArgs.Handled = True
        End If

    End Sub
    Private Sub Form_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Boolean = eventArgs.Shift

        '（情報）メッセージを空白に
        If LblMsg(1).Text <> "" Then
            LblMsg(1).Text = ""
        End If

        ' In a combo box, Up and Down are not used for navigation so they still change the
        ' selection; only Tab and Enter move the cursor.
        If TypeOf Me.ActiveControl Is ComboBox Then

            If (KeyCode = System.Windows.Forms.Keys.Tab And Shift) Or (KeyCode = System.Windows.Forms.Keys.Return And Shift) Then

                Call CSR_BACK()

            End If
            If (KeyCode = System.Windows.Forms.Keys.Tab And Not Shift) Or (KeyCode = System.Windows.Forms.Keys.Return And Not Shift) Then


                Call CSR_NEXT()

            End If
        Else
            If KeyCode = System.Windows.Forms.Keys.Up Or (KeyCode = System.Windows.Forms.Keys.Tab And Shift) Or (KeyCode = System.Windows.Forms.Keys.Return And Shift) Then


                Call CSR_BACK()

            End If
            If KeyCode = System.Windows.Forms.Keys.Down Or (KeyCode = System.Windows.Forms.Keys.Tab And Not Shift) Or (KeyCode = System.Windows.Forms.Keys.Return And Not Shift) Then

                Call CSR_NEXT()

            End If
        End If

        ' F1 maps to button 0 and F12 to button 11 (BackFunctionKey). Only enabled buttons are
        ' clicked.
        If KeyCode >= System.Windows.Forms.Keys.F1 And KeyCode <= System.Windows.Forms.Keys.F12 Then

            If CmdFky(KeyCode - System.Windows.Forms.Keys.F1).Enabled Then

                Call CmdFky(KeyCode - System.Windows.Forms.Keys.F1).PerformClick()

            End If

        End If


        If KeyCode = System.Windows.Forms.Keys.Escape Then

            ' Escape clicks the back button without the Enabled check used for the function keys.
            Call CmdFky(BackFunctionKey).PerformClick()

        End If

    End Sub
    Private Sub CSR_BACK()

        ' Direction 1 means backward in SET_CSR. No validation is run, so the user can leave a
        ' field backward even when its content would fail DatSetFnc.
        _cursorControl = 1

        Call SET_CSR()

    End Sub
    Private Sub CSR_NEXT()
        Dim ErrSw As Integer


        ' Set before DatSetFnc because that function stores the value and reports errors only when
        ' _cursorControl is 2. When it returns nonzero, focus stays on the field with the message
        ' shown.
        _cursorControl = 2

        ErrSw = DatSetFnc()

        If ErrSw = 0 Then

            Call SET_CSR()

        End If

    End Sub


    Private Sub SET_CSR()


        Me.ActiveControl.TabStop = False
        ' _cursorControl 1 moves backward and 2 forward, 3 and 4 are passed on to MoveFocusByKey,
        ' and any other value refocuses the same field.
        Select Case _focusName
            Case "Dat"
                Select Case _cursorControl
                    Case 1
                        Select Case _focusIndex
                            Case 0
                                Call MoveFocusByKey(1, 3)

                            Case Else
                                ' Backward from a text field goes to the B field of the row above,
                                ' so row 4 goes to TxtDtB(3). Row 0 goes to MoveFocusByKey(1, 3)
                                ' instead.
                                Call Focus_Set(TxtDtB(_focusIndex - 1))
                        End Select
                    Case 2
                        Call Focus_Set(TxtDtA(_focusIndex))
                    Case 3, 4
                        Call MoveFocusByKey(1, _cursorControl)
                    Case Else
                        Call Focus_Set(TxtDat(_focusIndex))
                End Select

            Case "DtA"
                Select Case _cursorControl
                    Case 1
                        Select Case _focusIndex
                            Case 0
                                Call MoveFocusByKey(1, 3)

                            Case Else
                                Call Focus_Set(TxtDat(_focusIndex))
                        End Select
                    Case 2
                        Call Focus_Set(TxtDtB(_focusIndex))

                    Case 3, 4
                        Call MoveFocusByKey(1, _cursorControl)
                    Case Else
                        Call Focus_Set(TxtDtA(_focusIndex))
                End Select
            Case "DtB"
                Select Case _cursorControl
                    Case 1
                        Select Case _focusIndex
                            Case 0
                                Call MoveFocusByKey(1, 3)

                            Case Else
                                Call Focus_Set(TxtDtB(_focusIndex - 1))
                        End Select
                    Case 2
                        Select Case _focusIndex
                            Case 9
                                Call MoveFocusByKey(1, 4)

                            Case Else
                                ' Forward from a B field checks the text of the next work row at
                                ' the current scroll offset: with scroll value 20 and focus on row
                                ' 2, it reads MainWorkValues(23). If that is blank, focus jumps to
                                ' the C section; otherwise it goes to TxtDtB of the next visible
                                ' row. Row 9 goes to MoveFocusByKey(1, 4).
                                If Trim(MainWorkValues(_focusIndex + VSBar1.Value + 1)) = "" Then
                                    Call Focus_Set(TxtDtC(0))
                                Else
                                    Call Focus_Set(TxtDtB(_focusIndex + 1))
                                End If

                        End Select

                    Case 3, 4
                        Call MoveFocusByKey(1, _cursorControl)
                    Case Else
                        Call Focus_Set(TxtDtB(_focusIndex))
                End Select
            Case "DtC"
                Select Case _cursorControl
                    Case 1
                        Select Case _focusIndex
                            Case 0
                                Dim i As Integer
                                ' Backward from the first C field scans visible rows 9 down to 1
                                ' for the last row with text and focuses its B field. If no such
                                ' row is found, it falls back to TxtDtB(0).
                                For i = 9 To 1 Step -1
                                    If Trim(MainWorkValues(i + VSBar1.Value)) <> "" Then
                                        Call Focus_Set(TxtDtB(i))
                                        Exit Sub
                                    End If
                                Next
                                Call Focus_Set(TxtDtB(0))

                            Case Else
                                Call Focus_Set(TxtDtC(_focusIndex - 1))
                        End Select
                    Case 2
                        Select Case _focusIndex
                            Case 5
                                ' The last C field leads forward to the first D field, and the
                                ' first D field leads backward to TxtDtC(5), joining the two
                                ' sections.
                                Call Focus_Set(TxtDtD(0))

                            Case Else
                                Call Focus_Set(TxtDtC(_focusIndex + 1))
                        End Select

                    Case Else
                        Call Focus_Set(TxtDtC(_focusIndex))
                End Select

            Case "DtD"
                Select Case _cursorControl
                    Case 1
                        Select Case _focusIndex
                            Case 0
                                Call Focus_Set(TxtDtC(5))

                            Case Else
                                Call Focus_Set(TxtDtD(_focusIndex - 1))
                        End Select
                    Case 2
                        Select Case _focusIndex
                            Case 2
                                ' Forward from the computed amount field moves to the confirmation
                                ' box.
                                Call Focus_Set(ConfirmTextBox)

                            Case Else
                                Call Focus_Set(TxtDtD(_focusIndex + 1))
                        End Select

                    Case Else
                        Call Focus_Set(TxtDtD(_focusIndex))
                End Select
            ' From the confirmation box or a button, backward always returns to the amount field
            ' TxtDtD(2). Forward goes to button 7 from "Kak" and to button 0 from "Cmd".
            Case "Kak", "Cmd"
                Select Case _cursorControl
                    Case 1

                        Call Focus_Set(TxtDtD(2))
                    Case 2
                        If _focusName = "Kak" Then
                            Call Focus_Set(CmdFky(7))
                        Else
                            Call Focus_Set(CmdFky(0))
                        End If
                    Case Else
                        Call Focus_Set(CmdFky(0))
                End Select

        End Select
        ' Reset so that a later call with no direction set refocuses the current field.
        _cursorControl = 0
    End Sub
    Private Function DatSetFnc() As Integer
        Dim RtnSts As Integer
        Dim ErrMsg As String
        Dim IdxSav As Integer
        Dim NamSav As String

        Dim Len1 As Integer
        Dim Len2 As Integer

        RtnSts = 0
        ErrMsg = ""
        ' The focus name and index are saved here and restored at the end, so SET_CSR works from
        ' the field that was validated whatever the calls in between do to these fields.
        IdxSav = _focusIndex
        NamSav = _focusName

        Len1 = 0
        Len2 = 0

        RtnSts = 0

        LblMsg(1).Text = ""


        ' Each field is checked by TxtObj.ChkDatFnc against its own definition table row. The
        ' result is 0 for valid, 1 or 2 for the errors reported below, or −1.
        Select Case _focusName
            Case "Dat"

                RtnSts = TxtObj.ChkDatFnc(TxtDat(_focusIndex), SetDat, _focusIndex)

            Case "DtA"
                RtnSts = TxtObj.ChkDatFnc(TxtDtA(_focusIndex), SetDtA, _focusIndex)

            Case "DtB"
                RtnSts = TxtObj.ChkDatFnc(TxtDtB(_focusIndex), SetDtB, _focusIndex)

            Case "DtC"
                RtnSts = TxtObj.ChkDatFnc(TxtDtC(_focusIndex), SetDtC, _focusIndex)

            Case "DtD"
                RtnSts = TxtObj.ChkDatFnc(TxtDtD(_focusIndex), SetDtD, _focusIndex)
                If RtnSts = 0 Then
                    Select Case _focusIndex
                        Case 0, 1

                            ' The amount is recomputed only when field 0 or 1 differs from its
                            ' stored work value. The edited field is read from its box and the
                            ' other from DtDWorkValues; a value that fails TryParse counts as 0.
                            If Val(TxtDtD(_focusIndex).Text) <> Val(DtDWorkValues(_focusIndex)) Then
                                If _focusIndex = 0 Then
                                    Integer.TryParse(TxtDtD(_focusIndex).Text, Len1)
                                Else
                                    Integer.TryParse(DtDWorkValues(0), Len1)
                                End If

                                If _focusIndex = 1 Then
                                    Integer.TryParse(TxtDtD(_focusIndex).Text, Len2)
                                Else
                                    Integer.TryParse(DtDWorkValues(1), Len2)
                                End If
                                ' Only the part of Len1 above MSTKAI.KAI022 is charged. With
                                ' KAI022 10, Len1 25, Len2 2 and Ryohi_Tanka 100, the amount is
                                ' (25 − 10) × 2 × 100 = 3000; with Len1 at 10 or below it is 0.
                                If Len1 > MSTKAI.KAI022 Then
                                    DtDWorkValues(2) = (Len1 - MSTKAI.KAI022) * Len2 * Ryohi_Tanka
                                Else
                                    DtDWorkValues(2) = 0
                                End If

                                ' Redisplays the recomputed amount in TxtDtD(2).
                                Call TxtSetSub("DtD", 2, 1)
                            End If

                    End Select


                End If

        End Select

        ' Results are acted on only when moving forward. For any other direction the return value
        ' stays at the default 0, and nothing is stored or reported.
        Select Case _cursorControl
            Case 2
                Select Case RtnSts
                    Case 0
                        DatSetFnc = 0
                        ' On success, the checked field is stored through TxtSetSub in mode 2
                        ' before the cursor moves.
                        Call TxtSetSub(_focusName, _focusIndex, 2)
                    Case 1
                        DatSetFnc = 1
                        LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                    Case 2
                        DatSetFnc = 1
                        LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"

                    Case -1
                        DatSetFnc = 1
                        LblMsg(1).Text = ErrMsg
                End Select
        End Select


        ' Sel_Set is run on the checked box whether or not the check passed.
        Select Case _focusName
            Case "Dat"
                Call Sel_Set(TxtDat(_focusIndex))
            Case "DtA"
                Call Sel_Set(TxtDtA(_focusIndex))
            Case "DtB"
                Call Sel_Set(TxtDtB(_focusIndex))
            Case "DtC"
                Call Sel_Set(TxtDtC(_focusIndex))
            Case "DtD"
                Call Sel_Set(TxtDtD(_focusIndex))
        End Select

        _focusName = NamSav
        _focusIndex = IdxSav

    End Function


End Class
