''' <summary>
''' １コード照会: a modal list of the codes of one table (a FILTBL index), picked with Enter or a
''' double click. The keys given fix the leading columns (MTTK: column 0 = key0, column 1 = key1);
''' the next column is the code and the one after it the name. ACCESS lists the user IDs of its
''' START rows only, without any other column. SelCD and SelNM stay "" when nothing is picked.
''' </summary>
Partial Public Class BSCINQ1F
    Inherits Form

    Public SelCD As String = ""
    Public SelNM As String = ""

    Public Sub New(fileIdx As Integer, sw1 As Integer, sw2 As Integer, key0 As String, key1 As String)
        InitializeComponent()

        Dim keys() As String = {key0, key1}
        Dim cod As Integer = If(fileIdx = MACC, 0, If(key1 <> "", 2, If(key0 <> "", 1, 0)))
        Dim nam As Integer = If(fileIdx = MACC Or cod + 1 > DEFTBL(2, fileIdx), -1, cod + 1)
        LstCod.Columns.Add(DEFITM(fileIdx, cod, 3), 120)
        If nam > 0 Then LstCod.Columns.Add(DEFITM(fileIdx, nam, 3), 270)
        Try
            Using cn As New SQLiteConnection(ZALBEFENStart.GetConnectionString())
                cn.Open()
                Using cm As SQLiteCommand = cn.CreateCommand()
                    Dim sql As String = "SELECT IFNULL(" & FILITM(fileIdx, cod) & ",'')," &
                        If(nam > 0, "IFNULL(" & FILITM(fileIdx, nam) & ",'')", "''") & " FROM " & FILTBL(fileIdx) & " WHERE 1 = 1"
                    For i As Integer = 0 To cod - 1
                        sql &= " AND " & FILITM(fileIdx, i) & " = @KEY" & i
                        cm.Parameters.AddWithValue("@KEY" & i, keys(i))
                    Next
                    If fileIdx = MACC Then sql &= " AND " & FILITM(MACC, 1) & " = 'START'"
                    cm.CommandText = sql & " ORDER BY " & FILITM(fileIdx, cod)
                    Using dr As SQLiteDataReader = cm.ExecuteReader()
                        While dr.Read()
                            LstCod.Items.Add(New ListViewItem({dr(0).ToString, dr(1).ToString}))
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox("データベース例外" & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, Text)
        End Try
        If LstCod.Items.Count > 0 Then LstCod.Items(0).Selected = True : LstCod.Items(0).Focused = True
    End Sub

    Private Sub CmdSel_Click(sender As Object, e As EventArgs) Handles CmdSel.Click, LstCod.DoubleClick
        If LstCod.SelectedItems.Count = 0 Then Exit Sub
        SelCD = LstCod.SelectedItems(0).Text
        SelNM = LstCod.SelectedItems(0).SubItems(1).Text
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BSCINQ1F_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LstCod.Focus()
    End Sub

End Class
