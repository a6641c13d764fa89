''' <summary>
''' 事件簿照会: a modal list of the cases (受付番号 = year and number, the first two columns of the
''' case table given, e.g. JB01) with the client, the place and the date of the case header JB00, picked
''' with Enter or a double click. SelCD is the year, "-" and the number (callers read Mid 1,4 and
''' Mid 6,5); it stays "" when nothing is picked. Every caller passes 0, 0, "", "" after the table,
''' so those arguments select nothing.
''' </summary>
Partial Public Class BSCINQ0F
    Inherits Form

    Public SelCD As String = ""

    Public Sub New(fileIdx As Integer, sw1 As Integer, sw2 As Integer, key0 As String, key1 As String)
        InitializeComponent()

        LstCas.Columns.Add("受付番号", 120)
        For Each c As Integer In {2, 4, 9}
            LstCas.Columns.Add(DEFITM(JB00, c, 3), If(c = 9, 110, 220))
        Next
        Dim sql As String = "SELECT DISTINCT T." & FILITM(fileIdx, 0) & ", T." & FILITM(fileIdx, 1)
        For Each c As Integer In {2, 4, 9}
            sql &= ", IFNULL(H." & FILITM(JB00, c) & ",'')"
        Next
        sql &= " FROM " & FILTBL(fileIdx) & " AS T LEFT JOIN " & FILTBL(JB00) & " AS H ON H." & FILITM(JB00, 0) & " = T." & FILITM(fileIdx, 0) &
               " AND H." & FILITM(JB00, 1) & " = T." & FILITM(fileIdx, 1) & " ORDER BY T." & FILITM(fileIdx, 0) & ", T." & FILITM(fileIdx, 1)
        Try
            Using cn As New SQLiteConnection(ZALBEFENStart.GetConnectionString())
                cn.Open()
                Using cm As SQLiteCommand = cn.CreateCommand()
                    cm.CommandText = sql
                    Using dr As SQLiteDataReader = cm.ExecuteReader()
                        While dr.Read()
                            LstCas.Items.Add(New ListViewItem({dr(0).ToString & "-" & dr(1).ToString, dr(2).ToString, dr(3).ToString,
                                ZALBEFENStart.TxtObj.TxtDspSub(dr(4).ToString, "408 0/", 1)}))
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, Text)
        End Try
        If LstCas.Items.Count > 0 Then LstCas.Items(0).Selected = True : LstCas.Items(0).Focused = True
    End Sub

    Private Sub CmdSel_Click(sender As Object, e As EventArgs) Handles CmdSel.Click, LstCas.DoubleClick
        If LstCas.SelectedItems.Count = 0 Then Exit Sub
        SelCD = LstCas.SelectedItems(0).Text
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BSCINQ0F_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LstCas.Focus()
    End Sub

End Class
