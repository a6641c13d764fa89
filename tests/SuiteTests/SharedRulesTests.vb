Imports System.IO
Imports PELROTEC
Imports Xunit

''' <summary>The rules of the shared library PELROTEC that every program rests on.</summary>
<Collection("PELROTEC shared state")>
Public Class SharedRulesTests

    <Fact>
    Public Sub ArgumentBlockRoundTripsAndShortBlockFallsBackToDefaults()
        With ZALBEFENStart.ExeArgument
            .UserName = "ADMIN" : .ExeName = "START" : .PgName = "TOTJB01" : .AccKbn = 1 : .Kidosu = 2
            .SendCode1 = "K1" : .SendCode2 = "K2" : .BusyoCode = "B"
        End With
        Dim block As String = ZALBEFENStart.ArgsDisassembly()
        Assert.Equal(",ADMIN,START,TOTJB01,1,2,K1,K2,B", block)
        ZALBEFENStart.ExeArgument.Clear()
        ZALBEFENStart.ArgsGenerate(block)
        Assert.Equal("TOTJB01", ZALBEFENStart.ExeArgument.PgName)
        Assert.Equal(2, ZALBEFENStart.ExeArgument.Kidosu)
        Assert.Equal("K2", ZALBEFENStart.ExeArgument.SendCode2)

        ZALBEFENStart.ArgsGenerate(",ADMIN,START")
        Assert.Equal("BSCKANRI", ZALBEFENStart.ExeArgument.UserName)
        Assert.Equal("", ZALBEFENStart.ExeArgument.ExeName)
    End Sub

    <Fact>
    Public Sub KingakuCalcFncRoundsByTheCompanyCode()
        ' 5 × 50% × 1 = 2.5 yen
        ZALBEFENStart.MSTKAI.KAI018 = 1
        Assert.Equal(3, ZalbefenToti.KingakuCalcFnc("5", "50", "1"))
        ZALBEFENStart.MSTKAI.KAI018 = 2
        Assert.Equal(3, ZalbefenToti.KingakuCalcFnc("5", "50", "1"))
        ZALBEFENStart.MSTKAI.KAI018 = 0
        Assert.Equal(2, ZalbefenToti.KingakuCalcFnc("5", "50", "1"))
        Assert.Equal(0, ZalbefenToti.KingakuCalcFnc("", "100", "5000"))
        Assert.Equal(15000, ZalbefenToti.KingakuCalcFnc(3, 100, 5000))
    End Sub

    <Fact>
    Public Sub ChkDatFncChecksLengthRangeAndPadsNumbers()
        Dim def(0) As BSCSHR.SetDef
        def(0).Set01 = 1 : def(0).Set02 = 4 : def(0).Set03 = 1 : def(0).Set04 = 500 : def(0).Set07 = 8
        Dim box As New TextBox
        box.Text = "0" : Assert.Equal(1, ZALBEFENStart.TxtObj.ChkDatFnc(box, def, 0))
        box.Text = "501" : Assert.Equal(2, ZALBEFENStart.TxtObj.ChkDatFnc(box, def, 0))
        box.Text = "12345" : Assert.Equal(1, ZALBEFENStart.TxtObj.ChkDatFnc(box, def, 0))
        box.Text = "42" : Assert.Equal(0, ZALBEFENStart.TxtObj.ChkDatFnc(box, def, 0))
        Assert.Equal("0042", box.Text)

        ' Text: the limit counts Shift_JIS bytes, two a full-width letter; Set05 = 1 requires input.
        def(0).Set01 = 0 : def(0).Set05 = 1
        box.Text = "あいう" : Assert.Equal(1, ZALBEFENStart.TxtObj.ChkDatFnc(box, def, 0))
        box.Text = "あい" : Assert.Equal(0, ZALBEFENStart.TxtObj.ChkDatFnc(box, def, 0))
        box.Text = " " : Assert.Equal(1, ZALBEFENStart.TxtObj.ChkDatFnc(box, def, 0))
    End Sub

    <Fact>
    Public Sub DateChgRejectsBadMonthOrDayAndTurnsDatesIntoTheEra()
        Dim buf As String = "20241301", gen As String = "0"
        Assert.Equal(2, ZALBEFENStart.TxtObj.DATE_CHG(buf, gen, 1))
        buf = "20240132" : gen = "0"
        Assert.Equal(3, ZALBEFENStart.TxtObj.DATE_CHG(buf, gen, 1))
        buf = "20230229" : gen = "R"
        Assert.Equal(1, ZALBEFENStart.TxtObj.DATE_CHG(buf, gen, 1))
        buf = "20240515" : gen = "R"
        Assert.Equal(0, ZALBEFENStart.TxtObj.DATE_CHG(buf, gen, 1))
        Assert.Equal("R", gen)
        Assert.Equal("00060515", buf)
        Assert.Equal("4H平成31", ZALBEFENStart.TxtObj.GetWare("20190430"))
    End Sub

    <Fact>
    Public Sub FiltblSetReadsTheDefinitionsAndRefusesBrokenOnes()
        Dim sql As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "SQL") & Path.DirectorySeparatorChar
        ZALBEFENStart.appSettings = New BscSettings
        ZALBEFENStart.appSettings.SqlPath = sql
        Assert.Equal(0, ZALBEFENStart.FILTBL_SET())
        Assert.Equal("TANTO", BSCSHR.FILTBL(BSCSHR.MTNT))
        Assert.Equal("2", BSCSHR.DEFTBL(2, BSCSHR.KKAI).ToString)
        Assert.Equal("会社名", BSCSHR.DEFITM(BSCSHR.KKAI, 1, 3))
        Assert.Equal("TNT001", BSCSHR.FILITM(BSCSHR.MTNT, 1))

        ZALBEFENStart.appSettings.SqlPath = sql & "nowhere" & Path.DirectorySeparatorChar
        Assert.Equal(3, ZALBEFENStart.FILTBL_SET())

        Dim bad As String = Path.Combine(Path.GetTempPath(), "suite-badseq") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(bad)
        File.WriteAllText(bad & "TBL000.CSV", "No,TABLE,FILE" & vbCrLf & "1,TANTO,BADSEQ.CSV" & vbCrLf)
        File.Copy(sql & "BADSEQ.CSV", bad & "BADSEQ.CSV", True)
        ZALBEFENStart.appSettings.SqlPath = bad
        Assert.Equal(3, ZALBEFENStart.FILTBL_SET())
        Assert.Contains("行番号", ZALBEFENStart.DlgTTL)
    End Sub
End Class
