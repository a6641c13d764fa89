Imports System.IO
Imports System.Text
Imports PELROTEC
Imports Xunit

''' <summary>The list printing TOTPPRT (its five report writers) and the printer settings, on a copy of
''' the database with four cases.</summary>
<Collection("PELROTEC shared state")>
Public Class TotpprtTests
    Implements IDisposable

    ''' <summary>
    ''' Each test builds its own database copy here, and Dispose removes it.
    ''' </summary>
    Private ReadOnly db As New TestDatabase

    Public Sub New()
        ' Only introducer 00002 is inserted. The other introducer name in the results is not
        ' inserted by this test.
        db.Sql("INSERT INTO INTRODU VALUES ('00002','海野建設')")
        ' Year, number, client, place, 法人区分, 受託, 申請, 請求, 代受, tax kind, rate, introducer, sender.
        For Each c In {({"2026", "00001", "山田　一郎", "東京都中央区1-1", 2, "20260401", "20260410", "20260415", "20260420", 1, "00001", "01"}),
                       ({"2026", "00002", "株式会社川田", "東京都港区2-2", 1, "20260405", "20260411", "20260428", "20260425", 1, "00000", "02"}),
                       ({"2026", "00003", "佐藤　花子", "横浜市西区3-3", 2, "20260320", "", "20260430", "20260510", 0, "00002", "01"}),
                       ({"2025", "00010", "鈴木　次郎", "川崎市4-4", 2, "20250901", "", "20251001", "20260415", 1, "00001", "01"})}
            db.Sql("INSERT INTO JIKENBO00 (JB00_000,JB00_001,JB00_002,JB00_004,JB00_007,JB00_009,JB00_010,JB00_011,JB00_013,JB00_014,JB00_015,JB00_016,JB00_017,JB00_030,JB00_031,JB00_032)" &
                   " VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,'',@p7,@p8,@p9,10,@p10,0,@p11,'')", c)
        Next
        ' Year, number, 報酬区分, 登記区分 = 集計コード, 資料調査等, 境界調査, 基礎測量, 申請手続, 書類作成等, 値引額, 立替金等.
        For Each d In {({"2026", "00001", "0", "02", 30000, 20000, 0, 10000, 0, 5000, 3000}),
                       ({"2026", "00002", "0", "01", 50000, 0, 40000, 15000, 0, 0, 2000}),
                       ({"2026", "00002", "1", "01", 0, 0, 0, 25000, 8000, 0, 1000}),
                       ({"2026", "00003", "0", "05", 20000, 0, 0, 9000, 0, 0, 0}),
                       ({"2025", "00010", "1", "03", 10000, 0, 0, 5000, 0, 0, 0})}
            db.Sql("INSERT INTO JIKENBO01 (JB01_000,JB01_001,JB01_002,JB01_003,JB01_004,JB01_010,JB01_011,JB01_012,JB01_013,JB01_014,JB01_015,JB01_016,JB01_017,JB01_018,JB01_019,JB01_020,JB01_021,JB01_022,JB01_023)" &
                   " VALUES (@p0,@p1,@p2,@p3,@p3,@p4,0,@p5,@p6,0,0,0,0,@p7,@p8,0,@p9,@p10,'')", d)
        Next
        ' The conditions as the screen hands them on with its defaults (TOTPPRTF CLR_SUB, CmdFky_Click).
        BSCSHR.PrtKbn = 3 : BSCSHR.PrtKbn2 = 9 : BSCSHR.PrtKbn3 = 9 : BSCSHR.PrtKbn4 = 0
        ' PrtScd1 and PrtEcd1 bound year and number together. The earlier-year case's 202500010 is
        ' below 202600000, so it is left out of every report.
        BSCSHR.PrtScd1 = "202600000" : BSCSHR.PrtEcd1 = "999999999"
        BSCSHR.PrtScd2 = "" : BSCSHR.PrtEcd2 = "" : BSCSHR.PrtScd3 = "" : BSCSHR.PrtEcd3 = ""
        BSCSHR.PrtScd4 = "" : BSCSHR.PrtEcd4 = "" : BSCSHR.PrtScd5 = "00" : BSCSHR.PrtEcd5 = "97"
        BSCSHR.PrtScd6 = "00000" : BSCSHR.PrtEcd6 = "99999" : BSCSHR.PrtScd7 = "" : BSCSHR.PrtEcd7 = ""
        BSCSHR.PrtScd8 = "00" : BSCSHR.PrtEcd8 = "99"
        BSCSHR.PrtMode = 0 : BSCSHR.PrtStp = 0 : BSCSHR.PrtOutFlg = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resetting the shared BSCSHR print fields lets the next test in the collection start from
        ' defaults.
        BSCSHR.PrtMode = 0 : BSCSHR.PrtKbn = 0 : BSCSHR.PrtOutFlg = 0
        BSCSHR.uFileName = "" : BSCSHR.mFileName = "" : BSCSHR.G_RPT_TTL = "" : BSCSHR.G_FIL_NAM = ""
        db.Dispose()
    End Sub

    ' Runs a report writer as BSCSELF does and reads back its CSV: the header, then the rows.
    Private Function Print(title As String, writer As Action(Of Label)) As List(Of String())
        ' The writer reads its title from G_RPT_TTL and sets mFileName to the CSV it wrote.
        ' TextFieldParser then splits it, quoted fields included.
        BSCSHR.G_RPT_TTL = title
        writer(New Label)
        Dim rows As New List(Of String())
        Using p As New FileIO.TextFieldParser(BSCSHR.mFileName, Encoding.Default)
            p.SetDelimiters(",")
            While Not p.EndOfData
                rows.Add(p.ReadFields())
            End While
        End Using
        Return rows
    End Function

    Private Shared Function Column(rows As List(Of String()), caption As String) As String()
        ' IndexOf gives -1 for a missing caption, and r(-1) then throws, failing the test.
        Dim i As Integer = Array.IndexOf(rows(0), caption)
        Return rows.Skip(1).Select(Function(r) r(i)).ToArray()
    End Function

    <Fact>
    Public Sub JikenboListsEveryDetailOfTheYearsFromTheStartWithItsFeeTotalAndTheChosenShade()
        Dim rows = Print("事件簿", Sub(l) TOTPPRT.BSCPRT.GLBPRT1(l))
        ' The CSV is named after the title inside the database folder. Backslashes become slashes
        ' and the path is made full so it compares with Path.Combine.
        Assert.Equal(Path.Combine(db.Folder, "事件簿.csv"), Path.GetFullPath(BSCSHR.mFileName.Replace("\", "/")))
        Assert.EndsWith("事件簿.wfr", BSCSHR.uFileName)
        Assert.Equal({"2026-00003", "2026-00001", "2026-00002", "2026-00002"}, Column(rows, "番号"))
        ' The fee total is the five work amounts less the discount, with advances left out: 30,000
        ' + 20,000 + 10,000 − 5,000 = 55,000 for 00001, and 25,000 + 8,000 = 33,000 for 00002's
        ' second detail.
        Assert.Equal({"29000", "55000", "105000", "33000"}, Column(rows, "報酬額合計"))
        Assert.Equal({"3", "3", "3", "3"}, Column(rows, "色指定"))
        ' PrtOutFlg becomes 1 once rows are written. With no rows it stays 0.
        Assert.Equal(1, BSCSHR.PrtOutFlg)
    End Sub

    <Fact>
    Public Sub HousyuSyukeiSplitsTheFeesIntoWorkGroups()
        Dim rows = Print("報酬額集計表", Sub(l) TOTPPRT.BSCPRT.GLBPRT2(l))
        Assert.Equal({"2026-00003", "2026-00002", "2026-00001", "2026-00002"}, Column(rows, "番号"))
        ' The survey group adds 資料調査等 and 境界調査, so 00001 has 30,000 + 20,000 = 50,000. The
        ' surveying group is 基礎測量 alone.
        Assert.Equal({"20000", "50000", "50000", "0"}, Column(rows, "調査業務"))
        Assert.Equal({"0", "40000", "0", "0"}, Column(rows, "測量業務"))
        Assert.Equal({"0", "2000", "3000", "1000"}, Column(rows, "立替金"))
    End Sub

    <Fact>
    Public Sub NenkanSyukeiSumsEveryItemPerTaxKind()
        Dim rows = Print("年間集計表", Sub(l) TOTPPRT.BSCPRT.GLBPRT3(l))
        Assert.Equal(18, rows.Count - 1)
        ' Only 00003 has tax kind 0, so this row holds its one detail: 申請手続 9,000, fee total
        ' 29,000, no advances, one case.
        Dim inner = rows.Skip(1).Where(Function(r) r(2) = "内税対象分" AndAlso r(1) = "土地地積更正登記").Single()
        Assert.Equal({"9000", "29000", "0", "1"}, inner.Skip(4).Take(4))
        Dim outer = rows.Skip(1).Where(Function(r) r(2) = "外税対象分" AndAlso r(1) = "土地表題登記").Single()
        ' This outer-tax row is 00002's first detail: 15,000, fee total 105,000, advances 2,000,
        ' one case.
        Assert.Equal({"15000", "105000", "2000", "1"}, outer.Skip(4).Take(4))
    End Sub

    <Fact>
    Public Sub SyoukaisyaBetsuGivesOneRowPerCaseByIntroducerWithTheTax()
        Dim rows = Print("紹介者別集計表", Sub(l) TOTPPRT.BSCPRT.GLBPRT4(l))
        ' There is one row per case, so 00002's two details merge.
        Assert.Equal({"2026-00002", "2026-00001", "2026-00003"}, Column(rows, "番号"))
        Assert.Equal({"(未設定)", "山川不動産", "海野建設"}, Column(rows, "紹介者設定"))
        ' 105,000 + 33,000 = 138,000, and 10 % tax makes 151,800. Tax kind 0 means 00003's 29,000
        ' already includes tax, so 29,000 / 1.1 = 26,363.6 rounds to 26,364.
        Assert.Equal({"138000", "55000", "26364"}, Column(rows, "税抜報酬額"))
        Assert.Equal({"151800", "60500", "29000"}, Column(rows, "税込報酬額"))
    End Sub

    <Fact>
    Public Sub DaijuryoubiForAprilListsOnlyAprilPaymentsByDate()
        BSCSHR.PrtScd7 = "20260401" : BSCSHR.PrtEcd7 = "20260430"
        Dim rows = Print("代金受領日一覧表", Sub(l) TOTPPRT.BSCPRT.GLBPRT5(l))
        ' The earlier-year case's payment also falls in this range, but the year-and-number range
        ' still keeps it out. 00003's payment lies after the range.
        Assert.Equal({"20260420", "20260425"}, Column(rows, "代金受領年月日"))
        Assert.Equal({"2026-00001", "2026-00002"}, Column(rows, "番号"))
        ' For 00001: fee 55,000 + tax 5,500 + advances 3,000 = 63,500.
        Assert.Equal({"63500", "141732"}, Column(rows, "合計額"))
    End Sub

    <Fact>
    Public Sub CsvKeyWritesTheChosenFileWithTheQueryColumnsOnly()
        ' PrtMode 2 writes the CSV to G_FIL_NAM instead of the title-named file, with only the
        ' query's columns.
        BSCSHR.PrtMode = 2
        BSCSHR.G_FIL_NAM = db.Folder & "chosen.csv"
        Dim rows = Print("紹介者別集計表", Sub(l) TOTPPRT.BSCPRT.GLBPRT4(l))
        Assert.Equal(db.Folder & "chosen.csv", BSCSHR.mFileName)
        Assert.Equal("番号", rows(0)(0))
        Assert.DoesNotContain("色指定", rows(0))
        Assert.Equal(3, rows.Count - 1)
    End Sub

    <Fact>
    Public Sub ConditionsThatMatchNothingWriteOnlyTheHeadingAndPrintNothing()
        ' A one-day range past every payment matches nothing, so only the heading line is written.
        BSCSHR.PrtScd7 = "20300101" : BSCSHR.PrtEcd7 = "20300101"
        Dim rows = Print("代金受領日一覧表", Sub(l) TOTPPRT.BSCPRT.GLBPRT5(l))
        Assert.Single(rows)
        Assert.Equal(0, BSCSHR.PrtOutFlg)
    End Sub

    <Fact>
    Public Sub PrinterSettingsSavedAreTheSettingsLoadedBack()
        ' Settings as an earlier print left them: the PDF queue, landscape, both sides.
        File.WriteAllLines(db.Folder & "OLD.INI", {"[Printer]", "PrinterName=PDF", "Size_Kind=9", "Size_Name=A4", "Size_Width=827", "Size_Height=1169",
                                                   "Landscape=True", "Source_Kind=7", "Source_Name=", "Resolu_Kind=-4", "Resolu_X=300", "Resolu_Y=300",
                                                   "ColorMode=False", "Duplex=2"})
        ' loaded is filled from OLD.INI. Then the settings are saved to NEW.INI, a missing file is
        ' loaded, and NEW.INI is loaded again before reloaded is filled.
        Dim loaded As New PrintOptions, reloaded As New PrintOptions
        BSCPRT.LoadPrinterDef("OLD.INI")
        BSCPRT.WonderPrinterSet(loaded)
        BSCPRT.SavePrinterDef("NEW.INI")
        BSCPRT.LoadPrinterDef("NONE.INI")
        BSCPRT.LoadPrinterDef("NEW.INI")
        BSCPRT.WonderPrinterSet(reloaded)
        For Each opts In {loaded, reloaded}
            ' Landscape=True reads back as landscape and Duplex=2 as vertical.
            Assert.Equal({"PDF", "landscape", "vertical"}, {opts("Printer"), opts("Orient"), opts("Duplex")})
        Next
    End Sub

    ''' <summary>The report engine's print options, as WonderPrinterSet hands them on.</summary>
    Public Class PrintOptions
        Inherits Dictionary(Of String, String)
        ''' <summary>
        ''' Assigning through the indexer replaces an earlier value for the same name, where Add
        ''' would throw.
        ''' </summary>
        Public Sub SetPrintOption(name As String, value As String)
            Me(name) = value
        End Sub
    End Class

