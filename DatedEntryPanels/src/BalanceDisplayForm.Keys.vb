' Handles keyboard entry for a form with three groups (A, B, C) of text boxes, each group five
' visible rows by three columns. Each group is backed by work buffers and scrolled by VSBar1 to
' VSBar3. Form_KeyPress filters typed characters by byte length and per-column settings.
' Form_KeyDown turns arrows, Tab and Enter into CSR_BACK or CSR_NEXT, and turns F1 to F12 and
' Escape into clicks on CmdFky buttons. CSR_NEXT runs DatSetFnc first and only moves when it
' returns 0. SET_CSR picks the target from the shared _focusName, _focusIndex and _cursorControl,
' then resets _cursorControl to 0.
Option Strict Off
Option Explicit On

Partial Public Class BalanceDisplayForm
    Inherits System.Windows.Forms.Form
#Region "Declarations"

#End Region
    '
    '----------------------------------
    '   Clear work buffers and inputs
    '   SW <= 0 also resets the header display
    '----------------------------------
    '
    Private Sub CLR_SUB(ByVal SW As Integer)
        ' SW is only tested for SW <= 0; any positive value clears buffers and inputs but keeps
        ' the header labels, TxtPre, NextTextBox, ConfirmTextBox and ProcessKind as they were.
        Dim IX As Integer
        ' The loop runs 0 To MaxRows inclusive, so every buffer needs MaxRows + 1 elements. Column
        ' 1 of each group is set to KAGEN while columns 0 and 2 are set to 0.
        For IX = 0 To MaxRows
            WorkBufferTa0(IX) = 0
            WorkBufferTa1(IX) = KAGEN
            WorkBufferTa2(IX) = 0
            WorkBufferTb0(IX) = 0
            WorkBufferTb1(IX) = KAGEN
            WorkBufferTb2(IX) = 0
            WorkBufferTc0(IX) = 0
            WorkBufferTc1(IX) = KAGEN
            WorkBufferTc2(IX) = 0
        Next
        ' Rows 0 to 4 are the five visible rows of group A; every text box is left empty and
        ' disabled, so entry cannot start until other code enables them.
        For IX = 0 To 4
            TxtTa0(IX).Text = "" : TxtTa0(IX).Enabled = False
            TxtTa1(IX).Text = "" : TxtTa1(IX).Enabled = False
            TxtTa2(IX).Text = "" : TxtTa2(IX).Enabled = False
            LblDtA(IX).Text = "0"
        Next
        For IX = 0 To 4
            TxtTb0(IX).Text = "" : TxtTb0(IX).Enabled = False
            TxtTb1(IX).Text = "" : TxtTb1(IX).Enabled = False
            TxtTb2(IX).Text = "" : TxtTb2(IX).Enabled = False
            LblDtB(IX).Text = "0"
        Next
        For IX = 0 To 4
            TxtTc0(IX).Text = "" : TxtTc0(IX).Enabled = False
            TxtTc1(IX).Text = "" : TxtTc1(IX).Enabled = False
            TxtTc2(IX).Text = "" : TxtTc2(IX).Enabled = False
            LblDtC(IX).Text = "0"
        Next
        LblDpA(0).Text = "" : LblDpA(1).Text = ""
        ' With the scroll bars at 0, a visible row index equals its buffer index, which SET_CSR
        ' relies on when it adds the scroll value to _focusIndex.
        VSBar1.Value = 0 : VSBar2.Value = 0 : VSBar3.Value = 0
        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        If SW <= 0 Then
            For IX = 0 To 2
                LblDsp(IX).Text = ""
            Next

            ' The first header joins the two keys with a hyphen, e.g. JikenKey0 "12" and JikenKey1
            ' "3" give "12-3".
            LblDsp(0).Text = JikenKey0 & "-" & JikenKey1
            LblDsp(1).Text = RyoukinControl1.IraiName

            LblDsp(2).Text = RyoukinControl1.TiikiName

            TxtPre.Enabled = False : NextTextBox.Enabled = False : ConfirmTextBox.Enabled = False
            ProcessKind = 0
        End If
    End Sub
    '
    '----------------------------------
    '   Key input
    '----------------------------------
    '
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim SetDat1 As Integer
        Dim SetDat6 As Integer
        Dim strChar As String
        Dim MaxLen As Integer


        ' Any runtime error inside this handler is skipped and execution continues with the next
        ' statement.
        On Error Resume Next

        ' With no field name recorded, the key is passed through untouched.
        If _focusName = "" Then Exit Sub

        If TypeOf ActiveControl Is TextBox Then
            ' Enter and Tab are swallowed so they insert nothing; the cursor moves on them in
            ' Form_KeyDown. Backspace leaves the handler with no length or character check, so
            ' deletion is always allowed.
            If e.KeyChar = Chr(13) Then
                e.Handled = True                    'Enter
            ElseIf e.KeyChar = Chr(9) Then
                e.Handled = True                    'Tab
            ElseIf e.KeyChar = Chr(8) Then
                'BackSpace:8
                Exit Sub
            Else
                ' MaxLength is compared with the byte count of the text under Encoding.Default,
                ' less the selected length. For example, with MaxLength 4 and text "abcd" and
                ' nothing selected, 4 - 0 < 4 fails and the key beeps. With two characters
                ' selected, 4 - 2 = 2 passes, since typing replaces the selection.
                MaxLen = DirectCast(ActiveControl, TextBox).MaxLength

                '********************************
                '** Compare the byte count, less the selection, with MaxLength
                '********************************
                If (System.Text.Encoding.Default.GetByteCount(DirectCast(ActiveControl, TextBox).Text) - DirectCast(ActiveControl, TextBox).SelectionLength) < MaxLen Then
                    strChar = e.KeyChar

                    ' Set01 and Set06 come from the settings entry of the column digit only (0, 1
                    ' or 2); the row index plays no part. For a name not listed here, both stay 0
                    ' and are still passed on.
                    Select Case _focusName
                        Case "Ta0"
                            SetDat1 = SetTa(0).Set01
                            SetDat6 = SetTa(0).Set06
                        Case "Ta1"
                            SetDat1 = SetTa(1).Set01
                            SetDat6 = SetTa(1).Set06
                        Case "Ta2"
                            SetDat1 = SetTa(2).Set01
                            SetDat6 = SetTa(2).Set06
                        Case "Tb0"
                            SetDat1 = SetTb(0).Set01
                            SetDat6 = SetTb(0).Set06
                        Case "Tb1"
                            SetDat1 = SetTb(1).Set01
                            SetDat6 = SetTb(1).Set06
                        Case "Tb2"
                            SetDat1 = SetTb(2).Set01
                            SetDat6 = SetTb(2).Set06
                        Case "Tc0"
                            SetDat1 = SetTc(0).Set01
                            SetDat6 = SetTc(0).Set06
                        Case "Tc1"
                            SetDat1 = SetTc(1).Set01
                            SetDat6 = SetTc(1).Set06
                        Case "Tc2"
                            SetDat1 = SetTc(2).Set01
                            SetDat6 = SetTc(2).Set06
                        ' The "Kak" field accepts no typed characters at all.
                        Case "Kak"
                            e.Handled = True
                            Exit Sub
                    End Select
                    ' ChkKpsSub receives the event arguments, so whether the character is accepted
                    ' is decided there.
                    PELROTEC.ZALBEFENStart.TxtObj.ChkKpsSub(ActiveControl, SetDat1, SetDat6, strChar, e)
                Else
                    Beep()
                    e.Handled = True
                End If
            End If
        Else
            ' Any key typed while the active control is not a text box is discarded.
            e.Handled = True
        End If
    End Sub
    '
    '----------------------------------
    '   Key down
    '----------------------------------
    '

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Any key down clears the second message line, so a check message from DatSetFnc lasts
        ' only until the next key.
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""

        ' In a combo box, Up and Down are left to the combo box itself; only Tab and Enter move
        ' the cursor.
        If TypeOf ActiveControl Is ComboBox Then
            ' And binds tighter than Or here, so the test reads (Tab And Shift) Or (Enter And
            ' Shift).
            If e.KeyCode = Keys.Tab And e.Shift Or e.KeyCode = Keys.Enter And e.Shift Then
                CSR_BACK()
            End If
            If e.KeyCode = Keys.Tab And Not e.Shift Or e.KeyCode = Keys.Enter And Not e.Shift Then
                CSR_NEXT()
            End If
        Else
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Tab And e.Shift Or e.KeyCode = Keys.Enter And e.Shift Then
                CSR_BACK()
            End If
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Tab And Not e.Shift Or e.KeyCode = Keys.Enter And Not e.Shift Then
                CSR_NEXT()
            End If
        End If

        ' F1 to F12 map to CmdFky(0) to CmdFky(11); F5, for example, gives index 4. A disabled
        ' button ignores its key.
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            If CmdFky(e.KeyCode - Keys.F1).Enabled = True Then
                CmdFky(e.KeyCode - Keys.F1).PerformClick()
            End If
        End If

        ' Escape clicks CmdFky(MaxFunctionKeys) without checking Enabled, unlike the function keys
        ' above.
        If e.KeyCode = Keys.Escape Then CmdFky(MaxFunctionKeys).PerformClick()
    End Sub

    '
    '----------------------------------
    '   Cursor back
    '----------------------------------
    '
    Private Sub CSR_BACK()
        ' Value 1 means backward; moving back runs no data check.
        _cursorControl = 1
        SET_CSR()
    End Sub
    '
    '----------------------------------
    '   Cursor next
    '----------------------------------
    '
    Private Sub CSR_NEXT()
        _cursorControl = 2
        ' A failed check leaves focus where it is, with the message already shown in LblMsg(1).
        If DatSetFnc() = 0 Then
            SET_CSR()
        End If
    End Sub
    '
    '----------------------------------
    '   Move cursor
    '----------------------------------
    '
    Private Sub SET_CSR()
        Dim CTLNo As Integer

        ' The field being left is taken out of the tab order before focus moves.
        ActiveControl.TabStop = False

        Select Case _focusName
            ' For "Key" nothing moves, but _cursorControl is still reset at the end.
            Case "Key"
            Case "Ta0"
                Select Case _cursorControl
                    Case 1
                        ' Group numbers passed to MoveFocus are 0, 1 and 2 for A, B and C. Moving
                        ' back from column 0 hands off with 3, and moving forward from columns 1
                        ' and 2 hands off with 4.
                        MoveFocus(0, 3)
                    Case 2
                        ' The buffer row is the visible row plus the scroll offset; with
                        ' _focusIndex 2 and VSBar1 at 3 it reads WorkBufferTa0(5). A zero there
                        ' ends group A and jumps to the first row of group B; otherwise entry
                        ' continues in column 1 of the same row.
                        If Val(WorkBufferTa0(_focusIndex + VSBar1.Value)) = 0 Then
                            PELROTEC.BSCSHR.Focus_Set(TxtTb0(0))
                        Else
                            PELROTEC.BSCSHR.Focus_Set(TxtTa1(_focusIndex))
                        End If
                    Case 3, 4
                        MoveFocus(0, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTa0(_focusIndex))
                End Select
            Case "Ta1"
                Select Case _cursorControl
                    Case 1
                        PELROTEC.BSCSHR.Focus_Set(TxtTa0(_focusIndex))
                    Case 2
                        MoveFocus(0, 4)
                    Case 3, 4
                        MoveFocus(0, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTa1(_focusIndex))
                End Select
            Case "Ta2"
                Select Case _cursorControl
                    Case 1
                        PELROTEC.BSCSHR.Focus_Set(TxtTa1(_focusIndex))
                    Case 2
                        MoveFocus(0, 4)
                    Case 3, 4
                        MoveFocus(0, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTa2(_focusIndex))
                End Select
            Case "Tb0"
                Select Case _cursorControl
                    Case 1
                        MoveFocus(1, 3)
                    Case 2
                        ' Same rule as for group A: an empty column-0 row in group B passes focus
                        ' to group C.
                        If Val(WorkBufferTb0(_focusIndex + VSBar2.Value)) = 0 Then
                            PELROTEC.BSCSHR.Focus_Set(TxtTc0(0))
                        Else
                            PELROTEC.BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                        End If
                    Case 3, 4
                        MoveFocus(1, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTb0(_focusIndex))
                End Select
            Case "Tb1"
                Select Case _cursorControl
                    Case 1
                        PELROTEC.BSCSHR.Focus_Set(TxtTb0(_focusIndex))
                    Case 2
                        MoveFocus(1, 4)
                    Case 3, 4
                        MoveFocus(1, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                End Select
            Case "Tb2"
                Select Case _cursorControl
                    Case 1
                        PELROTEC.BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                    Case 2
                        MoveFocus(1, 4)
                    Case 3, 4
                        MoveFocus(1, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTb2(_focusIndex))
                End Select
            Case "Tc0"
                Select Case _cursorControl
                    Case 1
                        MoveFocus(2, 3)
                    Case 2
                        ' An empty column-0 row in group C ends the grid and sends focus to
                        ' ConfirmTextBox.
                        If Val(WorkBufferTc0(_focusIndex + VSBar3.Value)) = 0 Then
                            PELROTEC.BSCSHR.Focus_Set(ConfirmTextBox)
                        Else
                            PELROTEC.BSCSHR.Focus_Set(TxtTc1(_focusIndex))
                        End If
                    Case 3, 4
                        MoveFocus(2, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTc0(_focusIndex))
                End Select
            Case "Tc1"
                Select Case _cursorControl
                    Case 1
                        PELROTEC.BSCSHR.Focus_Set(TxtTc0(_focusIndex))
                    Case 2
                        MoveFocus(2, 4)
                    Case 3, 4
                        MoveFocus(2, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTc1(_focusIndex))
                End Select
            Case "Tc2"
                Select Case _cursorControl
                    Case 1
                        PELROTEC.BSCSHR.Focus_Set(TxtTc1(_focusIndex))
                    Case 2
                        MoveFocus(2, 4)
                    Case 3, 4
                        MoveFocus(2, _cursorControl)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtTc2(_focusIndex))
                End Select
            Case "Kak", "Cmd"
                Select Case _cursorControl
                    Case 1
                        ' Scans visible rows 4 down to 1 for the last one whose group C column 0
                        ' is non-zero, then focuses its column 1. With VSBar3 at 0 and rows 0 to 2
                        ' filled, focus lands on TxtTc1(2); with none filled it falls to row 0.
                        For CTLNo = 4 To 1 Step -1
                            If WorkBufferTc0(CTLNo + VSBar3.Value) <> 0 Then
                                PELROTEC.BSCSHR.Focus_Set(TxtTc1(CTLNo))
                                Exit Sub
                            End If
                        Next CTLNo
                        PELROTEC.BSCSHR.Focus_Set(TxtTc1(0))
                    Case 2
                        ' Forward from "Kak" goes to CmdFky(7), the button F8 clicks; forward from
                        ' a command button goes to CmdFky(0).
                        If _focusName = "Kak" Then
                            PELROTEC.BSCSHR.Focus_Set(CmdFky(7))
                        Else
                            PELROTEC.BSCSHR.Focus_Set(CmdFky(0))
                        End If
                    Case Else
                        ' Any other direction value refocuses the command button at _focusIndex.
                        PELROTEC.BSCSHR.Focus_Set(CmdFky(_focusIndex))
                End Select
        End Select
        ' Cleared so that a later check sees no pending direction.
        _cursorControl = 0
    End Sub
    '
    '----------------------------------
    '   Data set / check  returns 0: OK; 1: error
    '----------------------------------
    '
    Private Function DatSetFnc() As Integer
        Dim swRESULT As Integer                                     '0: OK, 1: error
        Dim strMsg As String
        Dim WrkFcsInd As Integer
        Dim WrkFcsNam As String
        Dim CHK_RESULT As Integer

        swRESULT = 0
        strMsg = ""
        ' The focus name and index are saved here and written back at the end, so the caller sees
        ' the values from entry even if the routines called below change them.
        WrkFcsInd = _focusIndex
        WrkFcsNam = _focusName
        CHK_RESULT = 0

        LblMsg(1).Text = ""
        Select Case _focusName
            Case "Ta0"
                ' Each data field is checked against its group's settings array and column index.
                ' Names without a case here, such as "Kak", leave CHK_RESULT at 0.
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTa0(_focusIndex), SetTa, 0)
            Case "Ta1"
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTa1(_focusIndex), SetTa, 1)
            Case "Ta2"
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTa2(_focusIndex), SetTa, 2)
            Case "Tb0"
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb0(_focusIndex), SetTb, 0)
            Case "Tb1"
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb1(_focusIndex), SetTb, 1)
            Case "Tb2"
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb2(_focusIndex), SetTb, 2)
            Case "Tc0"
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTc0(_focusIndex), SetTc, 0)
            Case "Tc1"
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTc1(_focusIndex), SetTc, 1)
            Case "Tc2"
                CHK_RESULT = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTc2(_focusIndex), SetTc, 2)
        End Select

        ' The result only counts on a forward move, which CSR_NEXT always sets. In any other
        ' direction the function returns 0, and a CHK_RESULT outside 0, 1, 2 and -1 also returns
        ' 0.
        If _cursorControl = 2 Then
            Select Case CHK_RESULT
                Case 0
                    swRESULT = 0
                    ' Only on a passed check is TxtSetSub called, with the field name, row and the
                    ' value 2.
                    TxtSetSub(_focusName, _focusIndex, 2)
                Case 1
                    swRESULT = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                Case 2
                    swRESULT = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
                Case -1
                    swRESULT = 1
                    LblMsg(1).Text = strMsg
            End Select
        End If

        ' The current field's text is passed to Sel_Set whether or not the check passed, so after
        ' a failure the user stays in the same box.
        Select Case _focusName
            Case "Ta0"
                PELROTEC.BSCSHR.Sel_Set(TxtTa0(_focusIndex))
            Case "Ta1"
                PELROTEC.BSCSHR.Sel_Set(TxtTa1(_focusIndex))
            Case "Ta2"
                PELROTEC.BSCSHR.Sel_Set(TxtTa2(_focusIndex))
            Case "Tb0"
                PELROTEC.BSCSHR.Sel_Set(TxtTb0(_focusIndex))
            Case "Tb1"
                PELROTEC.BSCSHR.Sel_Set(TxtTb1(_focusIndex))
            Case "Tb2"
                PELROTEC.BSCSHR.Sel_Set(TxtTb2(_focusIndex))
            Case "Tc0"
                PELROTEC.BSCSHR.Sel_Set(TxtTc0(_focusIndex))
            Case "Tc1"
                PELROTEC.BSCSHR.Sel_Set(TxtTc1(_focusIndex))
            Case "Tc2"
                PELROTEC.BSCSHR.Sel_Set(TxtTc2(_focusIndex))
        End Select
        _focusName = WrkFcsNam : _focusIndex = WrkFcsInd

        '
        DatSetFnc = swRESULT
    End Function
End Class
