' Date picker dialog: the caller may set InitDate as yyyyMMdd before showing it and reads RtnDate
' after it closes. RtnDate starts as today. Each selection change is handled on the next
' application idle, which stores the chosen day as yyyyMMdd and bolds it. The button and a double
' click both just close the form.
Imports PELROTEC

Public Class CalenderF
    Private _InitDate As String = Nothing
    Private _RtnDate As String = Nothing
    Private SelDate As Date

    Public WriteOnly Property InitDate() As String
        Set(value As String)
            _InitDate = value
        End Set
    End Property
    Public ReadOnly Property RtnDate() As String
        Get
            Return _RtnDate
        End Get
    End Property
    Private Sub CalenderF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(500, 460)
        _RtnDate = Format(Now, "yyyyMMdd")
        ' In VB an unset Nothing compares equal to "", so it falls through to today. Any other
        ' value needs eight digits forming a real date, or CInt or New Date throws.
        If _InitDate <> "" Then
            MonthCalendar1.SetDate(New Date(CInt(Mid(_InitDate, 1, 4)), CInt(Mid(_InitDate, 5, 2)), CInt(Mid(_InitDate, 7, 2))))
        Else
            MonthCalendar1.SetDate(Date.Today)
        End If
        MonthCalendar1.MaxSelectionCount = 1
        PELROTEC.BSCSHR.Focus_Set(BtnDat06)
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        SelDate = MonthCalendar1.SelectionRange.Start.Date
        ' Deferred to idle, and the handler removes itself first, so each added handler runs once.
        AddHandler Application.Idle, AddressOf SetBoldDate
    End Sub

    Private Sub SetBoldDate(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf SetBoldDate
        ' yyyyMMdd, whatever the culture's short date pattern.
        _RtnDate = Format(MonthCalendar1.SelectionRange.Start, "yyyyMMdd")
        ' Replaces the whole bolded list, so only the latest selection stays bold.
        MonthCalendar1.BoldedDates = New DateTime() {SelDate}
        MonthCalendar1.UpdateBoldedDates()
        PELROTEC.BSCSHR.Focus_Set(BtnDat06)
    End Sub

    Private Sub BtnDat06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDat06.Click
        Me.Close()
    End Sub

    Private Sub MonthCalendar1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthCalendar1.DoubleClick
        Me.Close()
    End Sub


End Class
