' Handles two panel events on the entry form. A navigation request from RyoukinControl1 either
' stores its NextExe in RUNEXENM and calls End_Sub, or is refused through the control's MoveCancel
' flag. Each reference button opens its own popup dialog beside it, then restores the saved focus.
Imports PELROTEC

Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub RyoukinControl1_GmnMove(sender As Object, e As EventArgs) Handles RyoukinControl1.GmnMove

        ' Any nonzero CHK_PUT result refuses the move by setting MoveCancel on the control
        ' instead.
        If CHK_PUT() = 0 Then
            ' An empty NextExe does nothing, and no cancel flag is set.
            If RyoukinControl1.NextExe <> "" Then
                RUNEXENM = RyoukinControl1.NextExe
                End_Sub()
            End If
        Else
            RyoukinControl1.MoveCancel = True
        End If

    End Sub

    Private Sub BtnSansyo_Click(sender As Object, e As EventArgs) Handles BtnSansyo1.Click, BtnSansyo2.Click

        ' Focus name and index are saved before the dialog opens, then restored and applied
        ' through SET_CSR.
        Dim W_FcsNam As String = FocusName
        Dim W_FcsInd As Integer = FocusIndex
        Dim SIndex As Integer
        ' The dialog number comes from the button name, so BtnSansyo2 gives 2; an unparsable name
        ' skips the dialog but still restores focus.
        If Integer.TryParse(sender.name.ToString.Replace("BtnSansyo", ""), SIndex) Then
            Select Case SIndex
                Case 1
                    Dim sanForm As New SANSYO0F
                    Dim p As Point = Panel2.PointToScreen(sender.location)
                    sanForm.StartPosition = FormStartPosition.Manual
                    ' These offsets put the bottom-left corner of the dialog's BtnDat00 near the
                    ' clicked button's top-left corner on screen.
                    sanForm.Left = p.X - sanForm.BtnDat00.Left
                    sanForm.Top = p.Y - (sanForm.BtnDat00.Top + sanForm.BtnDat00.Height)
                    sanForm.ShowDialog()
                    ' A form shown with ShowDialog is not disposed when closed, so it is disposed
                    ' here.
                    sanForm.Dispose()

                Case 2
                    Dim sanForm As New SANSYO1F
                    Dim p As Point = Panel2.PointToScreen(sender.location)
                    sanForm.StartPosition = FormStartPosition.Manual
                    sanForm.Left = p.X - sanForm.BtnDat00.Left
                    sanForm.Top = p.Y - (sanForm.BtnDat00.Top + sanForm.BtnDat00.Height)
                    sanForm.ShowDialog()
                    sanForm.Dispose()
            End Select
        End If
        FocusName = W_FcsNam
        FocusIndex = W_FcsInd
        CursorControl = 0
        SET_CSR()

    End Sub

End Class
