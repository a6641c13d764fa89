' Maintains records of a user ID, a password and a permission class (0 administrator, 1 general
' user) on a form driven by keyboard and function keys. IntSetSub sizes the work arrays and fills
' the SetKey/SetDat field descriptors, so it has to run before the other routines here index them.
' Typed characters are filtered in Form_KeyPress. Navigation keys in Form_KeyDown set CSR_CTL and
' call SET_CSR, which moves focus in this order: user ID, data fields, confirmation box, then the
' first button. FcsNam and FcsInd name the focused area and index, and every routine reads them.
' Forward moves pass through DatSetFnc validation first, and backward moves skip it.
Imports System.Data.SQLite

Imports PELROTEC.BSCSHR

Partial Public Class BSCACCF
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

#End Region

    ''' <summary>
    ''' Highest function-button index. CmdFky(0..11) map to F1..F12 in Form_KeyDown, and CLR_SUB
    ''' also uses this bound for the second dimension of MENUTBL().KENGEN.
    ''' </summary>
    Private Const MAXFKY As Integer = 11

    '

    Private Sub IntSetSub()
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* SET BSC FOR ITEM
        '//****************************
        '
        Erase SetKey
        Erase DspKey
        Erase WrkKey
        Erase SetDat
        Erase DspDat
        Erase WrkDat
        ' Sizes fix one key field and two data fields, the bounds MAXKEY and MAXDAT that the
        ' loops over them elsewhere in the form also use.
        ReDim SetKey(MAXKEY)
        ReDim SetDat(MAXDAT)
        ReDim DspKey(MAXKEY, 9)
        ReDim DspDat(MAXDAT, 9)
        ReDim WrkKey(MAXKEY)
        ReDim WrkDat(MAXDAT)
        '
        With SetKey(0)
            ' Of this descriptor, Set01 and Set06 are passed to ChkKpsSub as the type and subtype
            ' for each key press, and Set08 is the display type given to TxtDspSub/TxtBufSub. The
            ' whole SetKey/SetDat arrays also go to ChkDatFnc when a field is left.
            .Set01 = 0
            .Set02 = 10
            .Set03 = CDec(0)
            .Set04 = CDec(0)
            .Set05 = 0
            .Set06 = 0
            .Set07 = 8
            .Set08 = "X10   "
        End With
        '
        With SetDat(0)
            .Set01 = 0
            .Set02 = 10
            .Set03 = CDec(0)
            .Set04 = CDec(0)
            .Set05 = 0
            .Set06 = 0
            .Set07 = 8
            .Set08 = "X10   "
        End With
        ' Descriptor for the permission field. LblSetSub turns its stored value into the
        ' administrator or general-user label.
        With SetDat(1)
            .Set01 = 1
            .Set02 = 1
            .Set03 = CDec(0)
            .Set04 = CDec(1)
            .Set05 = 0
            .Set06 = 0
            .Set07 = 8
            .Set08 = "001 1 "
        End With
        'BSC KOUTOU MSG
        ctlInpMsg = New Hashtable
        ' Prompt text for each input, keyed by the control's name.
        ctlInpMsg.Add("TxtKey00", "利用者ＩＤを入力して下さい。")
        ctlInpMsg.Add("TxtDat00", "パスワードを入力して下さい。")
        ctlInpMsg.Add("TxtDat01", "権限区分を入力して下さい。（0:管理者、1:一般利用者）")

        '//****************************
        '//* SET FUNCTION KEY            
        '//****************************
        '
        CmdFky(0).Text = ControlChars.CrLf + "更　新"
        CmdFky(1).Text = ControlChars.CrLf + "削　除"
        CmdFky(2).Text = ControlChars.CrLf
        CmdFky(3).Text = ControlChars.CrLf + "照　会"
        CmdFky(4).Text = ControlChars.CrLf
        CmdFky(5).Text = ControlChars.CrLf
        CmdFky(6).Text = ControlChars.CrLf + "前ﾃﾞｰﾀ"
        CmdFky(7).Text = ControlChars.CrLf + "次ﾃﾞｰﾀ"
        CmdFky(8).Text = ControlChars.CrLf + "取　消"
        CmdFky(9).Text = ControlChars.CrLf
        CmdFky(10).Text = ControlChars.CrLf
        CmdFky(11).Text = ControlChars.CrLf + "終　了"
        '
        '//****************************
        '//* TAB SET
        '//****************************
        '
        Dim j As Integer = 0
        '
        '//* KEY MOD
        '
        Dim i As Integer
        For i = 0 To MAXKEY

            ' TabIndex is numbered in one running sequence across all inputs and buttons, but
            ' TabStop is switched off. Form_KeyPress swallows Tab and Enter, and focus is moved by
            ' Form_KeyDown through SET_CSR instead.
            TxtKey(i).TabIndex = j
            j = j + 1
            TxtKey(i).TabStop = False

            '■関連先共通

        Next i

        '//* DAT MOD
        '
        For i = 0 To MAXDAT

            TxtDat(i).TabIndex = j
            j = j + 1
            TxtDat(i).TabStop = False

        Next i

        TxtPre.TabIndex = j
        j = j + 1
        TxtPre.TabStop = False
        '
        For i = 0 To MAXFKY
            '
            CmdFky(i).TabIndex = j
            j = j + 1
            CmdFky(i).TabStop = False
            Dim fnt As System.Drawing.Font = CmdFky(i).Font
            ' Keeps each button's font family and forces a 10-point size.
            CmdFky(i).Font = New System.Drawing.Font(fnt.FontFamily, 10)

            '
        Next i

        TxtNxt.TabIndex = j
        j = j + 1
        TxtNxt.TabStop = False

        ' TxtKak closes the sequence and is the only control here whose TabStop is left untouched.
        TxtKak.TabIndex = j
        j = j + 1
        '
    End Sub
    ''' <summary>
    ''' SW=1 clears only the data fields, the label and the messages, and keeps the key typed so far
    ''' (used by cancel and by backing out of the first data field). SW&lt;=0 also wipes the key
    ''' fields, the permission table and the paging state (used after update or delete).
    ''' </summary>
    Private Sub CLR_SUB(ByVal SW As Integer)
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* CLEAR INPUT DATA AREA
        '//****************************
        '
        Dim i As Integer
        '
        For i = 0 To MAXDAT

            ' Data fields are disabled on every clear and stay so until focus is moved into them
            ' again by SET_CSR.
            WrkDat(i) = ""
            TxtDat(i).Text = ""
            TxtDat(i).Enabled = False
        Next i
        '
        '表示NOの数分回す
        For i = 0 To 0
            ' The loop runs for index 0 only, the single label that LblSetSub fills.
            LblDsp(i).Text = ""
        Next i

        'メッセージ
        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        LblSyr.Text = ""
        LblSyr.BackColor = Color.FromKnownColor(KnownColor.Control)
        'LblSyr（照会）の表示を戻す
        ' ----- ----- ----- -----  ----- ----- ----- -----  
        If SW <= 0 Then
            '
            '//* CLEAR KEY DATA
            '
            For i = 0 To MAXKEY
                '
                WrkKey(i) = ""
                TxtKey(i).Text = ""
                '
                If i = 0 Then
                    ' Only the first key field stays enabled, so entry restarts from the user ID.
                    TxtKey(i).Enabled = True
                Else
                    TxtKey(i).Enabled = False
                End If
                '
            Next i

            '■関連先共通
            SyrKbn = 0

            Dim j As Integer
            For i = 0 To MAXMNU
                For j = 0 To MAXFKY
                    ' Every menu's entry for every function key is reset to 0.
                    MENUTBL(i).KENGEN(j) = 0
                Next j
            Next i

            ' TxtPre, TxtNxt and TxtKak are disabled here. CmdFky_Leave enables TxtPre and TxtNxt
            ' again when a button loses focus.
            PAG = 0
            Call DSP_SUB()
            TxtPre.Enabled = False
            TxtNxt.Enabled = False
            TxtKak.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Filters characters before they reach the focused text box. On Error Resume Next means any
    ''' failure inside simply lets the key through unchecked.
    ''' </summary>
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* TEXT INPUT CHECK
        '//****************************
        '
        On Error Resume Next
        '
        If FcsNam = "" Then
            ' Before any field has taken focus, no filtering is applied.
            Exit Sub
        End If
        '
        If TypeOf Me.ActiveControl Is TextBox Then

            ' Enter and Tab are discarded here because Form_KeyDown has already treated them as
            ' cursor movement.
            If e.KeyChar = Chr(Keys.Enter) Then
                e.Handled = True
            ElseIf e.KeyChar = Chr(Keys.Tab) Then
                e.Handled = True
            ElseIf e.KeyChar = Chr(Keys.Back) Then
                ' Backspace is allowed even when the field is full.
                Exit Sub
            Else

                Dim maxlen As Integer = DirectCast(ActiveControl, System.Windows.Forms.TextBox).MaxLength
                ' The length is the text's byte count in the system default encoding, less the
                ' selected length that the key will replace. Example: MaxLength 10 with 10 bytes
                ' of text and nothing selected gives 10>=10, so it beeps and rejects. With 3
                ' selected it gives 7, and the key goes on to ChkKpsSub.
                Dim len As Integer = System.Text.Encoding.Default.GetByteCount(DirectCast(ActiveControl, System.Windows.Forms.TextBox).Text) - DirectCast(ActiveControl, System.Windows.Forms.TextBox).SelectionLength
                If len >= maxlen Then
                    Beep()
                    e.Handled = True
                    Exit Sub
                End If
                Dim InpChr As String
                InpChr = e.KeyChar
                Dim FncTyp As Integer
                Dim FncSbt As Integer
                '
                Select Case FcsNam
                    Case "Key"
                        'KIHON KEY INPUT CHECK
                        FncTyp = SetKey(FcsInd).Set01
                        ' The key's character check is chosen from the focused field's descriptor,
                        ' Set01 as type and Set06 as subtype.
                        FncSbt = SetKey(FcsInd).Set06
                    Case "Dat"
                        'KIHON DATA INPUT CHECK
                        FncTyp = SetDat(FcsInd).Set01
                        FncSbt = SetDat(FcsInd).Set06
                    Case "Kak"
                        ' Nothing typed into the confirmation box is kept.
                        e.Handled = True
                        Exit Sub
                    Case Else
                        Exit Sub
                End Select
                '
                'check KEYPRESS
                Call PELROTEC.ZALBEFENStart.TxtObj.ChkKpsSub(CType(ActiveControl, System.Windows.Forms.TextBox), FncTyp, FncSbt, InpChr, e)
                '
            End If
            '
        Else
            'コントロールが変わった場合の処理
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Turns navigation and function keys into actions. Any key first clears the error line that
    ''' DatSetFnc writes.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* KEY CONTROL
        '//****************************
        '
        If LblMsg(1).Text <> "" Then
            LblMsg(1).Text = ""
        End If

        ' In these conditions And binds tighter than Or. So Shift+Tab or Shift+Enter goes back,
        ' and plain Tab or plain Enter goes forward. On a combo box the arrow keys are left to the
        ' combo box.
        If TypeOf Me.ActiveControl Is ComboBox Then

            'Shift + Tab
            If e.KeyCode = Windows.Forms.Keys.Tab And e.Shift Or e.KeyCode = Windows.Forms.Keys.Enter And e.Shift Then
                Call CSR_BACK()
            End If

            'Tab
            If e.KeyCode = Windows.Forms.Keys.Tab And Not e.Shift Or e.KeyCode = Windows.Forms.Keys.Enter And Not e.Shift Then
                Call CSR_NEXT()
            End If

            'Space
            If e.KeyCode = Windows.Forms.Keys.Space Then
                ' Assigns the negation of DroppedDown, so Space opens a closed list and closes an
                ' open one.
                DirectCast(ActiveControl, System.Windows.Forms.ComboBox).DroppedDown = DirectCast(ActiveControl, System.Windows.Forms.ComboBox).DroppedDown = False
            End If

        Else

            'Up or Shift + Tab
            If e.KeyCode = Keys.Up Or e.KeyCode = Windows.Forms.Keys.Tab And e.Shift Or e.KeyCode = Windows.Forms.Keys.Enter And e.Shift Then
                ' Outside combo boxes, Up also goes back and Down also goes forward.
                Call CSR_BACK()
            End If

            'Down or Tab
            If e.KeyCode = Keys.Down Or e.KeyCode = Windows.Forms.Keys.Tab And Not e.Shift Or e.KeyCode = Windows.Forms.Keys.Enter And Not e.Shift Then
                Call CSR_NEXT()
            End If

        End If

        'F1 - F12
        If e.KeyCode >= Windows.Forms.Keys.F1 And e.KeyCode <= Windows.Forms.Keys.F12 Then
            ' The key's offset from F1 gives the button index: F5 minus F1 is 4, so CmdFky(4) is
            ' clicked. A disabled button is ignored.
            If CmdFky(e.KeyCode - Windows.Forms.Keys.F1).Enabled Then
                CmdFky(e.KeyCode - Windows.Forms.Keys.F1).PerformClick()
            End If
        End If

        'ESC
        If e.KeyCode = Windows.Forms.Keys.Escape Then
            ' Esc always clicks the last button, the end button.
            CmdFky(MAXFKY).PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Going back does not validate the field being left.
    ''' </summary>
    Private Sub CSR_BACK()
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* CURSOR BACK                
        '//****************************
        '
        CSR_CTL = 1
        Call SET_CSR()

    End Sub

    ''' <summary>
    ''' Focus moves only if DatSetFnc accepts the current field. Otherwise it stays where it is with
    ''' an error in LblMsg(1).
    ''' </summary>
    Private Sub CSR_NEXT()
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* CURSOR NEXT                
        '//****************************
        '
        CSR_CTL = 2
        '
        If DatSetFnc() = 0 Then
            Call SET_CSR()
        End If

    End Sub

    ''' <summary>
    ''' Chooses the next control from FcsNam, FcsInd and the direction in CSR_CTL (1 back, 2
    ''' forward, anything else means refocus the current field).
    ''' </summary>
    Private Sub SET_CSR()
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* COMMAND FOCUS SET  
        '//****************************
        '
        '
        ActiveControl.TabStop = False
        Select Case FcsNam
            Case "Key"
                Select Case CSR_CTL
                    Case 1
                        ' Backing up from the first key field keeps focus on it.
                        If FcsInd <> 0 Then
                            Focus_Set(TxtKey(FcsInd - 1))
                        Else
                            Focus_Set(TxtKey(0))
                        End If
                    Case 2
                        If FcsInd = 0 Then
                            ' Leaving the first key field forward calls DAT_GET before the first
                            ' data field takes focus.
                            Call DAT_GET()
                            Focus_Set(TxtDat(0))
                        Else
                            Focus_Set(TxtKey(FcsInd + 1))
                        End If
                        '
                    Case Else
                        Focus_Set(TxtKey(FcsInd))
                        '
                End Select
            Case "Dat"
                Select Case CSR_CTL
                    Case 1
                        If FcsInd <> 0 Then
                            Focus_Set(TxtDat(FcsInd - 1))
                        Else
                            ' Backing out of the first data field discards the data entered but
                            ' keeps the key.
                            Call CLR_SUB(1)
                            Focus_Set(TxtKey(0))
                        End If
                    Case 2
                        ' Index 1 is treated as the last data field. Moving forward from it calls
                        ' DSP_SUB and goes to the confirmation box.
                        If FcsInd <> 1 Then
                            Focus_Set(TxtDat(FcsInd + 1))
                        Else
                            Call DSP_SUB()
                            Focus_Set(TxtKak)
                        End If
                        '
                    Case Else
                        Focus_Set(TxtDat(FcsInd))
                        '
                End Select
            ' Backing up from the confirmation box or a button returns to data field 1. Any other
            ' direction lands on the update button.
            Case "Kak", "Cmd"
                Select Case CSR_CTL
                    Case 1
                        Focus_Set(TxtDat(1))
                        '
                    Case 2
                        Focus_Set(CmdFky(0))
                    Case Else
                        Focus_Set(CmdFky(0))

                End Select
        End Select

        ' The direction is consumed so a later SET_CSR call without a new setting just refocuses.
        CSR_CTL = 0
        '
    End Sub
    ''' <summary>
    ''' Validates the focused field. It returns 0 to allow a forward move and 1 when ChkDatFnc
    ''' reports 1 (bad input) or 2 (over the limit), writing the matching message. The result is
    ''' only judged when CSR_CTL is 2. For other directions it returns 0 and stores nothing.
    ''' </summary>
    Private Function DatSetFnc() As Integer
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* INPUT DATA CHECK
        '//****************************
        '
        Dim rtncod As Integer = 0
        '
        '//* ERROR
        Dim ERRMSG As String = ""
        '
        Dim tempNumber As Integer
        Dim tempString As String
        '
        tempNumber = FcsInd
        tempString = FcsNam
        Dim CHK As Integer = 0
        '
        LblMsg(1).Text = ""

        Select Case FcsNam
            Case "Key"
                'Key
                CHK = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtKey(FcsInd), SetKey, FcsInd)
                If CHK = 0 Then

                    Select Case FcsInd

                        Case 0

                            ' An accepted user ID is turned to upper case in the box. The work
                            ' value is taken from this text by the later TxtSetSub call.
                            TxtKey(FcsInd).Text = TxtKey(FcsInd).Text.ToUpper()

                    End Select

                End If
            Case "Dat"

                '
                CHK = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)
                If CHK = 0 Then
                    Select Case FcsInd
                        Case 1
                            ' The work value still holds the previous input at this point.
                            ' Example: box "1" against a stored "" gives Val 1 vs 0, which differ,
                            ' so DSP_SUB refreshes.
                            If Val(TxtDat(1).Text) <> Val(WrkDat(1)) Then
                                Call DSP_SUB()
                            End If
                    End Select
                End If
        End Select
        If CSR_CTL = 2 Then

            Select Case CHK
                Case 0
                    rtncod = 0
                    ' SW=2 stores what was typed in the work value.
                    Call TxtSetSub(FcsNam, FcsInd, 2)
                Case 1
                    rtncod = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                Case 2
                    rtncod = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
                Case -1
                    rtncod = 1
                    LblMsg(1).Text = ERRMSG
            End Select

        End If
        '
        Select Case FcsNam
            Case "Key"
                ' Sel_Set is applied to the checked field whether or not it passed.
                Call Sel_Set(TxtKey(FcsInd))
            Case "Dat"
                Call Sel_Set(TxtDat(FcsInd))
        End Select
        '
        FcsNam = tempString
        FcsInd = tempNumber
        '
        Return rtncod
        '
    End Function

    ''' <summary>
    ''' Moves one field's value between its text box and its work-array entry, with the conversion
    ''' chosen by the field's Set08 display type.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* DAT SET SUB
        '//****************************
        '
        Dim WrkBuf As Object = "" '//WORK BUFFER
        Dim DspTyp As String = "" '//DISPLAY TYPE
        '
        Select Case FNam
            Case "Key"
                ' If FNam is neither name, DspTyp and WrkBuf stay empty strings and no control or
                ' array is touched.
                DspTyp = SetKey(FInd).Set08
            Case "Dat"
                DspTyp = SetDat(FInd).Set08
        End Select

        ' SW=0/1 formats the work value for display (1 also updates labels). SW=2 stores the
        ' typed text in the work value.
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Key"
                        WrkBuf = WrkKey(FInd)
                    Case "Dat"
                        WrkBuf = WrkDat(FInd)
                End Select
                WrkBuf = PELROTEC.ZALBEFENStart.TxtObj.TxtDspSub(WrkBuf, DspTyp, SW) 'buffer to disp
            Case 2
                Select Case FNam
                    Case "Key"
                        WrkBuf = TxtKey(FInd).Text
                    Case "Dat"
                        WrkBuf = TxtDat(FInd).Text
                End Select
                WrkBuf = PELROTEC.ZALBEFENStart.TxtObj.TxtBufSub(WrkBuf, DspTyp) 'disp to buffer
        End Select
        '
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Key"
                        TxtKey(FInd).Text = CStr(WrkBuf)
                    Case "Dat"
                        TxtDat(FInd).Text = CStr(WrkBuf)
                End Select

            Case 2
                Select Case FNam
                    Case "Key"
                        WrkKey(FInd) = WrkBuf
                    Case "Dat"
                        WrkDat(FInd) = WrkBuf
                End Select
        End Select
        ' Only SW=1 refreshes the descriptive label after display.
        If SW = 1 Then
            Call LblSetSub(FNam, FInd)
        End If

    End Sub

    ''' <summary>
    ''' Only data field 1 has a label. Its work value is read with Val: "1" shows general user, "2"
    ''' shows blank, and "" or "0" both give 0 and show administrator.
    ''' </summary>
    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* LABEL SET
        '//****************************
        '
        Dim wrkNum As Double
        '
        Select Case FNam
            Case "Key"
                Select Case FInd
                    Case 0
                    Case 1
                End Select
            Case "Dat"
                Select Case FInd
                    Case 0
                    Case 1
                        wrkNum = Val(WrkDat(FInd))
                        If wrkNum = 0 Then
                            LblDsp(0).Text = "管理者"
                        ElseIf wrkNum = 1 Then
                            LblDsp(0).Text = "一般利用者"
                        Else
                            LblDsp(0).Text = ""
                        End If
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Entering the update button marks the position as "Cmd" with a forward direction, shows the
    ''' choose-a-function prompt and calls FNC_SET. Entering any other button only resets the
    ''' direction.
    ''' </summary>
    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky11.Enter, CmdFky3.Enter, CmdFky10.Enter, CmdFky4.Enter, CmdFky9.Enter, CmdFky5.Enter, CmdFky8.Enter, CmdFky6.Enter, CmdFky7.Enter
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* FUNCTION BUTTON ENTER
        '//****************************
        '
        Dim TmpInd As Integer
        ' The index comes from the control's name: "CmdFky11" becomes "11", which is 11.
        TmpInd = Val(Replace(sender.name, "CmdFky", ""))
        '
        If TmpInd = 0 Then
            CSR_CTL = 2
        Else
            CSR_CTL = 0
        End If

        '
        '///////////////////////////////////////////////////////////////////////////////////////
        '                               上下左右キー問題なし                                    //
        '///////////////////////////////////////////////////////////////////////////////////////
        '
        If TmpInd = 0 Then
            FcsNam = "Cmd"
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Call FNC_SET()
        End If

    End Sub

    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky11.Leave, CmdFky3.Leave, CmdFky10.Leave, CmdFky4.Leave, CmdFky9.Leave, CmdFky5.Leave, CmdFky8.Leave, CmdFky6.Leave, CmdFky7.Leave

        ' Leaving any button enables paging, which CLR_SUB(0) had disabled.
        TxtPre.Enabled = True
        TxtNxt.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs one function for a button click, a click on its label, or an F key routed here through
    ''' PerformClick. The index comes from the sender's name, with the prefix chosen by its type.
    ''' </summary>
    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblFky11.Click, LblFky10.Click, LblFky9.Click, LblFky8.Click, LblFky7.Click, LblFky6.Click, LblFky5.Click, LblFky4.Click, LblFky3.Click, LblFky2.Click, LblFky1.Click, LblFky0.Click, CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky11.Click, CmdFky3.Click, CmdFky10.Click, CmdFky4.Click, CmdFky9.Click, CmdFky5.Click, CmdFky8.Click, CmdFky6.Click, CmdFky7.Click
        '
        '２００２年１２月１日
        '
        '//****************************
        '//* FUNCTION BUTTON SELECT    
        '//*
        '//*                      ESC -12
        '//* CLEAR  = F9           TAB   9             =                   M01-ALL  ZERO
        '//* INQUURY= F3           SFT C03             =                   INQ ALL  ZERO
        '//* DELETE = F2           SFT F8              =
        '//* UPDATE = F1           CTL ENT             = HLP=SFT F1
        '//* PREPAG = F7           SFT F3              = HLP=SFT F3
        '//* NEXTPG = F8           SFT F4              = HLP=SFT F4
        '//*                       CTL DEL             = M01-FLD = ZERO
        '//*
        '//* EXEC   = F10
        '//* CANCEL = F9           TAB   9             = ( ESC )
        '//* END    = F12          ESC , SFT F12       = ( END =Y )
        '//****************************
        '
        '//* BUTTON INDEX
        '
        Dim FkyInd As Integer

        If TypeOf sender Is Button Then
            FkyInd = Val(Replace(sender.name, "CmdFky", ""))
        Else
            FkyInd = Val(Replace(sender.name, "LblFky", ""))
        End If
        '
        OldNam = FcsNam
        ' Kept so a refused delete can return focus to where the user was.
        OldInd = FcsInd
        '
        '//* BUTTON FUNCTION
        If CmdFky(FkyInd).Text <> "" AndAlso CmdFky(FkyInd).Enabled = True Then
            ' ----- 20061016 -----
            Select Case FkyInd
                ' Unassigned keys are accepted and do nothing.
                Case 2, 4, 5, 9, 10
                    '何もしない
                Case 0
                    ' Update: only when CHK_PUT returns 0 is the whole form cleared and focus sent
                    ' back to the user ID (CSR_CTL 0 makes SET_CSR refocus key 0).
                    If CHK_PUT() = 0 Then

                        Call CLR_SUB(0)

                        FcsNam = "Key"
                        FcsInd = 0
                        '
                        CSR_CTL = 0
                        Call SET_CSR()
                    End If
                Case 1

                    ' Delete is offered only once focus has passed the key into the data or onto
                    ' the buttons. It runs DAT_PUT(1) only after a Yes in the dialog.
                    If FcsNam = "Dat" Or FcsNam = "Cmd" Then
                        '
                        '
                        PELROTEC.ZALBEFENStart.DlgTTL = "実行確認"
                        PELROTEC.ZALBEFENStart.DlgMSG = "デ－タを削除してもよろしいですか？"
                        PELROTEC.ZALBEFENStart.DlgDEF = MsgBoxStyle.YesNo + MsgBoxStyle.Question
                        If MsgBox(PELROTEC.ZALBEFENStart.DlgMSG, PELROTEC.ZALBEFENStart.DlgDEF, PELROTEC.ZALBEFENStart.DlgTTL) = MsgBoxResult.Yes Then
                            '
                            '//* PUT START
                            Call DAT_PUT(1)
                            '//* PUT END
                            '
                            Call CLR_SUB(0)
                            '
                            FcsNam = "Key"
                            FcsInd = 0
                            CSR_CTL = 0
                            Call SET_CSR()
                        Else
                            ' On No, the saved position is restored and refocused without changing
                            ' any data.
                            FcsNam = OldNam
                            FcsInd = OldInd
                            CSR_CTL = 0
                            Call SET_CSR()
                        End If
                    End If

                Case 3

                    Select Case FcsNam
                        Case "Key"
                            Select Case FcsInd
                                Case 0

                                    ' Lookup is only wired for the first key field. The selection
                                    ' dialog is built with MACC and shown modally.
                                    Dim IW As BSCINQ1.BSCINQ1F
                                    ' ----- 20240306 -----
                                    IW = New BSCINQ1.BSCINQ1F(MACC, 0, 0, "", "")
                                    ' ----- 20240306 -----
                                    IW.ShowDialog()
                                    IW.Close()
                                    ' SelCD is read after Close but before Dispose.
                                    Dim InqCD As String = IW.SelCD
                                    IW.Dispose()
                                    ' An empty selection leaves the inner Select and changes
                                    ' nothing.
                                    If InqCD = "" Then Exit Select
                                    WrkKey(0) = InqCD
                                    TxtKey(0).Text = CStr(WrkKey(0))

                                    ' The picked code goes through the normal forward move, so it
                                    ' is validated and loaded by DAT_GET like typed input.
                                    Call CSR_NEXT()
                            End Select

                        Case "Dat"
                            Select Case FcsInd
                                Case 0
                            End Select
                    End Select
                Case 6
                    Dim FndSts As Integer = 0
                    Try
                        Using cn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString())
                            cn.Open()
                            Using cm As SQLiteCommand = cn.CreateCommand()
                                Dim sqlstr As String = ""
                                ' Previous record: the largest key below ZENKEY0 among rows whose
                                ' second listed column is 'START'. Table and column names come
                                ' from the FILTBL/FILITM tables by string building. Only the key
                                ' value is a parameter.
                                sqlstr = sqlstr & "SELECT MAX(" & FILITM(MACC, 0) & ") AS 前頁"
                                sqlstr = sqlstr & "  FROM " & FILTBL(MACC)
                                sqlstr = sqlstr & " WHERE " & FILITM(MACC, 0) & " < @ZENKEY0"
                                sqlstr = sqlstr & "   AND " & FILITM(MACC, 1) & " = 'START'"
                                cm.CommandText = sqlstr
                                ' When ZENKEY0 is Nothing, an empty string is compared instead.
                                cm.Parameters.AddWithValue("@ZENKEY0", If(ZENKEY0, ""))
                                Using cr As SQLiteDataReader = cm.ExecuteReader()
                                    ' An aggregate without GROUP BY returns one row even when
                                    ' nothing matches. So at the first record the DBNull branch
                                    ' shows the no-earlier-data message.
                                    If cr.HasRows Then
                                        cr.Read()
                                        If cr("前頁") Is DBNull.Value Then
                                            PELROTEC.ZALBEFENStart.DlgTTL = "実行確認"
                                            PELROTEC.ZALBEFENStart.DlgMSG = "これより前にデータが存在しません。"
                                            PELROTEC.ZALBEFENStart.DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Information
                                            Call MsgBox(PELROTEC.ZALBEFENStart.DlgMSG, PELROTEC.ZALBEFENStart.DlgDEF, PELROTEC.ZALBEFENStart.DlgTTL)
                                            FndSts = 1
                                        Else
                                            ' The found key replaces the first key field, and the
                                            ' forward move below validates and loads it.
                                            WrkKey(0) = cr("前頁").ToString
                                            TxtKey(0).Text = CStr(WrkKey(0))
                                        End If
                                    Else
                                        PELROTEC.ZALBEFENStart.DlgTTL = "実行確認"
                                        PELROTEC.ZALBEFENStart.DlgMSG = "データが存在しません。"
                                        PELROTEC.ZALBEFENStart.DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Information
                                        Call MsgBox(PELROTEC.ZALBEFENStart.DlgMSG, PELROTEC.ZALBEFENStart.DlgDEF, PELROTEC.ZALBEFENStart.DlgTTL)
                                        FndSts = 1
                                    End If
                                End Using
                                '
                            End Using

                        End Using
                        '
                    Catch ex As Exception
                        ' Any database error is shown with its full text, and FndSts blocks the
                        ' navigation that follows.
                        Call MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, Me.Text)
                        FndSts = 1

                    End Try
                    If FndSts = 0 Then
                        Call Focus_Set(TxtKey(0))
                        Call CSR_NEXT()
                    End If
                Case 7
                    Dim FndSts As Integer = 0
                    Try
                        Using cn As New SQLiteConnection(PELROTEC.ZALBEFENStart.GetConnectionString())
                            cn.Open()
                            '
                            Using cm As SQLiteCommand = cn.CreateCommand()
                                Dim sqlstr As String = ""
                                ' Next record: the smallest 'START' key above ZENKEY0. The key
                                ' condition is only added when ZENKEY0 is set, so with no current
                                ' key this returns the first key in the table.
                                sqlstr = sqlstr & "SELECT MIN(" & FILITM(MACC, 0) & ") AS 次頁"
                                sqlstr = sqlstr & "  FROM " & FILTBL(MACC)
                                sqlstr = sqlstr & "   WHERE " & FILITM(MACC, 1) & " = 'START'"
                                If ZENKEY0 Is Nothing = False Then
                                    sqlstr = sqlstr & " AND " & FILITM(MACC, 0) & " > @ZENKEY0"
                                    cm.Parameters.AddWithValue("@ZENKEY0", ZENKEY0)
                                End If
                                cm.CommandText = sqlstr

                                Using cr As SQLiteDataReader = cm.ExecuteReader()
                                    If cr.HasRows Then
                                        cr.Read()
                                        If cr("次頁") Is DBNull.Value Then

                                            PELROTEC.ZALBEFENStart.DlgTTL = "実行確認"
                                            PELROTEC.ZALBEFENStart.DlgMSG = "これより後にデータが存在しません。"
                                            PELROTEC.ZALBEFENStart.DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Information
                                            Call MsgBox(PELROTEC.ZALBEFENStart.DlgMSG, PELROTEC.ZALBEFENStart.DlgDEF, PELROTEC.ZALBEFENStart.DlgTTL)
                                            FndSts = 1
                                        Else
                                            ' As with the previous-record branch, the key is only
                                            ' placed in the box here. CSR_NEXT then validates and
                                            ' loads it.
                                            WrkKey(0) = cr("次頁").ToString
                                            TxtKey(0).Text = CStr(WrkKey(0))
                                        End If


                                    Else

                                        PELROTEC.ZALBEFENStart.DlgTTL = "実行確認"
                                        PELROTEC.ZALBEFENStart.DlgMSG = "データが存在しません。"
                                        PELROTEC.ZALBEFENStart.DlgDEF = MsgBoxStyle.OkOnly + MsgBoxStyle.Information
                                        Call MsgBox(PELROTEC.ZALBEFENStart.DlgMSG, PELROTEC.ZALBEFENStart.DlgDEF, PELROTEC.ZALBEFENStart.DlgTTL)
                                        FndSts = 1

                                    End If
                                End Using
                                '
                            End Using
                        End Using
                        '
                    Catch ex As Exception
                        Call MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, Me.Text)
                        FndSts = 1

                    End Try
                    If FndSts = 0 Then
                        Call Focus_Set(TxtKey(0))
                        Call CSR_NEXT()
                    End If

                Case 8

                    ' Cancel keeps the typed key, clears the data and returns focus to the user
                    ' ID.
                    Call CLR_SUB(1)
                    Call Focus_Set(TxtKey(0))

                ' The end function is also what Esc triggers.
                Case 11
                    '
                    '//* END START
                    '
                    Call End_Sub()
                    '
                    '//* END END
            End Select
        End If
        '
    End Sub
End Class
