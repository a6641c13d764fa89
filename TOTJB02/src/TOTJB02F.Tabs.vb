' Saves and reloads data when the user switches tabs, and gates screen moves requested by the fee
' control. The selected tab's Tag holds the record key, which is split into JikenKey2 and
' JikenKey3. A move from the fee control goes ahead only when CHK_PUT returns 0.
Option Strict Off
Option Explicit On


Partial Public Class TOTJB02F
    Inherits System.Windows.Forms.Form

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        Dim MyIndex As Integer
        Dim MyTag As String

        ' Nothing compares equal to an empty string here, so an empty FcsNam also skips the
        ' reload.
        If Not FcsNam = Nothing Then
            MyIndex = TabControl2.SelectedIndex
            MyTag = TabControl2.TabPages(MyIndex).Tag

            ' A Tag of "123" gives JikenKey2 "1" and JikenKey3 "23". The reload runs only if
            ' either part changed.
            If JikenKey2 <> Microsoft.VisualBasic.Mid(MyTag, 1, 1) Or _
               JikenKey3 <> Microsoft.VisualBasic.Mid(MyTag, 2, 2) Then

                ' This must run before the keys are overwritten, so the data is saved under the
                ' old keys.
                DAT_PUT(0, JikenKey2, JikenKey3)
                JikenKey2 = Microsoft.VisualBasic.Mid(MyTag, 1, 1)
                JikenKey3 = Microsoft.VisualBasic.Mid(MyTag, 2, 2)

                Select Case JikenKey2
                    Case "0"
                        ToolTip1.SetToolTip(CmdFky(7), "更新して多角測量画面に進みます")
                    Case "1"
                        ToolTip1.SetToolTip(CmdFky(7), "更新して境界調査画面に進みます")
                End Select
                ' ReadCode is set before Dat_Get so the control reads the new tab's code.
                RyoukinControl1.ReadCode = MyTag
                RyoukinControl1.Dat_Get(1)
                Call DAT_GET(JikenKey2, JikenKey3)
                Call PELROTEC.BSCSHR.Focus_Set(TxtDtB(0))
            End If

        End If

    End Sub


    Private Sub RyoukinControl1_GmnMove(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RyoukinControl1.GmnMove

        If CHK_PUT() = 0 Then
            ' An empty NextExe leaves the form open.
            If Not RyoukinControl1.NextExe = "" Then
                RUNEXENM = RyoukinControl1.NextExe
                Call End_Sub()
            Else
                '何もしない
            End If
        Else
            ' A nonzero CHK_PUT result sets MoveCancel on the control.
            RyoukinControl1.MoveCancel = True
            Exit Sub
        End If

    End Sub

End Class
