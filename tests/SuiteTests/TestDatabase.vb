Imports System.IO
Imports System.Data.SQLite
Imports PELROTEC

''' <summary>
''' A copy of the shipped database with the shipped definitions loaded, as PG_StartUp sets them up;
''' Dispose puts the shared settings back and deletes the copy.
''' </summary>
Public Class TestDatabase
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot()
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "suite-db-" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar

    Private Shared Function FindRoot() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(dir.FullName, "data", "DB", "BSCDATA.db"))
            dir = dir.Parent
        End While
        Return dir.FullName
    End Function

    Public Sub New()
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(Root, "data", "DB", "BSCDATA.db"), Folder & "BSCDATA.db")
        ZALBEFENStart.appSettings = New BscSettings
        ZALBEFENStart.appSettings.SqlPath = Path.Combine(Root, "data", "SQL") & Path.DirectorySeparatorChar
        ZALBEFENStart.appSettings.DBPATH = Folder
        ZALBEFENStart.appSettings.DataBase = "BSCDATA.db"
        ZALBEFENStart.appSettings.PrtPath = Folder : ZALBEFENStart.appSettings.PrpPath = Folder
        ZALBEFENStart.appSettings.OutPath = Folder : ZALBEFENStart.appSettings.CsvPath = Folder
        If ZALBEFENStart.FILTBL_SET() <> 0 Then Throw New InvalidOperationException(ZALBEFENStart.DlgMSG)
        ZALBEFENStart.MSTKAI.Read()
    End Sub

    ''' <summary>Runs SQL on the copy, values as @p0, @p1 ...; gives back the rows.</summary>
    Public Function Sql(ByVal text As String, ParamArray values() As Object) As List(Of Object())
        Dim rows As New List(Of Object())
        Using cn As New SQLiteConnection(ZALBEFENStart.GetConnectionString()), cm As SQLiteCommand = cn.CreateCommand()
            cn.Open()
            cm.CommandText = text
            For i As Integer = 0 To values.Length - 1
                cm.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using dr = cm.ExecuteReader()
                While dr.Read()
                    Dim row(dr.FieldCount - 1) As Object
                    dr.GetValues(row)
                    rows.Add(row)
                End While
            End Using
        End Using
        Return rows
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ZALBEFENStart.ExeArgument.Clear()
        ZALBEFENStart.appSettings = New BscSettings
        SQLiteConnection.ClearAllPools()
        Directory.Delete(Folder, True)
    End Sub
End Class
