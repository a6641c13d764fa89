' Handles the function-key buttons and labels, the header and item label clicks, and the guard
' text boxes on the fee entry form. All of them work through the shared fields _focusName,
' _focusIndex and _cursorControl, then call SET_CSR. FNC_SET enables each function key from a mask
' chosen by the current focus name, and CmdFky_Click then acts on the clicked key's index. Most
' keys that leave or reload the form run CHK_PUT first, which checks every entry field in a fixed
' order and saves only when all of them pass.
Imports PELROTEC
Partial Public Class FeeEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A click on one of these labels moves focus to the Tc2 text box with the same index. A
    ''' disabled box is ignored, so focus never moves onto it. The three handlers below follow the
    ''' same pattern for Td0, Td1 and Td2.
    ''' </summary>
    Private Sub LblBc2_Click(sender As Object, e As System.EventArgs) Handles BcItemLabel200.Click, BcItemLabel201.Click, BcItemLabel202.Click, BcItemLabel203.Click
        Dim Index As Integer
        ' Val reads the leading digits left after the prefix is removed, and yields 0 when the
        ' remainder starts with no digit.
        Index = Val(Replace(sender.name, "LblBc2", ""))
        If TxtTc2(Index).Enabled = True Then
            _focusName = "Tc2"
            _focusIndex = Index
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub

    Private Sub LblBd0_Click(sender As Object, e As System.EventArgs) Handles HeaderLabel0.Click, HeaderLabel1.Click
        Dim Index As Integer
        Index = Val(Replace(sender.name, "LblBd0", ""))
        If TxtTd0(Index).Enabled = True Then
            _focusName = "Td0"
            _focusIndex = Index
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub

    Private Sub LblBd1_Click(sender As Object, e As System.EventArgs) Handles BdItemLabel100.Click, BdItemLabel101.Click
        Dim Index As Integer

        Index = Val(Replace(sender.name, "LblBd1", ""))
        If TxtTd1(Index).Enabled = True Then
            _focusName = "Td1"
            _focusIndex = Index
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub

    Private Sub LblBd2_Click(sender As Object, e As System.EventArgs) Handles HeaderLabel2.Click, HeaderLabel3.Click
        Dim Index As Integer

        Index = Val(Replace(sender.name, "LblBd2", ""))
        If TxtTd2(Index).Enabled = True Then
            _focusName = "Td2"
            _focusIndex = Index
            _cursorControl = 0
            SET_CSR()
        End If
    End Sub

    Private Sub CmdFky_Enter(sender As Object, e As System.EventArgs) Handles FunctionKeyButton0.Enter, FunctionKeyButton1.Enter, FunctionKeyButton10.Enter, FunctionKeyButton11.Enter, FunctionKeyButton2.Enter, FunctionKeyButton3.Enter, FunctionKeyButton4.Enter, FunctionKeyButton5.Enter, FunctionKeyButton6.Enter, FunctionKeyButton7.Enter, FunctionKeyButton8.Enter, FunctionKeyButton9.Enter
        Dim Index As Integer
        Index = Val(Replace(sender.name, "CmdFky", ""))

        _focusName = "Cmd"
        _focusIndex = Index
        ' Index is an Integer, so any nonzero value is True. Key 0 gets cursor mode 2 and every
        ' other key gets 0.
        If Index Then _cursorControl = 0 Else _cursorControl = 2
        ' Only entering key 0 shows the prompt message and refreshes which keys are enabled.
        If Index = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            FNC_SET()
        End If
    End Sub

    ''' <summary>
    ''' Undoes the self-disabling done in TxtPre_Enter and TxtNxt_Enter, so the two guard boxes can
    ''' catch focus again once focus leaves the function keys.
    ''' </summary>
    Private Sub CmdFky_Leave(sender As Object, e As System.EventArgs) Handles FunctionKeyButton0.Leave, FunctionKeyButton1.Leave, FunctionKeyButton10.Leave, FunctionKeyButton11.Leave, FunctionKeyButton2.Leave, FunctionKeyButton3.Leave, FunctionKeyButton4.Leave, FunctionKeyButton5.Leave, FunctionKeyButton6.Leave, FunctionKeyButton7.Leave, FunctionKeyButton8.Leave, FunctionKeyButton9.Leave
        TxtPre.Enabled = True
        NextTextBox.Enabled = True
    End Sub

    Private Sub CmdFky_Click(sender As Object, e As System.EventArgs) Handles FunctionKeyButton0.Click, FunctionKeyButton1.Click, FunctionKeyButton10.Click, FunctionKeyButton11.Click, FunctionKeyButton2.Click, FunctionKeyButton3.Click, FunctionKeyButton4.Click, FunctionKeyButton5.Click, FunctionKeyButton6.Click, FunctionKeyButton7.Click, FunctionKeyButton8.Click, FunctionKeyButton9.Click, FunctionKeyLabel0.Click, FunctionKeyLabel1.Click, FunctionKeyLabel10.Click, FunctionKeyLabel11.Click, FunctionKeyLabel2.Click, FunctionKeyLabel3.Click, FunctionKeyLabel4.Click, FunctionKeyLabel5.Click, FunctionKeyLabel6.Click, FunctionKeyLabel7.Click, FunctionKeyLabel8.Click, FunctionKeyLabel9.Click
        Dim Index As Integer

        ' Buttons and labels share this handler, and the sender's type decides which name prefix
        ' is stripped to get the key index.
        If TypeOf sender Is System.Windows.Forms.Button Then
            Index = Val(Replace(sender.name, "CmdFky", ""))
        Else
            Index = Val(Replace(sender.name, "LblFky", ""))
        End If
        ' The focus position is saved before any action, because CHK_PUT and the branches below
        ' overwrite _focusName and _focusIndex.
        OldNam = _focusName
        OldInd = _focusIndex
        ' Label clicks are also checked against the button's state, so a label acts only when its
        ' button has text and was enabled by FNC_SET.
        If (FindFunctionButton(Index).Text <> "") AndAlso (FindFunctionButton(Index).Enabled = True) Then
            _cursorControl = 0
            Select Case Index
                Case 0
                    ' CHK_PUT returns 1 on the first failed field after placing the cursor there,
                    ' which cancels the exit.
                    If CHK_PUT() Then Exit Sub
                    RUNEXENM = "TOTJB01.EXE"
                    End_Sub()
                Case 1
                Case 2
                    If CHK_PUT() Then Exit Sub
                    ' Reloads data for the current keys after a successful save, then puts the
                    ' cursor on the first Ta0 field.
                    Call DAT_GET(JikenKey2, JikenKey3)
                    _focusName = "Ta0"
                    _focusIndex = 0
                    _cursorControl = 0
                    SET_CSR()
                Case 3
                Case 4
                Case 5
                Case 6
                    If CHK_PUT() Then Exit Sub
                    RUNEXENM = "TOTJB04.EXE"
                    End_Sub()
                Case 7
                    If CHK_PUT() Then Exit Sub
                    RUNEXENM = "TOTJB06.EXE"
                    End_Sub()
                Case 8
                    ' Unlike key 2, this reload runs without CHK_PUT, so unsaved entries are
                    ' neither checked nor written first.
                    Call DAT_GET(JikenKey2, JikenKey3)
                    BSCSHR.Focus_Set(TxtTa0(0))
                Case 9
                Case 10
                Case 11
                    ' Skips validation entirely. In debug mode no next program name is set before
                    ' End_Sub.
                    If ZALBEFENStart.appSettings.DebugMode Then RUNEXENM = "" Else RUNEXENM = "TOTJB01.EXE"
                    End_Sub()
                Case Else
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The mask character at position I+1 governs key I. For example, "101000111001" enables keys
    ''' 0, 2, 6, 7, 8 and 11, which are exactly the keys with branches in CmdFky_Click, provided
    ''' each button's trimmed text is not blank.
    ''' </summary>
    Private Sub FNC_SET()
        Dim I As Integer
        Dim KEYDISP As String

        Select Case _focusName
            Case "Key" : KEYDISP = "101000111001"
            Case "Ta0" : KEYDISP = "101000111001"
            Case "Ta1" : KEYDISP = "101000111001"
            Case "Ta2" : KEYDISP = "101000111001"
            Case "Tb0" : KEYDISP = "101000111001"
            Case "Tb1" : KEYDISP = "101000111001"
            Case "Tb2" : KEYDISP = "101000111001"
            Case "Tc0" : KEYDISP = "101000111001"
            Case "Tc1" : KEYDISP = "101000111001"
            Case "Tc2" : KEYDISP = "101000111001"
            Case "Td0" : KEYDISP = "101000111001"
            Case "Td1" : KEYDISP = "101000111001"
            Case "Td2" : KEYDISP = "101000111001"
            Case "Chk" : KEYDISP = "101000111001"
            Case "Kak" : KEYDISP = "101000111001"
            Case "Cmd" : KEYDISP = "101000111001"

            ' Any other focus name leaves only key 11 available.
            Case Else : KEYDISP = "000000000001"
        End Select
        ' This override runs after the focus-based choice, so when NENJI_KEY is 1 only keys 6, 7
        ' and 11 can be enabled, whatever the focus.
        If NENJI_KEY = 1 Then KEYDISP = "000000110001"

        ' Runs last and clears keys 0 to 2 from whichever mask was chosen, so "101000111001"
        ' becomes "000000111001".
        If ZALBEFENStart.ExeArgument.AccKbn Then
            Mid$(KEYDISP, 1, 3) = "000"
        End If

        For I = 0 To FunctionKeyLastIndex
            ' Mid returns an empty string past the twelfth character, so any key index above 11
            ' stays disabled.
            If (Mid(KEYDISP, I + 1, 1) = "1") And (Trim(FindFunctionButton(I).Text) <> "") Then
                FindFunctionButton(I).Enabled = True
                FindFunctionLabel(I).Enabled = True
            Else
                FindFunctionButton(I).Enabled = False
                FindFunctionLabel(I).Enabled = False
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Entering this box sends the cursor to key 0 in mode 1. The box then disables itself, so it
    ''' cannot take focus again until CmdFky_Leave re-enables it.
    ''' </summary>
    Private Sub TxtPre_Enter(sender As Object, e As System.EventArgs) Handles TxtPre.Enter
        _focusName = "Cmd"
        _focusIndex = 0
        _cursorControl = 1
        SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub

    ''' <summary>
    ''' Works the same way as TxtPre_Enter, but with cursor mode 2.
    ''' </summary>
    Private Sub TxtNxt_Enter(sender As Object, e As System.EventArgs) Handles NextTextBox.Enter
        _focusName = "Cmd"
        _focusIndex = 0
        _cursorControl = 2
        SET_CSR()
        NextTextBox.TabStop = False
        NextTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Moves the cursor to the Kak position, then disables the box the same way as the other guard
    ''' boxes.
    ''' </summary>
    Private Sub TxtKak_Enter(sender As Object, e As System.EventArgs) Handles ConfirmTextBox.Enter
        _focusName = "Kak"
        _focusIndex = 0
        _cursorControl = 2
        SET_CSR()
        ConfirmTextBox.TabStop = False
        ConfirmTextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Checks every entry field and returns 1 on the first failure, or saves with DAT_PUT and
    ''' returns 0 when all pass. Within each group the fields are checked row by row: Ta0, Ta1 and
    ''' Ta2 for rows 0 to MAXTBL, then Tb and Tc over the same range, then Td up to MAXTBL2.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        Dim I As Integer
        ' _cursorControl stays 2 during the scan and switches to 0 only when a field fails.
        _cursorControl = 2
        For I = 0 To MAXTBL
            ' The shared focus fields are set before each check, so on a failure they already name
            ' the failing field when SET_CSR runs.
            _focusName = "Ta0" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            ' TxtSetSub is called with 0 before DatSetFnc and with 1 after the field passes. A
            ' failing field returns without the second call.
            Call TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "Ta1" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "Ta2" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)
        Next

        For I = 0 To MAXTBL
            _focusName = "Tb0" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "Tb1" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "Tb2" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)
        Next

        For I = 0 To MAXTBL
            _focusName = "Tc0" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "Tc1" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "Tc2" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)
        Next

        For I = 0 To MAXTBL2
            _focusName = "Td0" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "Td1" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)

            _focusName = "Td2" : _focusIndex = I : Call TxtSetSub(_focusName, _focusIndex, 0)
            If DatSetFnc() Then
                _cursorControl = 0
                SET_CSR()
                Return 1
            End If
            Call TxtSetSub(_focusName, _focusIndex, 1)
        Next
        ' Reached only when no field failed. The save uses the same JikenKey2 and JikenKey3 that
        ' DAT_GET reloads with.
        Call DAT_PUT(0, JikenKey2, JikenKey3)
        CHK_PUT = 0

    End Function
End Class
