' Event handlers for the form's data combo boxes and function-key buttons, driven by the shared
' focus state FcsNam, FcsInd and CSR_CTL. Picking an item copies its SelectedValue into the
' matching text box and work array, then points the focus state at that text field and calls
' SET_CSR. The two CmbDtA combos also update change flags in BeforeIraiInfo. Leaving a CmbDtA
' combo disables TxtNxt and TxtPre, and leaving any function-key button enables them again.
Imports System.Data.SQLite

Partial Public Class TOTJB01F
    Inherits System.Windows.Forms.Form

    Private Sub CmbDat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDat02.SelectedIndexChanged, CmbDat01.SelectedIndexChanged, CmbDat04.SelectedIndexChanged, CmbDat00.SelectedIndexChanged, CmbDat03.SelectedIndexChanged
        ' The index comes from the control name, so "CmbDat03" leaves "03", which Val turns into
        ' 3.
        Dim idx As Integer = Val(Replace(sender.name, "CmbDat", ""))

        ' Selections only count while FcsNam is "Cmb". Index changes made while FcsNam holds any
        ' other value are ignored.
        If FcsNam = "Cmb" Then
            '入力時
            Select Case idx
                ' Combo 0 fills key field 2. Combos 1 to 4 fill data fields 1, 2, 17 and 19.
                Case 0
                    TxtKey(2).Text = CmbDat(idx).SelectedValue
                    WrkKey(2) = CmbDat(idx).SelectedValue
                    FcsNam = "Key" : FcsInd = 2
                    ' Every branch sets CSR_CTL to 2 before calling SET_CSR.
                    CSR_CTL = 2
                    SET_CSR()
                Case 1
                    WrkDat(1) = CmbDat(idx).SelectedValue
                    TxtDat(1).Text = CmbDat(idx).SelectedValue
                    FcsNam = "Dat" : FcsInd = 1 : CSR_CTL = 2
                    SET_CSR()
                Case 2
                    WrkDat(2) = CmbDat(idx).SelectedValue
                    TxtDat(2).Text = CmbDat(idx).SelectedValue
                    FcsNam = "Dat" : FcsInd = 2 : CSR_CTL = 2
                    SET_CSR()
                Case 3
                    WrkDat(17) = CmbDat(idx).SelectedValue
                    TxtDat(17).Text = CmbDat(idx).SelectedValue
                    FcsNam = "Dat" : FcsInd = 17 : CSR_CTL = 2
                    SET_CSR()

                Case 4
                    WrkDat(19) = CmbDat(idx).SelectedValue
                    TxtDat(19).Text = WrkDat(19)
                    FcsNam = "Dat" : FcsInd = 19 : CSR_CTL = 2
                    SET_CSR()
            End Select
        End If
    End Sub


    Private Sub CmbDtA_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDtA01.Enter, CmbDtA00.Enter
        ' The previous focus name and index are kept in OldNam and OldInd before they are
        ' overwritten.
        OldNam = FcsNam : OldInd = FcsInd
        FcsNam = "CbA"
        FcsInd = Val(Replace(sender.name, "CmbDtA", ""))
        LblMsg(0).Text = ctlInpMsg(sender.name)
        FNC_SET()
    End Sub


    Private Sub CmbDtA_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDtA01.Leave, CmbDtA00.Leave
        ' FcsNam and FcsInd are set again here, so they name this combo even if a selection
        ' handler moved them to "DtA".
        FcsNam = "CbA" : FcsInd = Val(Replace(sender.name, "CmbDtA", ""))
        TxtNxt.Enabled = False
        TxtPre.Enabled = False
    End Sub

    Private Sub CmbDtA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDtA01.SelectedIndexChanged, CmbDtA00.SelectedIndexChanged
        Dim idx As Integer = Val(Replace(sender.name, "CmbDtA", ""))

        If FcsNam = "CbA" Then
            '入力時
            Select Case idx
                Case 0
                    TxtDtA(0).Text = CmbDtA(idx).SelectedValue
                    WrkDtA(0) = CmbDtA(idx).SelectedValue
                    ' Flag 3 records whether the trimmed choice differs from the saved
                    ' UnderPosition.
                    BeforeIraiInfo.IsIraiInfoChangedList(3) = (TxtDtA(0).Text.Trim() <> BeforeIraiInfo.UnderPosition.Trim())
                    FcsNam = "DtA" : FcsInd = 0 : CSR_CTL = 2
                    SET_CSR()
                Case 1
                    WrkDtA(1) = CmbDtA(idx).SelectedValue
                    TxtDtA(1).Text = CmbDtA(idx).SelectedValue
                    ' Flag 0 compares the trimmed choice against UpPosition.
                    BeforeIraiInfo.IsIraiInfoChangedList(0) = (TxtDtA(1).Text.Trim() <> BeforeIraiInfo.UpPosition.Trim())
                    FcsNam = "DtA" : FcsInd = 1 : CSR_CTL = 2
                    SET_CSR()
            End Select
        End If
    End Sub

    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, CmdFky5.Enter, CmdFky6.Enter, CmdFky7.Enter, CmdFky8.Enter, CmdFky9.Enter, CmdFky10.Enter, CmdFky11.Enter
        Dim idx As Integer = Val(Replace(sender.name, "CmdFky", ""))
        'ファンクションキー
        If idx <> 0 Then
            CSR_CTL = 0
        Else
            CSR_CTL = 2
        End If

        If idx = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            FNC_SET()
        End If
    End Sub

    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, CmdFky5.Leave, CmdFky6.Leave, CmdFky7.Leave, CmdFky8.Leave, CmdFky9.Leave, CmdFky10.Leave, CmdFky11.Leave
        ' These are the buttons that CmbDtA_Leave disabled.
        TxtPre.Enabled = True
        TxtNxt.Enabled = True
    End Sub


End Class
