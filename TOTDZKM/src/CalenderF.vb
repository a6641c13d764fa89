' A date-picker dialog. The caller sets InitDate as a yyyyMMdd string before showing it and reads
' RtnDate after it closes. Each selection change is recorded and bolded on the next idle pass, and
' the form closes on the button or on a double click.
Imports PELROTEC

Public Class CalenderF
    Dim _RtnDate As String = Nothing
    Dim _InitDate As String = Nothing
    Dim SelDate As Date
    Public WriteOnly Property InitDate() As String
        Set(ByVal Value As String)
            _InitDate = Value
        End Set
    End Property
    Public ReadOnly Property RtnDate() As String
        Get
            Return _RtnDate
        End Get
    End Property

    Private Sub CalenderF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Location = New Point(500, 460)
        ' Defaults to today, so closing without picking a date returns the current date.
        _RtnDate = Format(Now, "yyyyMMdd")
        If _InitDate <> "" Then
            ' Mid takes characters 1–4 as the year, 5–6 as the month and 7–8 as the day, and each
            ' piece is converted to a number implicitly.
            MonthCalendar1.SetDate(New Date(Mid(_InitDate, 1, 4), Mid(_InitDate, 5, 2), Mid(_InitDate, 7, 2)))
        Else
            MonthCalendar1.SetDate(Today)
        End If

        MonthCalendar1.MaxSelectionCount = 1
        Focus_Set(BtnDat06)
    End Sub
    ''旧日付選択処理
    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        SelDate = MonthCalendar1.SelectionRange.Start.Date

        ' Deferred to Application.Idle so the bolding runs after the calendar has finished its own
        ' handling of the change.
        AddHandler Application.Idle, AddressOf SetBoldDate

    End Sub
    Private Sub SetBoldDate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each DateChanged adds one subscription and each run removes one, so the work happens
        ' once per change.
        RemoveHandler Application.Idle, AddressOf SetBoldDate

        ' The Date becomes a yyyyMMdd string, whatever the current culture's short date format.
        _RtnDate = Format(MonthCalendar1.SelectionRange.Start, "yyyyMMdd")
        ' The new array replaces any earlier bold dates, so only the latest selection stays bold.
        MonthCalendar1.BoldedDates = New DateTime() {SelDate}
        MonthCalendar1.UpdateBoldedDates()

        Focus_Set(BtnDat06)
    End Sub

    Private Sub BtnDat06_Click(sender As Object, e As EventArgs) Handles BtnDat06.Click
        'リターン
        Me.Close()
    End Sub

    Private Sub MonthCalendar1_DoubleClick(sender As Object, e As EventArgs) Handles MonthCalendar1.DoubleClick
        Me.Close()
    End Sub
End Class
