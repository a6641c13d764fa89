''' <summary>
''' Reference pop-up of the fee screens, opened by their 参照 button. The caller places it so that
''' BtnDat00 stands just above that button, shows it modally and reads nothing back.
''' </summary>
Public Class SANSYOF
    Private Sub BtnDat00_Click(sender As Object, e As EventArgs) Handles BtnDat00.Click
        Me.Close()
    End Sub
End Class
