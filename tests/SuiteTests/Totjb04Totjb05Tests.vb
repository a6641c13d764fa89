Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports PELROTEC
Imports Xunit

''' <summary>
''' The fee screens TOTJB04 and TOTJB05 on a copy of the database, started the way their code allows in
''' debug mode: on the fixed case 2019-01112, land, 登記 08.
''' </summary>
Public MustInherit Class FeeTableTestBase
    Inherits FeeScreenTestBase

    Protected Sub New()
        ' Every test in these classes works on the case 2019 / 01112 / 0 / 08.
        MyBase.New("2019", "01112", "0", "08")
    End Sub

    ''' <summary>The stored lines of the case as "table,row,count,rate,price,amount".</summary>
    Protected Function Lines(table As Integer) As List(Of String)
        ' Columns 4 to 9 of the table, for year 2019, sorted by table then row:
        ' "0,00,3,100,5000,15000" is table A, row 00, count 3, rate 100, price 5000, amount 15000.
        Return db.Sql("SELECT " & String.Join(",", Enumerable.Range(4, 6).Select(Function(i) BSCSHR.FILITM(table, i))) &
                      " FROM " & BSCSHR.FILTBL(table) & " WHERE " & BSCSHR.FILITM(table, 0) & " = '2019' ORDER BY 1, 2").
            Select(Function(r) String.Join(",", r.Select(Function(v) v.ToString()))).ToList()
    End Function

    Protected Sub ClickLabel(name As String)
        ' Labels have no PerformClick, so the protected Control.OnClick is called through
        ' reflection to raise their Click handlers; DoEvents then lets the focus change it causes
        ' take effect.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(name), {EventArgs.Empty})
        Application.DoEvents()
    End Sub
End Class

''' <summary>TOTJB04 基礎測量: count × rate × unit price per row in panels A-C, 21 rows each, 5 shown.</summary>
<Collection("PELROTEC shared state")>
Public Class Totjb04Tests
    Inherits FeeTableTestBase

    Public Sub New()
        ' Unit prices for codes 01 and 02: panel A is expected to show 5000 and panel B 2000.
        Insert(BSCSHR.MTNK, "0", "2", "01", "登記基準点測量", 5000)
        Insert(BSCSHR.MTNK, "0", "2", "02", "多角点測量", 2000)
        Open(Function() New DatedEntryPanels.BalanceDisplayForm)
    End Sub

    <Fact>
    Public Sub LoadsUnitPricesAndComputesRowAmountsAndTotal()
        Assert.Equal("事件簿入力（基礎測量）", CType(Ctl("HeaderControl1"), HeaderControl).FormTitle)
        Assert.Equal("5,000", Ctl("TxtTa200").Text.Trim)
        ' Count 3 at the default rate of 100 and a price of 5000 gives 3 × 5000 = 15,000, and the
        ' cursor moves to the rate.
        Press(Keys.Enter, "TxtTa000", "3")
        Assert.Same(Ctl("TxtTa100"), form.ActiveControl)
        Assert.Equal("15,000", Ctl("LblDtA00").Text)
        ' A rate of 50 halves the row: 3 × 5000 × 50 / 100 = 7,500.
        Press(Keys.Enter, Nothing, "50")
        Assert.Equal("7,500", Ctl("LblDtA00").Text)
        ' A count of 0 skips the rest of the panel.
        Press(Keys.Enter)
        Assert.Same(Ctl("TxtTb000"), form.ActiveControl)
        ' Panel B count 2 × 2000 = 4,000, and the total is 7,500 + 4,000 = 11,500.
        Press(Keys.Enter, Nothing, "2")
        Assert.Equal("4,000", Ctl("LblDtB00").Text)
        Assert.Equal("11,500", Ctl("LblDpA02").Text)
        Assert.Equal(11500L, Panel().JB04_0)
    End Sub

    <Fact>
    Public Sub F3SavesRowsAndTotalWhichReopenShowsAndF9DropsEdits()
        Press(Keys.Enter, "TxtTa000", "3")
        Press(Keys.Enter, "TxtTb000", "2")
        Press(Keys.F3)
        Assert.Same(Ctl("TxtTa000"), form.ActiveControl)
        ' Both panels are stored at rate 100.
        Assert.Equal({"0,00,3,100,5000,15000", "1,00,2,100,2000,4000"}, Lines(BSCSHR.JB04))
        ' JB01 column 13 receives the screen total, 15,000 + 4,000 = 19,000.
        Assert.Equal(19000L, CLng(Stored(BSCSHR.JB01, 13)))

        ' A new instance reads back what F3 stored.
        Open(Function() New DatedEntryPanels.BalanceDisplayForm)
        Assert.Equal("3", Ctl("TxtTa000").Text.Trim)
        Assert.Equal("19,000", Ctl("LblDpA02").Text)
        Press(Keys.Enter, "TxtTa000", "9")
        ' F9 drops the unsaved 9 and shows the saved count and total again.
        Press(Keys.F9)
        Assert.Equal("3", Ctl("TxtTa000").Text.Trim)
        Assert.Equal("19,000", Ctl("LblDpA02").Text)
    End Sub

    <Fact>
    Public Sub OutOfRangeCountAndRateAreRefusedAndTheCursorStays()
        ' A count of 1000 is over the limit and the cursor stays on it.
        Press(Keys.Enter, "TxtTa000", "1000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtTa000"), form.ActiveControl)
        Press(Keys.Enter, Nothing, "1")
        ' Count 1 is accepted, so the negative rate is the value refused.
        Press(Keys.Enter, Nothing, "-5")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtTa100"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub EntryPastTheFifthRowScrollsThePanelAndSavesTheSixthRow()
        For row As Integer = 0 To 4
            ' Only the first count is named; each Enter on the rate afterwards moves to the next
            ' row's count.
            Press(Keys.Enter, If(row = 0, "TxtTa000", Nothing), "1")
            Press(Keys.Enter)
        Next
        ' Five rows fit the panel, so entering past row 4 scrolls it by one, and TxtTa004 now
        ' holds row 05.
        Assert.Equal(1, CType(Ctl("VSBar1"), VScrollBar).Value)
        Assert.Same(Ctl("TxtTa004"), form.ActiveControl)
        Press(Keys.Enter, Nothing, "6")
        Press(Keys.F3)
        Assert.Contains("0,05,6,100,5000,30000", Lines(BSCSHR.JB04))
        ' Row 05 is 6 × 5000 = 30,000, and the five rows before it at 5,000 each bring the total
        ' to 55,000.
        Assert.Equal(55000L, CLng(Stored(BSCSHR.JB01, 13)))
    End Sub

    <Fact>
    Public Sub ClickingTheLabelBesideTheUnitPriceReachesIt()
        ClickLabel("LblBa200")
        Assert.Same(Ctl("TxtTa200"), form.ActiveControl)
        Press(Keys.Enter, "TxtTa000", "2")
        ClickLabel("LblBa200")
        Press(Keys.Enter, Nothing, "6000")
        ' With the price set to 6000 by way of the label, count 2 gives 12,000.
        Assert.Equal("12,000", Ctl("LblDtA00").Text)
    End Sub

    <Fact>
    Public Sub HelpFromTheRegisterOpensTheManualAtTheLandPage()
        ' A viewer on the path that notes the page it is asked for.
        Dim noted As String = NotingProgram("Acrobat.exe", "$2"), keep As String = Environment.GetEnvironmentVariable("PATH")
        ' Set as if the screen had been reached from the register with this case's keys.
        ZALBEFENStart.ExeArgument.PgName = "TOTJB01"
        ZALBEFENStart.ExeArgument.SendCode1 = "201901112008"
        Try
            ' The folder holding the noting program is put first on PATH, so it is found before
            ' any installed viewer.
            Environment.SetEnvironmentVariable("PATH", db.Folder & Path.PathSeparator & keep)
            ClickLabel("HelpBtn")
            ' The viewer runs in its own process, so its note is waited for up to 50 × 100 ms.
            For i As Integer = 1 To 50
                If File.Exists(noted) Then Exit For
                Threading.Thread.Sleep(100)
            Next
        Finally
            ' PATH is restored even when the click throws.
            Environment.SetEnvironmentVariable("PATH", keep)
        End Try
        Assert.Equal("page=25", File.ReadAllText(noted).Trim)
    End Sub

    <Fact>
    Public Sub HardCopyThatGetsNoScreenCaptureEndsAndTheScreenStays()
        ' Printing is confirmed and the print dialog accepted; Alt+PrintScreen puts no bitmap on this display's clipboard.
        Answer(Sub(w)
                   w.DialogResult = DialogResult.Yes
                   Answer(Sub(p) p.DialogResult = DialogResult.OK)
               End Sub)
        ClickLabel("HardCopyBtn")
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub BuildingPageTotalGoesToItsOwnColumn()
        Press(Keys.Enter, "TxtTa000", "3")
        ' DAT_PUT is called directly with the third key "1" instead of the case's own "0".
        GetType(DatedEntryPanels.BalanceDisplayForm).GetMethod("DAT_PUT", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {0, "1", "08"})
        Dim rows = db.Sql("SELECT " & BSCSHR.FILITM(BSCSHR.JB01, 12) & "," & BSCSHR.FILITM(BSCSHR.JB01, 13) & " FROM " & BSCSHR.FILTBL(BSCSHR.JB01) &
                          " WHERE " & BSCSHR.FILITM(BSCSHR.JB01, 2) & " = '1'")
        Assert.NotEmpty(rows)
        Assert.Equal(15000L, CLng(rows(0)(0)))
        ' With third key "1" the amount goes into column 12, and column 13, which took the total
        ' of the "0" case in the F3 test, stays 0.
        Assert.Equal(0L, CLng(rows(0)(1)))
    End Sub
