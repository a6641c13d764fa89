Imports System.IO

''' <summary>
''' Folder settings (BscPara.config): the paths PG_StartUp checks and the database. START opens it
''' with 1 when its start-up check fails, and then checks again; there Cancel ends START. The menu
''' opens it with no argument.
''' </summary>
Public Class BSCDIRF
    Private ReadOnly StartMode As Integer

    Public Sub New()
        Me.New(0)
    End Sub

    Public Sub New(ByVal mode As Integer)
        InitializeComponent()
        StartMode = mode
        If appSettings Is Nothing Then appSettings = New BscSettings
        With appSettings
            Dim values() As String = {.SqlPath, .PrtPath, .PrpPath, .OutPath, .CsvPath, .BakPath, .DBPATH, .DataBase}
            For i As Integer = 0 To 7
                TxtDir(i).Text = values(i)
            Next
        End With
    End Sub

    ''' <summary>Each folder gets its trailing separator, since a file name is appended to it as it is.</summary>
    Private Function DirText(ByVal i As Integer) As String
        Dim s As String = Trim(TxtDir(i).Text)
        If s <> "" AndAlso Not s.EndsWith("/") AndAlso Not s.EndsWith("\") Then s &= Path.DirectorySeparatorChar
        Return s
    End Function

    Private Sub CmdOk_Click(sender As Object, e As EventArgs) Handles CmdOk.Click
        With appSettings
            .SqlPath = DirText(0)
            .PrtPath = DirText(1)
            .PrpPath = DirText(2)
            .OutPath = DirText(3)
            .CsvPath = DirText(4)
            .BakPath = DirText(5)
            .DBPATH = DirText(6)
            .DataBase = Trim(TxtDir(7).Text)
            .Update()
        End With
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        Me.Close()
        If StartMode = 1 Then Environment.Exit(0)
    End Sub
End Class
