''' <summary>
''' Writes the case list's CSV (F5 CSV出力) to G_FIL_NAM: the header line, then one line per
''' ticked row, as SetOutputCSVList of the BillingSearchForm that owns the progress dialog built them.
''' </summary>
Public Class CsvExporter
    Public Shared Sub OutPutCsv(ByVal lbl As Label)
        Dim frm As BillingSearchForm = DirectCast(lbl.FindForm().Owner, BillingSearchForm)
        Dim FNO As Integer = FreeFile()
        Try
            FileOpen(FNO, G_FIL_NAM, OpenMode.Output)
        Catch ex As Exception
            MsgBox("ファイルＯＰＥＮに失敗しました。" & G_FIL_NAM, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "システムエラー")
            Exit Sub
        End Try
        Try
            PrintLine(FNO, String.Join(",", frm.CsvHeaderStrList))
            Dim irecCount As Integer = 0
            For Each row As List(Of String) In frm.CsvContentsStrList
                ' Esc or the stop button sets PrtStp; No in StpChkFnc ends the list here.
                Application.DoEvents()
                If PrtStp = 1 Then
                    If PELROTEC.BSCPRT.StpChkFnc() = 0 Then Exit For
                    PrtStp = 0
                End If
                PrintLine(FNO, String.Join(",", row))
                irecCount += 1
                PrtOutFlg = 1
                lbl.Text = Format(irecCount, "#,##0") & " 件　処理中です…"
                lbl.Refresh()
            Next
        Catch ex As Exception
            MsgBox("ファイルの出力に失敗しました。" & vbCrLf & ex.ToString(), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "システムエラー")
        End Try
        FileClose(FNO)
    End Sub
End Class