End Class

''' <summary>TOTJB05 民有地境界: tables A-C (8 rows, 4 shown) and D 連絡立会 (8 rows, 2 shown).</summary>
<Collection("PELROTEC shared state")>
Public Class Totjb05Tests
    Inherits FeeTableTestBase

    Public Sub New()
        ' Prices for code 01 of table A and code 04 of table D.
        Insert(BSCSHR.MTNK, "0", "3", "01", "立会確認", 8000)
        Insert(BSCSHR.MTNK, "0", "3", "04", "連絡調整・立会", 3000)
        Open(Function() New App.ValueTables.FeeEntryForm)
    End Sub

    ''' <summary>A row 0 count 2, then empty counts through A, B and C down to D row 0 count 1.</summary>
    Private Sub EnterAAndD()
        Press(Keys.Enter, "TxtTa000", "2")
        ' Accepts the rate of row 0; the next Enter on the empty row 1 count leaves table A.
        Press(Keys.Enter)
        Press(Keys.Enter)
        Assert.Same(Ctl("TxtTb000"), form.ActiveControl)
        ' Empty counts in tables B and C pass the cursor on to table D.
        Press(Keys.Enter)
        Press(Keys.Enter)
        Assert.Same(Ctl("TxtTd000"), form.ActiveControl)
        Press(Keys.Enter, Nothing, "1")
    End Sub

    <Fact>
    Public Sub LoadsUnitPricesAndComputesAmountsAndTotalOverAllFourTables()
        Assert.Equal("8,000", Ctl("TxtTa200").Text.Trim)
        Assert.Equal("3,000", Ctl("TxtTd200").Text.Trim)
        EnterAAndD()
        Assert.Equal("16,000", Ctl("LblDtA00").Text)
        Assert.Equal("3,000", Ctl("LblDtD00").Text)
        ' Table A 2 × 8000 = 16,000 plus table D 1 × 3000 = 3,000 gives 19,000.
        Assert.Equal("19,000", Ctl("LblDpA02").Text)
        Assert.Equal(19000L, Panel().JB05)
    End Sub

    <Fact>
    Public Sub F3SavesRowsAndTotalWhichReopenShowsAndF9DropsEdits()
        EnterAAndD()
        Press(Keys.F3)
        Assert.Equal({"0,00,2,100,8000,16000", "3,00,1,100,3000,3000"}, Lines(BSCSHR.JB05))
        ' TOTJB05 stores its total in JB01 column 14, where TOTJB04 uses column 13.
        Assert.Equal(19000L, CLng(Stored(BSCSHR.JB01, 14)))

        Open(Function() New App.ValueTables.FeeEntryForm)
        Assert.Equal("1", Ctl("TxtTd000").Text.Trim)
        Assert.Equal("19,000", Ctl("LblDpA02").Text)
        Press(Keys.Enter, "TxtTd000", "5")
        Press(Keys.F9)
        Assert.Equal("19,000", Ctl("LblDpA02").Text)
    End Sub

    <Fact>
    Public Sub OutOfRangeCountAndRateAreRefusedAndTheCursorStays()
        Press(Keys.Enter, "TxtTa000", "1000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Press(Keys.Enter, Nothing, "1")
        Press(Keys.Enter, Nothing, "-10")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtTa100"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub UpFromTheFunctionKeysReachesTheLastFilledShownRowOfTableD()
        For row As Integer = 0 To 2
            ' Three stored rows in table D, one more than it shows.
            Insert(BSCSHR.JB05, "2019", "01112", "0", "08", "3", Format(row, "00"), 1, 100, 3000, 3000)
        Next
        Open(Function() New App.ValueTables.FeeEntryForm)
        Press(Keys.Up, "CmdFky0")
        ' Up from the function keys lands in row 1's rate, row 1 being the last of the two shown
        ' rows that holds data.
        Assert.Same(Ctl("TxtTd101"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub ClickingTheLabelBesideTableDsRateReachesIt()
        ClickLabel("LblBd100")
        Assert.Same(Ctl("TxtTd100"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub SansyoButtonShowsTheReferenceAboveIt()
        Dim shown As SANSYO.SANSYOF = Nothing
        ' The reference dialog is modal, so a timer finds it from inside its loop and presses its
        ' BtnDat00.
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    shown = Application.OpenForms.OfType(Of SANSYO.SANSYOF).FirstOrDefault()
                                    If shown Is Nothing Then Exit Sub
                                    answer.Stop()
                                    shown.BtnDat00.PerformClick()
                                End Sub
        answer.Start()
        CType(Ctl("BtnSansyo"), Button).PerformClick()
        answer.Dispose()
        Assert.NotNull(shown)
        ' Once the dialog closes, focus is back on the first count of table A.
        Assert.Same(Ctl("TxtTa000"), form.ActiveControl)
    End Sub
End Class
