' Shows progress while the owning BillingSearchForm's chosen document is exported, and then opens
' a follow-up dialog. The work starts when the TxtStr box gets focus. The owner's PrintIndex and
' the shared PrtMode choose the message text and which export routine runs, and that routine
' writes its progress into the LblDsp2 label. Escape or CmdEsc sets the shared PrtStp flag to 1,
' and when the export returns, that value skips the dialog.
Imports PELROTEC

Public Class BSCSELF
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the status label so no text from the designer shows before the work starts.
        LblDsp(2).Text = ""
    End Sub
    Private Sub BSCSELF_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            PrtStp = 1
        End If
    End Sub
    Private Sub TxtStr_Enter(sender As Object, e As EventArgs) Handles TxtStr.Enter
        Dim LoadDirectry As String
        Dim MODStr1(2) As String
        Dim StrTtl As String
        ' Saved so the working directory can be set back to it once the dialog closes.
        LoadDirectry = System.IO.Directory.GetCurrentDirectory()

        ' Reset on each run so that a cancel from an earlier run does not carry over.
        PrtStp = 0
        PrtOutFlg = 0
        ' Disabling the trigger box keeps this handler from firing again, and focus moves to
        ' CmdEsc so the user can still cancel.
        TxtStr.Enabled = False
        CmdEsc.Enabled = True
        CmdEsc.TabStop = True

        ' Indexed by PrtMode, so PrtMode must be 0, 1 or 2; for example, PrintIndex 1 with PrtMode
        ' 2 gives the invoice title followed by the CSV-output suffix.
        MODStr1(0) = "を印刷中です。"
        MODStr1(1) = "をﾌﾟﾚﾋﾞｭｰ中です。"
        MODStr1(2) = "をCSV出力中です。"

        Focus_Set(CmdEsc)

        Select Case DirectCast(Owner, BillingSearchForm).PrintIndex
            Case 0
                StrTtl = "報酬額計算書"
            Case 1
                StrTtl = "請求書"
            Case 2
                StrTtl = "領収証"
            Case 3
                StrTtl = "見積書"
            Case Else
                StrTtl = "事件簿照会"
        End Select

        ' PrintIndex 4 also falls into Case Else above, but its title is never shown because it
        ' takes the separate CsvExporter branch.
        If DirectCast(Owner, BillingSearchForm).PrintIndex <> 4 Then
            LblDsp(0).Text = StrTtl + MODStr1(PrtMode)
            LblDsp(0).Left = Me.Width / 2 - LblDsp(0).Width / 2

            ' Lets the new label text paint before the wait cursor appears and the long export
            ' begins.
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Select Case DirectCast(Owner, BillingSearchForm).PrintIndex
                Case 0  ' 報酬額計算書
                    TOTPSEI.BillingCsvExporter.ExportReportCsv(0, LblDsp(2))

                Case Else   ' 請求書、領収証、見積書
                    TOTPSEI.BillingCsvExporter.ExportBillingCsv(0, LblDsp(2))

            End Select

            System.Windows.Forms.Cursor.Current = Cursors.Default
            If PrtStp = 0 Then
                LblDsp(2).Text = "印刷処理中です。"
                LblDsp(2).Refresh()
                Dim PREF As IXRELIA.BSCPREF = New IXRELIA.BSCPREF
                PREF.ShowDialog(Me)
                PREF.Dispose()
            End If
            System.IO.Directory.SetCurrentDirectory(LoadDirectry)
        Else
            CsvExporter.OutPutCsv(LblDsp(2))
        End If
        ' Both branches end here, so the form always closes after its single run.
        End_Sub()
    End Sub

    Private Sub CmdEsc_Click(sender As Object, e As EventArgs) Handles CmdEsc.Click
        System.Windows.Forms.Application.DoEvents()
        PrtStp = 1
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub End_Sub()
        System.Windows.Forms.Application.DoEvents()
        Me.Visible = False
        Me.Close()
    End Sub
    Private Function LblDsp(ByVal index As Integer) As Label
        ' Finds the label by name, so index 2 gives the control named LblDsp2.
        Return DirectCast(Me.Controls("LblDsp" & index.ToString()), Label)
    End Function

End Class
