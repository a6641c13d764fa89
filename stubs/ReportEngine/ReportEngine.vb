' Stand-in for the report engine: its ActiveX preview control (AxWfr2016c.AxWfrControl) and its
' COM object (ProgId "Wfr.Preview.3"), which can't be had here. It does not read the engine's
' .wfr layouts: it shows and prints the data the program imports (its CSV files) as plain tables,
' one table after another, a fixed number of rows a page.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Wfr

    ''' <summary>What both faces of the engine share: the opened layout, the imported data, the options.</summary>
    Public Class WfrReport
        Public Const RowsPerPage As Integer = 40
        Public Template As String = ""
        Public Title As String = ""
        Public LastError As String = ""
        Public ReadOnly Tables As New List(Of KeyValuePair(Of String, List(Of String())))
        Public ReadOnly Options As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly Pages As New List(Of KeyValuePair(Of Integer, Integer))

        Public Sub Open(ByVal path As String)
            Template = path
            Tables.Clear()
            Pages.Clear()
            If Not File.Exists(path) Then LastError = "レイアウトがありません: " & path
        End Sub

        Public Sub Import(ByVal name As String, ByVal kind As Integer, ByVal file As String)
            Dim rows As New List(Of String())
            Using p As New FileIO.TextFieldParser(file, Text.Encoding.UTF8)
                p.SetDelimiters(",")
                p.HasFieldsEnclosedInQuotes = True
                While Not p.EndOfData
                    rows.Add(p.ReadFields())
                End While
            End Using
            Tables.Add(New KeyValuePair(Of String, List(Of String()))(name, rows))
            Pages.Clear()
        End Sub

        Public Sub SetPrintOption(ByVal name As String, ByVal value As String)
            If name = "Init" Then Options.Clear()
            Options(name) = value
        End Sub

        ''' <summary>Each page is (table index, first row); a table takes at least one page.</summary>
        Public ReadOnly Property PageCount As Integer
            Get
                If Pages.Count = 0 Then
                    For t As Integer = 0 To Tables.Count - 1
                        Dim r As Integer = 1
                        Do
                            Pages.Add(New KeyValuePair(Of Integer, Integer)(t, r))
                            r += RowsPerPage
                        Loop While r < Tables(t).Value.Count
                    Next
                    If Pages.Count = 0 Then Pages.Add(New KeyValuePair(Of Integer, Integer)(-1, 0))
                End If
                Return Pages.Count
            End Get
        End Property

        ''' <summary>Draws page no (1-based).</summary>
        Public Sub DrawPage(ByVal g As Graphics, ByVal area As Rectangle, ByVal no As Integer)
            no = Math.Max(1, Math.Min(no, PageCount))
            Dim pg As KeyValuePair(Of Integer, Integer) = Pages(no - 1)
            Using f As New Font(FontFamily.GenericSansSerif, 9), fb As New Font(FontFamily.GenericSansSerif, 11, FontStyle.Bold)
                Dim y As Single = area.Top
                g.DrawString(Title & "  (" & no & " / " & PageCount & ")", fb, Brushes.Black, area.Left, y)
                y += fb.GetHeight(g) * 1.5F
                If pg.Key < 0 Then
                    g.DrawString(If(LastError <> "", LastError, "データがありません"), f, Brushes.Black, area.Left, y)
                    Return
                End If
                Dim t = Tables(pg.Key)
                g.DrawString(t.Key, fb, Brushes.Black, area.Left, y)
                y += fb.GetHeight(g) * 1.2F
                Dim cols As Integer = 0
                For Each r In t.Value
                    cols = Math.Max(cols, r.Length)
                Next
                Dim w As Single = area.Width / Math.Max(1, Math.Min(cols, 10))
                Dim rowsOnPage As New List(Of String())
                If t.Value.Count > 0 Then rowsOnPage.Add(t.Value(0))
                For i As Integer = pg.Value To Math.Min(pg.Value + RowsPerPage, t.Value.Count) - 1
                    rowsOnPage.Add(t.Value(i))
                Next
                For Each r In rowsOnPage
                    For c As Integer = 0 To Math.Min(r.Length, 10) - 1
                        ' Cut to the column by hand: Mono's printer graphics draw nothing into a layout
                        ' rectangle or a clip.
                        Dim s As String = r(c)
                        While s <> "" AndAlso g.MeasureString(s, f).Width > w - 2
                            s = s.Substring(0, s.Length - 1)
                        End While
                        g.DrawString(s, f, Brushes.Black, area.Left + c * w, y)
                    Next
                    y += f.GetHeight(g) * 1.3F
                Next
            End Using
        End Sub

        ''' <summary>Prints pages from-to ("Range=a-b"; 0-0 or none is every page) on the named printer.</summary>
        Public Sub PrintOut(ByVal printer As String, ByVal range As String)
            Dim first As Integer = 1, last As Integer = PageCount
            If range IsNot Nothing AndAlso range.StartsWith("Range=") Then
                Dim ab() As String = range.Substring(6).Split("-"c)
                If Val(ab(0)) > 0 Then first = CInt(Val(ab(0)))
                If ab.Length > 1 AndAlso Val(ab(1)) > 0 Then last = Math.Min(last, CInt(Val(ab(1))))
            End If
            Dim no As Integer = first
            Using doc As New PrintDocument
                If printer <> "" Then doc.PrinterSettings.PrinterName = printer
                doc.DocumentName = Title
                doc.DefaultPageSettings.Landscape = Options.ContainsKey("Orient") AndAlso Options("Orient") = "landscape"
                AddHandler doc.PrintPage, Sub(s, e)
                                              DrawPage(e.Graphics, e.MarginBounds, no)
                                              no += 1
                                              e.HasMorePages = no <= last
                                          End Sub
                Try
                    doc.Print()
                Catch ex As Exception
                    LastError = ex.Message
                    Throw
                End Try
            End Using
        End Sub
    End Class

    ''' <summary>The engine's COM object, made by CreateObject("Wfr.Preview.3"): prints without a preview.</summary>
    <ProgId("Wfr.Preview.3"), ComVisible(True)>
    Public Class Preview
        Private ReadOnly Report As New WfrReport

        Public Sub SetErrorMode(ByVal mode As Integer)
        End Sub

        Public Sub Open(ByVal path As String)
            Report.Open(path)
        End Sub

        Public Sub Import(ByVal name As String, ByVal kind As Integer, ByVal file As String)
            Report.Import(name, kind, file)
        End Sub

        Public Property Title As String
            Get
                Return Report.Title
            End Get
            Set(ByVal value As String)
                Report.Title = value
            End Set
        End Property

        Public Sub SetPrintOption(ByVal name As String, ByVal value As String)
            Report.SetPrintOption(name, value)
        End Sub

        Public Sub PrintOut(ByVal kind As Integer, Optional ByVal printer As String = Nothing, Optional ByVal range As String = Nothing)
            Report.PrintOut(If(printer, If(Report.Options.ContainsKey("Printer"), Report.Options("Printer"), "")), range)
        End Sub

        Public Function GetLastErrorMsg() As String
            Return Report.LastError
        End Function
    End Class
End Namespace

Namespace AxWfr2016c

    ''' <summary>The engine's preview control: pages are numbered from 1 (version 3, release 136).</summary>
    Public Class AxWfrControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly Report As New Wfr.WfrReport
        Private PageNo As Integer = 1
        Private Zoom As Integer = 100

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub SetErrorMode(ByVal mode As Integer)
        End Sub

        Public Sub Open(ByVal path As String)
            Report.Open(path)
        End Sub

        Public Property Title As String
            Get
                Return Report.Title
            End Get
            Set(ByVal value As String)
                Report.Title = value
            End Set
        End Property

        Public Sub Import(ByVal name As String, ByVal kind As Integer, ByVal file As String)
            Report.Import(name, kind, file)
        End Sub

        Public Sub SetPrintOption(ByVal name As String, ByVal value As String)
            Report.SetPrintOption(name, value)
        End Sub

        ''' <summary>Zoom takes a percentage, "adjustwidth" or "whole"; other options are kept only.</summary>
        Public Sub SetOption(ByVal name As String, ByVal value As Object)
            If name = "Zoom" AndAlso IsNumeric(value) Then Zoom = CInt(value)
            If name = "Zoom" AndAlso Not IsNumeric(value) Then Zoom = 100
            Invalidate()
        End Sub

        Public Function Create() As Integer
            PageNo = 1
            Invalidate()
            Return 0
        End Function

        Public Function GetVersionInfo(ByVal kind As Integer) As Integer
            Return If(kind = 1, 3, 136)
        End Function

        Public Function GetPageNo() As Integer
            Return PageNo
        End Function

        Public Sub SetPageNo(ByVal no As Integer)
            PageNo = Math.Max(1, Math.Min(no, Report.PageCount))
            Invalidate()
        End Sub

        Public Function GetPageCount() As Integer
            Return Report.PageCount
        End Function

        Public Sub Close()
            Report.Open("")
        End Sub

        Public Function GetLastErrorMsg() As String
            Return Report.LastError
        End Function

        Public Sub PrintOut(ByVal kind As Integer, ByVal printer As String, ByVal range As String)
            Report.PrintOut(printer, range)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.Clear(Color.White)
            e.Graphics.ScaleTransform(Zoom / 100.0F, Zoom / 100.0F)
            Report.DrawPage(e.Graphics, New Rectangle(20, 20, 760, 1060), PageNo)
        End Sub
    End Class
End Namespace