End Class

''' <summary>The TOTPPRT screen: its condition fields checked as Enter leaves them, started in the code's debug mode on 事件簿.</summary>
<Collection("PELROTEC shared state")>
Public Class TotpprtScreenTests
    Inherits ScreenTestBase

    Public Sub New()
        ' The debug start asks which list to print: 1, 事件簿.
        Dim answer As New Timer With {.Interval = 50}
        ' The debug prompt is modal and appears during Open, so the timer runs before it. It finds
        ' the first visible form other than the screen, types 1 into its first text box, and
        ' accepts. Disposing inside the tick makes it answer only once.
        AddHandler answer.Tick, Sub()
                                    Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not TypeOf f Is TOTPPRT.TOTPPRTF AndAlso f.Visible)
                                    If box Is Nothing Then Exit Sub
                                    answer.Dispose()
                                    box.Controls.OfType(Of TextBox).First().Text = "1"
                                    DirectCast(box.AcceptButton, Button).PerformClick()
                                End Sub
        answer.Start()
        Open(Function() New TOTPPRT.TOTPPRTF)
    End Sub

    <Fact>
    Public Sub EnterChecksThePrintTypeTheDateAndTheDateOrderAndTheCursorStays()
        For Each c In {({"TxtDat00", "6", "入力値が上限を越えています。データを確認して下さい。"}),
                       ({"TxtDat00", "0", "入力内容に誤りがあります。データを確認して下さい。"}),
                       ({"TxtDat06", "20240231", "日付に誤りがあります。データを確認して下さい。"})}
            ' A print type of 6 is over the limit, 0 is an input error, and an impossible day of
            ' the month gets the date message. The cursor stays each time.
            Press(Keys.Enter, c(0), c(1))
            Assert.Equal(c(2), Ctl("LblMsg1").Text)
            Assert.Same(Ctl(c(0)), form.ActiveControl)
        Next
        Press(Keys.Enter, "TxtDat06", "20240410")
        ' An end date before the start date is refused, and a later one moves the cursor on to
        ' TxtDat08.
        Press(Keys.Enter, "TxtDat07", "20240401")
        Assert.Equal("終了日付が開始日付より小さくなっています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Press(Keys.Enter, "TxtDat07", "20240420")
        Assert.Same(Ctl("TxtDat08"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub ABlankEndCodeTakesTheStartCode()
        Press(Keys.Enter, "TxtDat16", "00001")
        ' Enter on a blank end code copies in the start code and shows no message.
        Press(Keys.Enter, "TxtDat17", "")
        Assert.Equal("00001", Ctl("TxtDat17").Text)
        Assert.Equal("", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtDat18"), form.ActiveControl)
    End Sub
End Class
