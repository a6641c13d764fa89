' Drives focus movement and field checking on a data-entry form made of three box groups (Ta, Tb,
' Tc), each with three column arrays, plus KakTextBox and the CmdFky buttons. Both routines work
' from the shared fields FocusName (the group and column of the focused box) and FocusIndex (its
' on-screen row), which must already describe the focused field when they are called. SET_CSR also
' reads CursorControl to choose the next control, and clears it on its main path. DatSetFnc checks
' the focused box through ChkDatFnc, and turns the result into a status code and a message in
' LblMsg(1) only when CursorControl is 2.
Option Strict Off
Option Explicit On
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form
    '
    '

    Private Sub SET_CSR()
        ' TabStop is cleared on whichever control holds focus before focus moves anywhere.
        Me.ActiveControl.TabStop = False
        ' In every group, CursorControl 1 targets the previous column and 2 the next one, 3 and 4
        ' go to MoveFocus with the group number (0 for Ta, 1 for Tb, 2 for Tc), and any other
        ' value puts focus back on the current box.
        Select Case FocusName
            Case "Ta0"
                Select Case CursorControl
                    Case 1
                        ' From the first column there is no previous box, so mode 1 hands the move
                        ' to MoveFocus with mode 3.
                        Call MoveFocus(0, 3)
                    Case 2
                        ' The quantity is read at the screen row plus the scroll offset. With
                        ' FocusIndex 1 and VSBar1 at 5, TaQuantity(6) is read. A zero quantity
                        ' skips the rest of the row and jumps to the first Tb0 box.
                        If Val(TaQuantity(FocusIndex + VSBar1.Value)) = 0.0 Then
                            Call PELROTEC.BSCSHR.Focus_Set(TxtTb0(0))
                        Else
                            Call PELROTEC.BSCSHR.Focus_Set(TxtTa1(FocusIndex))
                        End If
                    Case 3, 4
                        Call MoveFocus(0, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTa0(FocusIndex))
                End Select
            Case "Ta1"
                Select Case CursorControl
                    Case 1
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTa0(FocusIndex))
                    Case 2
                        ' From the second or third column, moving forward goes through MoveFocus
                        ' mode 4, not to a fixed box.
                        Call MoveFocus(0, 4)
                    Case 3, 4
                        Call MoveFocus(0, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTa1(FocusIndex))
                End Select
            Case "Ta2"
                Select Case CursorControl
                    Case 1
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTa1(FocusIndex))
                    Case 2
                        Call MoveFocus(0, 4)
                    Case 3, 4
                        Call MoveFocus(0, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTa2(FocusIndex))
                End Select
            Case "Tb0"
                Select Case CursorControl
                    Case 1
                        Call MoveFocus(1, 3)
                    Case 2
                        ' This is the same rule as for Ta, using VSBar2 and TbQuantity. A zero
                        ' quantity jumps to the first Tc0 box.
                        If Val(TbQuantity(FocusIndex + VSBar2.Value)) = 0.0 Then
                            Call PELROTEC.BSCSHR.Focus_Set(TxtTc0(0))
                        Else
                            Call PELROTEC.BSCSHR.Focus_Set(TxtTb1(FocusIndex))
                        End If
                    Case 3, 4
                        Call MoveFocus(1, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTb0(FocusIndex))
                End Select
            Case "Tb1"
                Select Case CursorControl
                    Case 1
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTb0(FocusIndex))
                    Case 2
                        Call MoveFocus(1, 4)
                    Case 3, 4
                        Call MoveFocus(1, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTb1(FocusIndex))
                End Select
            Case "Tb2"
                Select Case CursorControl
                    Case 1
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTb1(FocusIndex))
                    Case 2
                        Call MoveFocus(1, 4)
                    Case 3, 4
                        Call MoveFocus(1, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTb2(FocusIndex))
                End Select
            Case "Tc0"
                Select Case CursorControl
                    Case 1
                        Call MoveFocus(2, 3)
                    Case 2
                        ' A zero Tc quantity leaves the grid entirely and moves to KakTextBox.
                        If Val(TcQuantity(FocusIndex + VSBar3.Value)) = 0.0 Then
                            Call PELROTEC.BSCSHR.Focus_Set(KakTextBox)
                        Else
                            Call PELROTEC.BSCSHR.Focus_Set(TxtTc1(FocusIndex))
                        End If
                    Case 3, 4
                        Call MoveFocus(2, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTc0(FocusIndex))
                End Select
            Case "Tc1"
                Select Case CursorControl
                    Case 1
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTc0(FocusIndex))
                    Case 2
                        Call MoveFocus(2, 4)
                    Case 3, 4
                        Call MoveFocus(2, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTc1(FocusIndex))
                End Select
            Case "Tc2"
                Select Case CursorControl
                    Case 1
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTc1(FocusIndex))
                    Case 2
                        Call MoveFocus(2, 4)
                    Case 3, 4
                        Call MoveFocus(2, CursorControl)
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTc2(FocusIndex))
                End Select
            ' Kak and Cmd share this branch. For Cmd, FocusIndex is the CmdFky button index.
            Case "Kak", "Cmd"
                Select Case CursorControl
                    Case 1
                        '最終項目の確認
                        For wkIND As Integer = 4 To 1 Step -1
                            If TcQuantity(wkIND + VSBar3.Value) <> 0 Then
                                Call PELROTEC.BSCSHR.Focus_Set(TxtTc1(wkIND))
                                Exit Sub
                            End If
                        Next
                        ' Row 0 is the fallback when rows 1 to 4 all read zero. Its own quantity
                        ' is never checked.
                        Call PELROTEC.BSCSHR.Focus_Set(TxtTc1(0))
                    Case 2
                        ' Moving forward from Kak goes to CmdFky(7), while moving forward from any
                        ' button goes to CmdFky(0).
                        If FocusName = "Kak" Then
                            Call PELROTEC.BSCSHR.Focus_Set(CmdFky(7))
                        Else
                            Call PELROTEC.BSCSHR.Focus_Set(CmdFky(0))
                        End If
                    Case Else
                        Call PELROTEC.BSCSHR.Focus_Set(CmdFky(FocusIndex))
                End Select
        End Select
        ' After this, CursorControl holds no pending move until a caller sets it again.
        CursorControl = 0
    End Sub

    ''' <summary>
    ''' Returns 1 only when CursorControl is 2 and ChkDatFnc reported 1, 2 or -1. Every other case
    ''' returns 0.
    ''' </summary>
    Private Function DatSetFnc() As Integer
        Dim wSt As Integer = 0
        Dim wErMsg As String = ""
        '
        'ワーク項目退避
        Dim wInd As Integer = FocusIndex
        Dim wNam As String = FocusName
        Dim wIchi As Integer = 0

        ' The message line is cleared on every call, so an earlier error disappears once the field
        ' is checked again.
        LblMsg(1).Text = ""
        '
        Select Case FocusName
            Case "Ta0"
                ' Each box is passed to ChkDatFnc with its matching Set array and row. An unknown
                ' FocusName leaves wIchi at 0.
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTa0(FocusIndex), SetTa0, FocusIndex)
            Case "Ta1"
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTa1(FocusIndex), SetTa1, FocusIndex)
            Case "Ta2"
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTa2(FocusIndex), SetTa2, FocusIndex)
            Case "Tb0"
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb0(FocusIndex), SetTb0, FocusIndex)
            Case "Tb1"
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb1(FocusIndex), SetTb1, FocusIndex)
            Case "Tb2"
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTb2(FocusIndex), SetTb2, FocusIndex)
            Case "Tc0"
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTc0(FocusIndex), SetTc0, FocusIndex)
            Case "Tc1"
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTc1(FocusIndex), SetTc1, FocusIndex)
            Case "Tc2"
                wIchi = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtTc2(FocusIndex), SetTc2, FocusIndex)
        End Select
        '
        If CursorControl = 2 Then
            Select Case wIchi
                Case 0
                    wSt = 0
                    ' Only an accepted value is rewritten through TxtSetSub with mode 2. Codes
                    ' other than 0, 1, 2 and -1 return 0 without this rewrite.
                    Call TxtSetSub(FocusName, FocusIndex, 2)            '出力編集
                Case 1
                    wSt = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                Case 2
                    wSt = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
                Case -1
                    wSt = 1
                    LblMsg(1).Text = wErMsg
            End Select
        End If
        '
        Select Case FocusName
            ' Sel_Set is applied to the checked box whether or not the value passed.
            Case "Ta0"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTa0(FocusIndex))
            Case "Ta1"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTa1(FocusIndex))
            Case "Ta2"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTa2(FocusIndex))
            Case "Tb0"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTb0(FocusIndex))
            Case "Tb1"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTb1(FocusIndex))
            Case "Tb2"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTb2(FocusIndex))
            Case "Tc0"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTc0(FocusIndex))
            Case "Tc1"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTc1(FocusIndex))
            Case "Tc2"
                Call PELROTEC.BSCSHR.Sel_Set(TxtTc2(FocusIndex))
        End Select
        '
        'ワーク項目復帰
        FocusName = wNam
        FocusIndex = wInd
        '
        Return wSt
    End Function
End Class
