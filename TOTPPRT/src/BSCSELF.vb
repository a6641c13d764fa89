' Runs one report job when the start box gains focus, then closes the form. It resets the shared
' stop and output flags in BSCSHR, shows a status title and calls one of five BSCPRT routines
' chosen by the program name. For print or preview it then shows a preview dialog or prints, but
' only if nothing set the stop flag and output was produced. The Escape key and the cancel button
' set that stop flag, and DoEvents calls let those events run between steps.
Imports PELROTEC

Public Class BSCSELF

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This label is passed to the BSCPRT routines as their progress display.
        LblDsp(2).Text = ""
    End Sub

    Private Sub BSCSELF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Sets the same stop flag as CmdEsc. The check after dispatch skips output when it is
            ' nonzero.
            PELROTEC.BSCSHR.PrtStp = 1
        End If
    End Sub

    Private Sub TxtStr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStr.Enter
        Dim SAVDIR As String
        ' Restored before closing, so a change of directory by the called routines does not
        ' outlast the job.
        SAVDIR = System.IO.Directory.GetCurrentDirectory()

        Dim DISPMODE(2) As String
        'PrtMode  0:PRINT 1:PREVIEW 2:CSV

        PELROTEC.BSCSHR.PrtStp = 0
        PELROTEC.BSCSHR.PrtOutFlg = 0
        ' Disabling the box and moving focus to CmdEsc stops the job from being started again
        ' while it runs.
        TxtStr.Enabled = False
        CmdEsc.Enabled = True
        CmdEsc.TabStop = True

        DISPMODE(0) = "を印刷中です。"
        DISPMODE(1) = "をﾌﾟﾚﾋﾞｭｰ中です。"
        DISPMODE(2) = "をCSV出力中です。"

        PELROTEC.BSCSHR.Focus_Set(CmdEsc)

        ' PrtMode indexes DISPMODE directly, so a value outside 0 to 2 throws.
        LblDsp(0).Text = PELROTEC.BSCSHR.G_RPT_TTL + DISPMODE(PELROTEC.BSCSHR.PrtMode)
        ' Centers the label, for example form width 400 and label width 200 give Left 100.
        LblDsp(0).Left = Me.Width / 2 - LblDsp(0).Width / 2

        My.Application.DoEvents()

        ' A program name that matches no case runs no routine. PrtOutFlg then stays 0, so nothing
        ' is printed or previewed.
        Select Case PELROTEC.ZALBEFENStart.ExeArgument.PgName
            Case "TOTPPRT1"
                Call BSCPRT.GLBPRT1(LblDsp(2))
            Case "TOTPPRT2"
                Call BSCPRT.GLBPRT2(LblDsp(2))
            Case "TOTPPRT3"
                Call BSCPRT.GLBPRT3(LblDsp(2))
            Case "TOTPPRT4"
                Call BSCPRT.GLBPRT4(LblDsp(2))
            Case "TOTPPRT5"
                Call BSCPRT.GLBPRT5(LblDsp(2))
        End Select

        ' Mode 2 has no case, so CSV output gets no step after dispatch.
        Select Case PELROTEC.BSCSHR.PrtMode
            Case 0, 1 'PRINT OR PREVIEW
                If PELROTEC.BSCSHR.PrtStp = 0 And PELROTEC.BSCSHR.PrtOutFlg = 1 Then
                    LblDsp(2).Text = "印刷処理中です。"
                    LblDsp(2).Refresh()
                    If PELROTEC.BSCSHR.PrtMode = 1 Then 'PREVIEW
                        Dim Frm As New IXRELIA.BSCPREF
                        Frm.ShowDialog(Me)
                        Frm.Dispose()
                    Else
                        Call PELROTEC.BSCPRT.PrintSub()
                    End If
                End If
        End Select

        System.IO.Directory.SetCurrentDirectory(SAVDIR)
        End_Sub()

    End Sub

    Private Sub CmdEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsc.Click
        My.Application.DoEvents()
        PELROTEC.BSCSHR.PrtStp = 1
        My.Application.DoEvents()
    End Sub

    Private Sub End_Sub()
        My.Application.DoEvents()
        Me.Visible = False
        Me.Close()

    End Sub

    Private Function LblDsp(ByVal index As Integer) As Label
        ' Finds the control by name, so LblDsp(2) returns "LblDsp2".
        Return CType(Controls("LblDsp" & index.ToString), Label)
    End Function


End Class
