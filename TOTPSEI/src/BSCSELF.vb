' Runs a print, preview or CSV job for the billing documents while a progress form is shown, then
' closes the form. Entering TxtStr starts the job. A first exporter pass runs with argument 0. For
' print or preview, one more pass follows per copy, through PELROTEC.BSCPRT.PrintSub or the
' BSCPREF preview dialog. Escape and CmdEsc cancel through the shared PrtStp flag, which is
' checked once that first pass returns. The working directory is saved at the start and restored
' before the form closes.
Imports Microsoft.VisualBasic.Strings

Imports System.IO

Imports PELROTEC.BSCSHR
Imports IXRELIA.BSCPREF

Public Partial Class BSCSELF
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the status label that the later exporter calls receive as their display target.
        LblDsp(2).Text = ""

    End Sub

    Private Sub BSCSELF_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Sets the same stop request as CmdEsc. TxtStr_Enter reads it only after the first
            ' exporter pass returns.
            PrtStp = 1
        End If

    End Sub

    Private Sub TxtStr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStr.Enter
        ' Restored at the end, so the process leaves this job in the directory it entered with.
        Dim MODORIPATH As String = Directory.GetCurrentDirectory()
        Dim PrintMsg(2) As String
        ' Both flags are reset so values left by an earlier job cannot cancel or trigger this one.
        ' After the first pass, output continues only if PrtStp is still 0 and PrtOutFlg has
        ' become 1.
        PrtStp = 0
        PrtOutFlg = 0

        ' Disabled so re-entering the text box cannot start a second job, while CmdEsc becomes the
        ' cancel control.
        TxtStr.Enabled = False
        CmdEsc.Enabled = True
        CmdEsc.TabStop = True

        '******************************************************************
        '*  印刷中のメッセージ
        '******************************************************************
        PrintMsg(0) = "を印刷中です。"
        PrintMsg(1) = "をﾌﾟﾚﾋﾞｭｰ中です。"
        PrintMsg(2) = "をCSV出力中です。"
        Focus_Set(CmdEsc)
        Dim PrtName As String
        ' PrtKbn1 picks the title: 1 report, 3 receipt, 4 estimate, anything else invoice. PrtMode
        ' (0 print, 1 preview, 2 CSV) indexes PrintMsg, so a PrtMode outside 0 to 2 throws on the
        ' next use.
        Select Case PrtKbn1
            Case 1
                PrtName = "報酬額計算書"
            Case 3
                PrtName = "領収証"
            Case 4
                PrtName = "見積書"
            Case Else
                PrtName = "請求書"
        End Select
        LblDsp(0).Text = PrtName & PrintMsg(PrtMode)
        ' Centres the label on the form. The division gives a Double that is converted to the
        ' Integer Left.
        LblDsp(0).Left = (Me.Width / 2) - (LblDsp(0).Width / 2)
        ' Lets the form repaint the message before the long call blocks the UI thread.
        My.Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        ' PrtKbn1 1 goes to the report exporter and 2 to 4 to the billing exporter. Any other
        ' value runs no first pass.
        Select Case PrtKbn1
            Case 1
                BillingCsvExporter.ExportReportCsv(0, LblDsp(2))
            Case 2, 3, 4
                BillingCsvExporter.ExportBillingCsv(0, LblDsp(2))
        End Select

        Cursor.Current = Cursors.Default

        Select Case PrtMode
            Case 0, 1
                If PrtStp = 0 And PrtOutFlg = 1 Then
                    LblDsp(2).Text = "印刷処理中です。"
                    LblDsp(2).Refresh()
                    If PrtMode = 1 Then
                        ' Preview shows one modal BSCPREF dialog per copy, so copies are viewed
                        ' one after another. When PrtKbn6 is 1, the last copy is first re-exported
                        ' with argument 1.
                        For i As Integer = 1 To PrtBusu
                            If Not PrtKbn1 = 1 And i = PrtBusu And PrtKbn6 = 1 Then
                                BillingCsvExporter.ExportBillingCsv(1, LblDsp(2))
                            ElseIf PrtKbn1 = 1 And i = PrtBusu And PrtKbn6 = 1 Then
                                BillingCsvExporter.ExportReportCsv(1, LblDsp(2))
                            End If
                            Dim PREF As New IXRELIA.BSCPREF
                            PREF.ShowDialog(Me)
                            PREF.Dispose()
                        Next i
                    Else
                        Dim wPrtBusu As Long
                        Dim wsFileName As String
                        Dim wmFileName As String
                        Dim wmFileName2 As String
                        Dim wmFileName3 As String
                        Dim wmFileName4 As String
                        Dim wmFileName5 As String
                        Dim wmFileNameH As List(Of String)

                        ' The saved count drives the loop while PrtBusu is held at 1 for every
                        ' PrintSub call. The file names are captured once so each copy can start
                        ' from them again.
                        wPrtBusu = PrtBusu
                        PrtBusu = 1
                        wsFileName = sFileName
                        wmFileName = mFileName
                        wmFileName2 = mFileName2
                        wmFileName3 = mFileName3
                        wmFileName4 = mFileName4
                        wmFileName5 = mFileName5
                        wmFileNameH = mFileNameH.ToList

                        For i As Integer = 1 To wPrtBusu
                            If Not PrtKbn1 = 1 And i = wPrtBusu And PrtKbn6 = 1 Then
                                BillingCsvExporter.ExportBillingCsv(1, LblDsp(2))
                            ElseIf PrtKbn1 = 1 And i = wPrtBusu And PrtKbn6 = 1 Then
                                BillingCsvExporter.ExportReportCsv(1, LblDsp(2))
                            Else
                                ' Every copy except a re-exported last one gets the captured names
                                ' back. ToArray builds a new array each time, so changes to
                                ' mFileNameH during one copy never reach the snapshot.
                                sFileName = wsFileName
                                mFileName = wmFileName
                                mFileName2 = wmFileName2
                                mFileName3 = wmFileName3
                                mFileName4 = wmFileName4
                                mFileName5 = wmFileName5
                                mFileNameH = wmFileNameH.ToArray
                            End If
                            PELROTEC.BSCPRT.PrintSub()
                        Next i
                        ' Blanks the header names afterwards: entries 0 to 33 for the report, 0 to
                        ' 8 otherwise. mFileNameH must therefore hold at least that many entries.
                        Select Case PrtKbn1
                            Case 1
                                For i As Integer = 0 To 33
                                    mFileNameH(i) = ""
                                Next i
                            Case Else
                                For i As Integer = 0 To 8
                                    mFileNameH(i) = ""
                                Next i
                        End Select
                    End If
                End If
        End Select
        ' Runs whatever the mode or cancellation state, then the form hides and closes.
        System.IO.Directory.SetCurrentDirectory(MODORIPATH)
        End_Sub()

    End Sub

    Private Sub CmdEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsc.Click
        ' The stop flag is set between DoEvents calls so pending input is processed around it.
        ' Like Escape, it has an effect only where TxtStr_Enter tests PrtStp.
        My.Application.DoEvents()
        PrtStp = 1
        My.Application.DoEvents()

    End Sub
    Private Sub End_Sub()
        My.Application.DoEvents()
        Me.Visible = False
        Me.Close()
    End Sub
    Private Function LblDsp(ByVal index As Integer) As Label
        ' Looks labels up by name, so LblDsp(2) is the control named LblDsp2. If no such control
        ' exists, Controls.Item returns Nothing and the caller's property access fails.
        Return CType(Controls.Item("LblDsp" & index.ToString), Label)
    End Function
End Class
