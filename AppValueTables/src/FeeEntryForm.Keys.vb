' Clears and navigates a form made of four scrollable sets of text box rows, tables A to D with
' three columns each. CLR_SUB resets the work arrays and the rows on screen; on a full clear it
' also refills the header labels and marks processing as new. KeyPress filters characters typed
' into text boxes against a byte length limit and a per-column check. KeyDown turns arrows, Tab
' and Enter into CSR_BACK or CSR_NEXT, and function keys into button clicks. Both navigation
' routines set _cursorControl before calling SET_CSR, which reads _focusName and _focusIndex to
' pick the next control and then puts _cursorControl back to 0.
Option Strict Off
Option Explicit On
Partial Public Class FeeEntryForm
    Inherits System.Windows.Forms.Form

    '-----<<<Wrk AREA>>>-----

    'LAST CSR CONTROL
    '        0 : NOT USE OR ERASE
    '        1 : ENT BACK             2 : ENT NEXT
    '        3 : ENT AUTO BACK        4 : ENT AUTO NEXT

    Private Sub CLR_SUB(ByVal SW As Integer)

        Dim i As Integer
        ' The work arrays are cleared over 0 to MaxLines, while the text box loops below use
        ' MAXTBL, or MAXTBL2 for table D, so data rows and visible rows are bounded separately.
        For i = 0 To MaxLines
            ' The middle column is reset to KAGEN rather than 0, and the first and third go back
            ' to 0; a 0 in the first column is what SET_CSR treats as an empty row.
            WorkTa0(i) = 0 : WorkTa1(i) = KAGEN : WorkTa2(i) = 0        'FILL 0 FOR NOT USED AREA
            WorkTb0(i) = 0 : WorkTb1(i) = KAGEN : WorkTb2(i) = 0        'FILL 0 FOR NOT USED AREA
            WorkTc0(i) = 0 : WorkTc1(i) = KAGEN : WorkTc2(i) = 0        'FILL 0 FOR NOT USED AREA
            WorkTd0(i) = 0 : WorkTd1(i) = KAGEN : WorkTd2(i) = 0        'FILL 0 FOR NOT USED AREA
        Next i

        ' Each visible row is blanked and disabled and its count label set to "0", so no row
        ' accepts typing until something enables it again.
        For i = 0 To MAXTBL
            TxtTa0(i).Text = "" : TxtTa0(i).Enabled = False    'CLR TA AREA
            TxtTa1(i).Text = "" : TxtTa1(i).Enabled = False    'CLR TA AREA
            TxtTa2(i).Text = "" : TxtTa2(i).Enabled = False    'CLR TA AREA
            FindLabelDtA(i).Text = "0"                                        'CLR DATNUM AREA
        Next i

        For i = 0 To MAXTBL
            TxtTb0(i).Text = "" : TxtTb0(i).Enabled = False    'CLR TB AREA
            TxtTb1(i).Text = "" : TxtTb1(i).Enabled = False    'CLR TB AREA
            TxtTb2(i).Text = "" : TxtTb2(i).Enabled = False    'CLR TB AREA
            FindLabelDtB(i).Text = "0"                                        'CLR DATNUM AREA
        Next i

        For i = 0 To MAXTBL
            TxtTc0(i).Text = "" : TxtTc0(i).Enabled = False    'CLR TC AREA
            TxtTc1(i).Text = "" : TxtTc1(i).Enabled = False    'CLR TC AREA
            TxtTc2(i).Text = "" : TxtTc2(i).Enabled = False    'CLR TC AREA
            FindLabelDtC(i).Text = "0"                                        'CLR DATNUM AREA
        Next i

        ' Table D uses MAXTBL2 for its visible rows instead of MAXTBL.
        For i = 0 To MAXTBL2
            TxtTd0(i).Text = "" : TxtTd0(i).Enabled = False    'CLR TD AREA
            TxtTd1(i).Text = "" : TxtTd1(i).Enabled = False    'CLR TD AREA
            TxtTd2(i).Text = "" : TxtTd2(i).Enabled = False    'CLR TD AREA
            FindLabelDtD(i).Text = "0"                                        'CLR DATNUM AREA
        Next i

        FindLabelDpA(0).Text = ""                                         'CLR 'DP-MARK' AREA
        FindLabelDpA(1).Text = ""                                         'CLR 'DP-MARK' AREA

        ' Scroll positions go back to 0, so visible row i again maps to work index i; SET_CSR adds
        ' this offset when it reads the first column of tables A to C.
        VSBar1.Value = 0                                              'CLR SCROLL DATA CUR.POSI.
        VSBar2.Value = 0                                              'CLR SCROLL DATA CUR.POSI.
        VSBar3.Value = 0                                              'CLR SCROLL DATA CUR.POSI.

        LblMsg(0).Text = ""                                         'CLEAR MSG-AREA#0
        LblMsg(1).Text = ""                                         'CLEAR MSG-AREA#1

        ' Any SW of 0 or below performs the full clear; a positive SW keeps the header labels, the
        ' three entry boxes and SyrKbn as they were.
        If SW <= 0 Then
            '   SW = 0 1<= SW             ' ALL-CLR / CONT
            For i = 0 To 2                                          ' 0 & 1 <- TITLE
                FindLabelDsp(i).Text = ""                                 '   SW = 1              CONT
            Next i                                                  ' 2  -  NAME-AREA
            ' The header labels are filled from JikenKey0, JikenKey1 and RyoukinControl1 so they
            ' show something even before data is loaded; for example, keys "A" and "12" display as
            ' "A-12".
            FindLabelDsp(0).Text = JikenKey0 & "-" & JikenKey1    'PRE-DISPLAY IN CASE OF DBF NONE
            FindLabelDsp(1).Text = RyoukinControl1.IraiName 'PRE-DISPLAY IN CASE OF DBF NONE
            FindLabelDsp(2).Text = RyoukinControl1.TiikiName 'PRE-DISPLAY IN CASE OF DBF NONE

            TxtPre.Enabled = False : NextTextBox.Enabled = False : ConfirmTextBox.Enabled = False

            ' 0 means new, as the SyrKbn field comment states.
            SyrKbn = 0                                                    'SYORI_KUBN = NEW
        End If
    End Sub

    Private Sub Form_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Any runtime error in this handler is skipped and execution continues with the next
        ' statement, so a failed cast or lookup does not stop key handling.
        On Error Resume Next

        'IT'S LIKE AFTER LOADED !
        If _focusName = "" Then Exit Sub

        ' Keys typed while anything other than a text box is active are swallowed by the Else
        ' branch at the end.
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Enter and Tab are marked handled so they insert nothing; the cursor movement for
            ' them happens in Form_KeyDown.
            If e.KeyChar = vbCr Then
                e.Handled = True
            ElseIf e.KeyChar = vbTab Then
                e.Handled = True
            ElseIf e.KeyChar = vbBack Then
                ' Backspace passes through untouched, so deleting still works at the length limit.
                Exit Sub
            Else
                Dim MojSu As Integer
                Dim Moji As String
                MojSu = CType(Me.ActiveControl, TextBox).MaxLength
                ' The text's byte count in the system default encoding, minus the selected length
                ' that typing would replace, is compared with MaxLength. With MaxLength 4, text
                ' "1234" and nothing selected, 4 - 0 >= 4 rejects the key with a beep; with two
                ' characters selected, 4 - 2 = 2 lets it go on to the column check.
                If System.Text.Encoding.Default.GetByteCount(CType(Me.ActiveControl, TextBox).Text) - CType(Me.ActiveControl, TextBox).SelectionLength >= MojSu Then
                    Beep()
                    e.Handled = True
                Else
                    Moji = e.KeyChar
                    Dim KpsPos As Integer
                    Dim KpsSu As Integer
                    ' The focused column takes its Set01 and Set06 values from SetTa to SetTd,
                    ' indexed by column 0 to 2, and they reach ChkKpsSub as KpsPos and KpsSu.
                    Select Case _focusName
                        Case "Ta0"
                            KpsPos = SetTa(0).Set01 : KpsSu = SetTa(0).Set06
                        Case "Ta1"
                            KpsPos = SetTa(1).Set01 : KpsSu = SetTa(1).Set06
                        Case "Ta2"
                            KpsPos = SetTa(2).Set01 : KpsSu = SetTa(2).Set06
                        Case "Tb0"
                            KpsPos = SetTb(0).Set01 : KpsSu = SetTb(0).Set06
                        Case "Tb1"
                            KpsPos = SetTb(1).Set01 : KpsSu = SetTb(1).Set06
                        Case "Tb2"
                            KpsPos = SetTb(2).Set01 : KpsSu = SetTb(2).Set06
                        Case "Tc0"
                            KpsPos = SetTc(0).Set01 : KpsSu = SetTc(0).Set06
                        Case "Tc1"
                            KpsPos = SetTc(1).Set01 : KpsSu = SetTc(1).Set06
                        Case "Tc2"
                            KpsPos = SetTc(2).Set01 : KpsSu = SetTc(2).Set06
                        Case "Td0"
                            KpsPos = SetTd(0).Set01 : KpsSu = SetTd(0).Set06
                        Case "Td1"
                            KpsPos = SetTd(1).Set01 : KpsSu = SetTd(1).Set06
                        Case "Td2"
                            KpsPos = SetTd(2).Set01 : KpsSu = SetTd(2).Set06
                        ' For Kak the key is marked handled, and KpsPos and KpsSu keep their
                        ' default 0, so the call below still runs with both at 0. Any focus name
                        ' not listed exits without the call.
                        Case "Kak"
                            e.Handled = True
                        Case Else
                            Exit Sub
                    End Select
                    PELROTEC.ZALBEFENStart.TxtObj.ChkKpsSub(CType(Me.ActiveControl, TextBox), KpsPos, KpsSu, Moji, e)
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub Form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Any key press clears the second message line, so a message there lasts only until the
        ' next key.
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""
        ' For a combo box only Tab and Enter move the cursor; Up and Down are not acted on here.
        If TypeOf Me.ActiveControl Is ComboBox Then
            If (e.KeyCode = System.Windows.Forms.Keys.Tab And e.Shift) Or (e.KeyCode = System.Windows.Forms.Keys.Enter And e.Shift) Then
                CSR_BACK()
            End If
            ' With Option Strict Off, e.Shift = 0 compares the Boolean as a number and is true
            ' when Shift is not held, so plain Tab or Enter goes forward and the Shift versions go
            ' back.
            If (e.KeyCode = System.Windows.Forms.Keys.Tab And e.Shift = 0) Or (e.KeyCode = System.Windows.Forms.Keys.Enter And e.Shift = 0) Then
                CSR_NEXT()
            End If
        Else
            ' For any other control, Up joins Shift+Tab and Shift+Enter as back, and Down joins
            ' Tab and Enter as next.
            If e.KeyCode = System.Windows.Forms.Keys.Up Or (e.KeyCode = System.Windows.Forms.Keys.Tab And e.Shift) Or (e.KeyCode = System.Windows.Forms.Keys.Enter And e.Shift) Then
                CSR_BACK()
            End If
            If e.KeyCode = System.Windows.Forms.Keys.Down Or (e.KeyCode = System.Windows.Forms.Keys.Tab And e.Shift = 0) Or (e.KeyCode = System.Windows.Forms.Keys.Enter And e.Shift = 0) Then
                CSR_NEXT()
            End If
        End If

        ' F1 to F12 map to function buttons 0 to 11. A disabled button ignores its key.
        If e.KeyCode >= System.Windows.Forms.Keys.F1 And e.KeyCode <= System.Windows.Forms.Keys.F12 Then
            ' For example, F3 minus F1 gives 2, so F3 clicks function button 2.
            If FindFunctionButton(e.KeyCode - System.Windows.Forms.Keys.F1).Enabled = True Then FindFunctionButton(e.KeyCode - System.Windows.Forms.Keys.F1).PerformClick()
        End If

        ' Escape is routed to the button at FunctionKeyLastIndex without the Enabled test applied
        ' to the F keys.
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            FindFunctionButton(FunctionKeyLastIndex).PerformClick()
        End If

    End Sub


    ''' <summary>
    ''' Moving back runs no validation: it records direction 1 and moves at once.
    ''' </summary>
    Private Sub CSR_BACK()
        _cursorControl = 1
        SET_CSR()
    End Sub

    Private Sub CSR_NEXT()
        _cursorControl = 2
        ' Moving forward first runs DatSetFnc, and only a result of 0 moves the cursor. Any other
        ' result leaves focus where it is and _cursorControl at 2, because only SET_CSR resets it.
        If DatSetFnc() = 0 Then SET_CSR()
    End Sub

    ''' <summary>
    ''' The direction in _cursorControl means 1 back and 2 next; 3 and 4 are passed straight to
    ''' MoveFocusByKey, and any other value refocuses the same control. Tables A to D are numbered 0
    ''' to 3 in MoveFocusByKey calls.
    ''' </summary>
    Private Sub SET_CSR()
        Dim i As Integer
        ' Turns off TabStop on the control being left before focus moves.
        Me.ActiveControl.TabStop = False
        Select Case _focusName
            ' Key moves nowhere here; only the reset at the end runs.
            Case "Key"
            Case "Ta0"
                ' From a first column, moving back goes through MoveFocusByKey with 3 for the same
                ' table.
                Select Case _cursorControl
                    Case 1
                        Call MoveFocusByKey(0, 3)
                    Case 2
                        ' The data row is the visible index plus the scroll offset; for example,
                        ' _focusIndex 2 with VSBar1 at 5 checks WorkTa0(7). A 0 there marks an
                        ' empty row, so next jumps to the first row of table B instead of the
                        ' second column.
                        If Val(WorkTa0(_focusIndex + VSBar1.Value)) = 0 Then
                            BSCSHR.Focus_Set(TxtTb0(0))
                        Else
                            BSCSHR.Focus_Set(TxtTa1(_focusIndex))
                        End If
                    Case 3, 4
                        Call MoveFocusByKey(0, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTa0(_focusIndex))
                End Select
            Case "Ta1"
                Select Case _cursorControl
                    ' Middle and last columns step back to the previous column of the same visible
                    ' row, and next goes through MoveFocusByKey with 4.
                    Case 1
                        BSCSHR.Focus_Set(TxtTa0(_focusIndex))
                    Case 2
                        Call MoveFocusByKey(0, 4)
                    Case 3, 4
                        Call MoveFocusByKey(0, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTa1(_focusIndex))
                End Select
            Case "Ta2"
                Select Case _cursorControl
                    Case 1
                        BSCSHR.Focus_Set(TxtTa1(_focusIndex))
                    Case 2
                        Call MoveFocusByKey(0, 4)
                    Case 3, 4
                        Call MoveFocusByKey(0, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTa2(_focusIndex))
                End Select
            Case "Tb0"
                Select Case _cursorControl
                    Case 1
                        Call MoveFocusByKey(1, 3)
                    Case 2
                        ' Table B's empty-row test uses VSBar2 and leads to table C; table C's
                        ' uses VSBar3 and leads to table D.
                        If Val(WorkTb0(_focusIndex + VSBar2.Value)) = 0 Then
                            BSCSHR.Focus_Set(TxtTc0(0))
                        Else
                            BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                        End If
                    Case 3, 4
                        Call MoveFocusByKey(1, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTb0(_focusIndex))
                End Select
            Case "Tb1"
                Select Case _cursorControl
                    Case 1
                        BSCSHR.Focus_Set(TxtTb0(_focusIndex))
                    Case 2
                        Call MoveFocusByKey(1, 4)
                    Case 3, 4
                        Call MoveFocusByKey(1, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                End Select
            Case "Tb2"
                Select Case _cursorControl
                    Case 1
                        BSCSHR.Focus_Set(TxtTb1(_focusIndex))
                    Case 2
                        Call MoveFocusByKey(1, 4)
                    Case 3, 4
                        Call MoveFocusByKey(1, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTb2(_focusIndex))
                End Select
            Case "Tc0"
                Select Case _cursorControl
                    Case 1
                        Call MoveFocusByKey(2, 3)
                    Case 2
                        If Val(WorkTc0(_focusIndex + VSBar3.Value)) = 0 Then
                            BSCSHR.Focus_Set(TxtTd0(0))
                        Else
                            BSCSHR.Focus_Set(TxtTc1(_focusIndex))
                        End If
                    Case 3, 4
                        Call MoveFocusByKey(2, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTc0(_focusIndex))
                End Select
            Case "Tc1"
                Select Case _cursorControl
                    Case 1
                        BSCSHR.Focus_Set(TxtTc0(_focusIndex))
                    Case 2
                        Call MoveFocusByKey(2, 4)
                    Case 3, 4
                        Call MoveFocusByKey(2, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTc1(_focusIndex))
                End Select
            Case "Tc2"
                Select Case _cursorControl
                    Case 1
                        BSCSHR.Focus_Set(TxtTc1(_focusIndex))
                    Case 2
                        Call MoveFocusByKey(2, 4)
                    Case 3, 4
                        Call MoveFocusByKey(2, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTc2(_focusIndex))
                End Select
            Case "Td0"
                Select Case _cursorControl
                    Case 1
                        Call MoveFocusByKey(3, 3)
                    Case 2
                        ' An empty row in table D ends the tables, and focus moves to
                        ' ConfirmTextBox.
                        If Val(WorkTd0(_focusIndex + VSBar4.Value)) = 0 Then
                            BSCSHR.Focus_Set(ConfirmTextBox)
                        Else
                            BSCSHR.Focus_Set(TxtTd1(_focusIndex))
                        End If
                    Case 3, 4
                        Call MoveFocusByKey(3, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTd0(_focusIndex))
                End Select
            Case "Td1"
                Select Case _cursorControl
                    Case 1
                        BSCSHR.Focus_Set(TxtTd0(_focusIndex))
                    Case 2
                        Call MoveFocusByKey(3, 4)
                    Case 3, 4
                        Call MoveFocusByKey(3, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTd1(_focusIndex))
                End Select
            Case "Td2"
                Select Case _cursorControl
                    Case 1
                        BSCSHR.Focus_Set(TxtTd1(_focusIndex))
                    Case 2
                        Call MoveFocusByKey(3, 4)
                    Case 3, 4
                        Call MoveFocusByKey(3, _cursorControl)
                    Case Else
                        BSCSHR.Focus_Set(TxtTd2(_focusIndex))
                End Select
            Case "Kak", "Cmd"
                Select Case _cursorControl
                    Case 1
                        ' Back from Kak or Cmd scans table D's visible rows from MAXTBL2 down to 1 and lands on the second
                        ' column of the last row whose first column is nonzero. Row 0 is used when
                        ' none is. Exit Sub returns before the reset at the end of this method.
                        For i = MAXTBL2 To 1 Step -1
                            If WorkTd0(i + VSBar4.Value) <> 0 Then
                                BSCSHR.Focus_Set(TxtTd1(i))
                                Exit Sub
                            End If
                        Next i
                        BSCSHR.Focus_Set(TxtTd1(0))
                    ' Kak and Cmd share the back rule, but forward goes from Kak to function
                    ' button 7 and from Cmd to button 0.
                    Case 2
                        If _focusName = "Kak" Then
                            BSCSHR.Focus_Set(FindFunctionButton(7))
                        Else
                            BSCSHR.Focus_Set(FindFunctionButton(0))
                        End If
                    ' Any other direction refocuses function button _focusIndex, so for these
                    ' names _focusIndex is a button index rather than a row.
                    Case Else
                        BSCSHR.Focus_Set(FindFunctionButton(_focusIndex))
                End Select
        End Select
        ' Reset so that a later SET_CSR call made without a new direction refocuses the current
        ' control.
        _cursorControl = 0
    End Sub
End Class
