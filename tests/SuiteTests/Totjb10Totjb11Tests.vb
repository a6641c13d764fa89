Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports PELROTEC
Imports Xunit

''' <summary>
''' The fee screens TOTJB10 (書類作成等), TOTJB11 (立替金等・値引) and its dialog SeiCalF, on a copy of the database.
''' Started without a caller block, each screen runs in the code's debug mode on its sample case
''' (TOTJB10 2023-00122 登記 0/02, TOTJB11 2023-00055 登記 1/04), which the tests insert.
''' </summary>
<Collection("PELROTEC shared state")>
Public Class Totjb10Totjb11Tests
    Inherits ScreenTestBase

    Public Sub New()
        ' The next program is looked for in an empty folder, so its launch fails with the code's message naming it.
        GetType(BscSettings).GetField("_BinPath", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, db.Folder)
        ' The two sample cases: 外税 10 %, 個人, one 登記 each; TOTJB10's has a second 登記 0/03.
        For Each c In {({"00122", "0", "02"}), ({"00122", "0", "03"}), ({"00055", "1", "04"})}
            ' 00122 comes twice, so OR IGNORE skips a conflicting second header insert instead of
            ' failing. Each entry still adds its own JIKENBO01 row.
            Exec("INSERT OR IGNORE INTO JIKENBO00 (JB00_000,JB00_001,JB00_002,JB00_006,JB00_007,JB00_008,JB00_015,JB00_016,JB00_030) VALUES ('2023',@p0,'依頼　太郎',0,0,0,1,10,0)", c(0))
            Exec("INSERT INTO JIKENBO01 (JB01_000,JB01_001,JB01_002,JB01_003) VALUES ('2023',@p0,@p1,@p2)", c(0), c(1), c(2))
        Next
    End Sub

    Private Function Exec(sql As String, ParamArray values() As Object) As Object
        ' Gives the first column of the first row, or Nothing when the statement returns no rows,
        ' as an INSERT or UPDATE does.
        Return db.Sql(sql, values).Select(Function(r) r(0)).FirstOrDefault()
    End Function

    Private Function Rows(sql As String, ParamArray values() As Object) As String()
        ' Each row becomes one string with its values joined by |, so tests compare whole rows
        ' such as code|line|name|unit|quantity|amount.
        Return db.Sql(sql, values).Select(Function(r) String.Join("|", r.Select(Function(v) v.ToString))).ToArray()
    End Function

    ' What a field shows, without the padding the number formats put before it.
    Private Function Shown(name As String) As String
        Return Ctl(name).Text.Trim
    End Function

    ' Puts the cursor in a field, as a click does, types the text and presses Enter.
    Private Sub Type(name As String, text As String)
        ' DoEvents lets the focus change run its handlers before the text is set.
        BSCSHR.Focus_Set(Ctl(name))
        Application.DoEvents()
        Ctl(name).Text = text
        Press(Keys.Enter)
    End Sub

    ' The code inquiry: picks the row with the code given.
    Private Shared Sub Pick(code As String, dlg As Form)
        ' First throws when no item has the code, which fails the test at the pick.
        Dim list As ListView = dlg.Controls.OfType(Of ListView).First()
        list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = code).Selected = True
        DirectCast(dlg.AcceptButton, Button).PerformClick()
    End Sub

    Private Function Jb10(kind As String, key1 As String) As String()
        ' kind filters JB10_004 and key1 filters the case number. The columns are 登記 code, line,
        ' name, unit, quantity and amount.
        Return Rows("SELECT JB10_003,JB10_005,JB10_006,JB10_007,JB10_008,JB10_009 FROM JIKENBO10 WHERE JB10_001 = @p0 AND JB10_004 = @p1 ORDER BY JB10_003,JB10_005", key1, kind)
    End Function

    ' ---- TOTJB10 書類作成等 ----

    <Fact>
    Public Sub Jb10WorkLineIsUnitTimesQuantityAndF3SavesItWithTheSubtotalWhileTheScreenStays()
        Open(Function() New CaseBilling.CaseBillingForm)
        Assert.Equal("登記申請書作成", Shown("TxtDat00"))
        ' 3 × the first line's unit of 10,000 gives 30,000 on the line and in the subtotal, and
        ' the cursor moves to the next line's quantity.
        Type("TxtDtB00", "3")
        Assert.Equal("30,000", Shown("LblDtA00"))
        Assert.Equal("30,000", Shown("LblDpA02"))
        Assert.Equal("TxtDtB01", form.ActiveControl.Name)
        Press(Keys.F3)
        ' All three preset work lines are saved, even those left at quantity 0. The subtotal goes
        ' to JB01_019 of the 02 row.
        Assert.Equal({"02|00|登記申請書作成|10000|3|30000", "02|01|地積測量図作成|20000|0|0", "02|02|土地所在図作成|10000|0|0"}, Jb10("0", "00122"))
        Assert.Equal("30000", Exec("SELECT JB01_019 FROM JIKENBO01 WHERE JB01_001 = '00122' AND JB01_003 = '02'").ToString)
        Assert.False(form.IsDisposed)
        Assert.Equal("TxtDtB00", form.ActiveControl.Name)
        ' An amount beyond the Integer range is shown and saved whole.
        Type("TxtDtA01", "5000000")
        Type("TxtDtB01", "500")
        ' 5,000,000 × 500 = 2,500,000,000, which is above the Integer maximum of 2,147,483,647.
        Assert.Equal("2,500,000,000", Shown("LblDtA01"))
        Press(Keys.F3)
        Assert.Equal("02|01|地積測量図作成|5000000|500|2500000000", Jb10("0", "00122")(1))
    End Sub

    <Fact>
    Public Sub Jb10TravelIsChargedOnlyBeyondTheCompanyDistanceAndF1SavesSupplementsAndTravelThenGoesToTheRegister()
        Open(Function() New CaseBilling.CaseBillingForm)
        ' KAI022 = 10 km, 旅費 unit price (TANKA 2/9) = 500.
        Type("TxtDtD00", "10")
        Type("TxtDtD01", "2")
        ' At 10 km nothing lies beyond KAI022, so travel is 0.
        Assert.Equal("0", Shown("TxtDtD02"))
        Type("TxtDtD00", "25")
        ' (25 − 10) × 2 × 500 = 15,000.
        Assert.Equal("15,000", Shown("TxtDtD02"))
        Assert.Equal("その他", Shown("TxtDtC00"))
        Type("TxtDtC01", "2000")
        Type("TxtDtC02", "1")
        Assert.Equal("2,000", Shown("LblDtC00"))
        ' 15,000 of travel plus the 2,000 supplement gives 17,000.
        Assert.Equal("17,000", Shown("LblDpA03"))

        Answer()
        ' F1 saves, fails to start TOTJB01.EXE from the empty folder, and closes the form. Answer
        ' handles the message box, whose text ends up in said.
        Press(Keys.F1)
        Assert.Equal({"TOTJB01.EXEを起動できませんでした。"}, said)
        Assert.True(form.IsDisposed)
        ' Supplements are kind 2, and the unused second line is saved blank.
        Assert.Equal({"02|00|その他|2000|1|2000", "02|01||0|0|0"}, Jb10("2", "00122"))
        ' JIKENBO11 keeps distance, count and travel. JB01_020 gets travel plus supplements.
        Assert.Equal({"25|2|15000|17000"}, Rows("SELECT JB11_004,JB11_005,JB11_006,JB01_020 FROM JIKENBO11 JOIN JIKENBO01 ON JB01_001 = JB11_001 AND JB01_003 = JB11_003 WHERE JB11_001 = '00122'"))
    End Sub

    <Fact>
    Public Sub Jb10F4PutsThePickedWorkItemAndItsUnitOnTheLineAndLeavesTheSupplementName()
        Open(Function() New CaseBilling.CaseBillingForm)
        ' The supplement name typed here must survive the F4 pick made on a work line.
        Type("TxtDtC00", "Kotsu")
        BSCSHR.Focus_Set(Ctl("TxtDat03"))
        Application.DoEvents()
        Answer(Sub(dlg) Pick("02", dlg))
        Press(Keys.F4)
        Assert.Equal("地積測量図作成", Shown("TxtDat03"))
        Assert.Equal("20,000", Shown("TxtDtA03"))
        Press(Keys.F3)
        Assert.StartsWith("02|00|Kotsu|", Jb10("2", "00122")(0))
    End Sub

    <Fact>
    Public Sub Jb10F9ReloadsTheSavedLinesAndDropsEdits()
        Open(Function() New CaseBilling.CaseBillingForm)
        Type("TxtDtB00", "3")
        Press(Keys.F3)
        ' An unsaved edit to 5 shows 50,000 until F9 brings back the saved 3.
        Type("TxtDtB00", "5")
        Assert.Equal("50,000", Shown("LblDpA02"))
        Press(Keys.F9)
        Assert.Equal("3", Shown("TxtDtB00"))
        Assert.Equal("30,000", Shown("LblDpA02"))
    End Sub

    <Theory>
    <InlineData(Keys.F7, "TOTJB09.EXE")>
    <InlineData(Keys.F8, "TOTJB11.EXE")>
    Public Sub Jb10F7AndF8SaveAndStartTheirNeighbour(k As Keys, program As String)
        Open(Function() New CaseBilling.CaseBillingForm)
        ' JB01_019 must hold 1 × 10,000 even though the launch fails, so both keys save first.
        Type("TxtDtB00", "1")
        Answer()
        Press(k)
        Assert.Equal({program & "を起動できませんでした。"}, said)
        Assert.Equal("10000", Exec("SELECT JB01_019 FROM JIKENBO01 WHERE JB01_001 = '00122' AND JB01_003 = '02'").ToString)
    End Sub

    <Fact>
    Public Sub Jb10PanelRowSavesAndStartsItsScreenWhileF12OnlyCloses()
        Open(Function() New CaseBilling.CaseBillingForm)
        Type("TxtDtB00", "2")
        Answer()
        ' OnClick is protected, hence reflection. This panel label saves 2 × 10,000 and then tries
        ' to start TOTJB11.EXE.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl("LblBtA12"), {EventArgs.Empty})
        Application.DoEvents()
        Assert.Equal({"TOTJB11.EXEを起動できませんでした。"}, said)
        Assert.Equal("20000", Exec("SELECT JB01_019 FROM JIKENBO01 WHERE JB01_001 = '00122' AND JB01_003 = '02'").ToString)

        ' F12 in debug mode closes without saving or starting anything.
        Open(Function() New CaseBilling.CaseBillingForm)
        Type("TxtDtB00", "7")
        Press(Keys.F12)
        Assert.True(form.IsDisposed)
        ' said still holds only the earlier launch message and the saved 20,000 is unchanged, so
        ' F12 neither saved nor launched.
        Assert.Single(said)
        Assert.Equal("20000", Exec("SELECT JB01_019 FROM JIKENBO01 WHERE JB01_001 = '00122' AND JB01_003 = '02'").ToString)
    End Sub

    <Fact>
    Public Sub Jb10OutOfRangeEntriesKeepTheCursorWithTheCodesMessage()
        Open(Function() New CaseBilling.CaseBillingForm)
        ' -1 gets the input-error message and 1000 gets the upper-limit message. The cursor stays
        ' both times.
        Type("TxtDtD01", "-1")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Shown("LblMsg1"))
        Assert.Equal("TxtDtD01", form.ActiveControl.Name)
        Type("TxtDtB00", "1000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Shown("LblMsg1"))
        Assert.Equal("TxtDtB00", form.ActiveControl.Name)
    End Sub

    ' ---- TOTJB11 立替金等・値引 ----

    <Fact>
    Public Sub Jb11DefaultQuantitiesComeFromTheSurveyCountsAndTheFirstDocumentLineUnlessTheCompanySaysNo()
        Exec("INSERT INTO JIKENBO02 (JB02_000,JB02_001,JB02_002,JB02_003,JB02_005,JB02_008,JB02_020) VALUES ('2023','00055','1','04',2,1,1)")
        Exec("INSERT INTO JIKENBO10 (JB10_000,JB10_001,JB10_002,JB10_003,JB10_004,JB10_005,JB10_006,JB10_007,JB10_008,JB10_009) VALUES ('2023','00055','1','04','0','00','登記申請書作成',10000,4,40000)")
        Open(Function() New TOTJB11.TOTJB11F)
        Assert.Equal({"登記事項証明書等手数料", "郵送料"}, {Shown("TxtDat00"), Shown("TxtDat01")})
        Assert.Equal({"4", "4"}, {Shown("TxtDtB00"), Shown("TxtDtB01")})
        ' 4 × 600 + 4 × 1,000 = 6,400, using the unit prices that F3 saves in the next test.
        Assert.Equal("6,400", Shown("LblDpA02"))
        form.Dispose()

        ' KAI040 "10": no default for the first line; "01": none for the second.
        For Each flags In {({"10", "0", "4"}), ({"01", "4", "0"})}
            ' Defaults are filled in when the screen opens, so each flag value gets a fresh form.
            Exec("UPDATE KAISYA SET KAI040 = @p0", flags(0))
            Open(Function() New TOTJB11.TOTJB11F)
            Assert.Equal({flags(1), flags(2)}, {Shown("TxtDtB00"), Shown("TxtDtB01")})
            form.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub Jb11F3SavesTheAdvancesAndTheDiscount()
        Open(Function() New TOTJB11.TOTJB11F)
        Type("TxtDtB00", "2")
        Type("TxtDtC00", "1000")
        ' 2 × 600 = 1,200.
        Assert.Equal("1,200", Shown("LblDtA00"))
        Press(Keys.F3)
        Assert.Equal({"04|00|登記事項証明書等手数料|600|2|1200", "04|01|郵送料|1000|0|0"}, Jb10("1", "00055"))
        ' The discount is written to JB11_007 and JB01_021, and the 1,200 advance total to
        ' JB01_022.
        Assert.Equal({"1000|1000|1200"}, Rows("SELECT JB11_007,JB01_021,JB01_022 FROM JIKENBO11 JOIN JIKENBO01 ON JB01_001 = JB11_001 AND JB01_003 = JB11_003 WHERE JB11_001 = '00055'"))
        Assert.Equal("TxtDtB00", form.ActiveControl.Name)
        ' An amount beyond the Integer range is saved whole.
        Type("TxtDtA01", "5000000")
        Type("TxtDtB01", "500")
        Press(Keys.F3)
        ' kind 1 holds the advances. 5,000,000 × 500 is again beyond Integer and is saved whole.
        Assert.Equal("04|01|郵送料|5000000|500|2500000000", Jb10("1", "00055")(1))
    End Sub

    <Fact>
    Public Sub Jb11F4PutsThePickedAdvanceAndItsUnitOnTheLine()
        Open(Function() New TOTJB11.TOTJB11F)
        BSCSHR.Focus_Set(Ctl("TxtDat02"))
        Application.DoEvents()
        ' F4 in the third line's name field opens the inquiry, and code 02 is the item with a unit
        ' of 1,000.
        Answer(Sub(dlg) Pick("02", dlg))
        Press(Keys.F4)
        Assert.Equal("郵送料", Shown("TxtDat02"))
        Assert.Equal("1,000", Shown("TxtDtA02"))
    End Sub

    <Fact>
    Public Sub Jb11F9AfterScrollingReloadsFromTheTopWithoutDuplicatingLines()
        Open(Function() New TOTJB11.TOTJB11F)
        Type("TxtDtB00", "2")
        Press(Keys.F3)
        Dim vsBar As VScrollBar = DirectCast(Ctl("VSBar1"), VScrollBar)
        For i As Integer = 1 To 3
            ' Each protected OnMouseWheel call scrolls one notch down, three lines in all.
            GetType(Control).GetMethod("OnMouseWheel", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120)})
        Next
        Application.DoEvents()
        Assert.Equal(3, vsBar.Value)
        Press(Keys.F9)
        ' F9 resets the scroll to the top before reloading, so the first line shows the saved
        ' quantity and the fourth line is empty.
        Assert.Equal(0, vsBar.Value)
        Assert.Equal({"登記事項証明書等手数料", "2", ""}, {Shown("TxtDat00"), Shown("TxtDtB00"), Shown("TxtDat03")})
        Press(Keys.F3)
        ' Saving after the reload still writes two lines, with none doubled by the scrolled state.
        Assert.Equal(2, Jb10("1", "00055").Length)
    End Sub

    <Fact>
    Public Sub Jb11ClickingTheDiscountLabelPutsTheCursorInTheDiscount()
        Open(Function() New TOTJB11.TOTJB11F)
        ' The label's protected OnClick is called by reflection, as a mouse click would trigger
        ' it.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl("LblBkC00"), {EventArgs.Empty})
        Application.DoEvents()
        Assert.Equal("TxtDtC00", form.ActiveControl.Name)
    End Sub

    <Fact>
    Public Sub Jb11F7SavesAndStartsTheDocumentScreenAndAnOutOfRangeQuantityIsRefused()
        Open(Function() New TOTJB11.TOTJB11F)
        Type("TxtDtB00", "1000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Shown("LblMsg1"))
        Assert.Equal("TxtDtB00", form.ActiveControl.Name)
        Type("TxtDtB00", "1")
        Answer()
        Press(Keys.F7)
        Assert.Equal({"TOTJB10.EXEを起動できませんでした。"}, said)
        ' F7 saves 1 × 600 into JB01_022 before its launch fails.
        Assert.Equal("600", Exec("SELECT JB01_022 FROM JIKENBO01 WHERE JB01_001 = '00055'").ToString)
    End Sub

    ' ---- SeiCalF 値引調整 ----

    <Fact>
    Public Sub F10SolvesTheDiscountSoTheGrandTotalHitsTheTarget()
        ' 書類作成等 120,000, 外税 10 %, 個人: mode 2 with target 110,000 needs a pre-tax fee of 100,000.
        Exec("UPDATE JIKENBO01 SET JB01_019 = 120000 WHERE JB01_001 = '00055'")
        Open(Function() New TOTJB11.TOTJB11F)
        ' The F10 dialog is modal. The handler types the target into TxtDat01, then sends Enter
        ' and F1 through the protected OnKeyDown, with DoEvents after each so its handlers finish
        ' before the next key.
        Answer(Sub(dlg)
                   Dim target As Control = dlg.Controls.Find("TxtDat01", True)(0)
                   BSCSHR.Focus_Set(target)
                   Application.DoEvents()
                   target.Text = "110000"
                   For Each k In {Keys.Enter, Keys.F1}
                       GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dlg, {New KeyEventArgs(k)})
                       Application.DoEvents()
                   Next
               End Sub)
        Press(Keys.F10)
        ' 120,000 − 100,000 = 20,000 is saved as the discount in both tables and shown in the
        ' discount field.
        Assert.Equal({"20000|20000"}, Rows("SELECT JB11_007,JB01_021 FROM JIKENBO11 JOIN JIKENBO01 ON JB01_001 = JB11_001 AND JB01_003 = JB11_003 WHERE JB11_001 = '00055'"))
        Assert.Equal("20,000", Shown("TxtDtC00"))
    End Sub

    <Fact>
    Public Sub SeiCalFRefusesAnUnknownModeAndATargetOverItsLimit()
        Exec("UPDATE JIKENBO01 SET JB01_019 = 120000 WHERE JB01_001 = '00055'")
        ' Opened on its own with year and case, the dialog's fields can be typed like any
        ' screen's.
        Open(Function() New TOTJB11.SeiCalF("2023", "00055"))
        ' Mode 3 is over the limit.
        Type("TxtDat00", "3")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Shown("LblMsg1"))
        ' Mode 0 refuses a target that only equals the 120,000 fee. Mode 2 refuses 999,999 as
        ' beyond the grand total. The cursor stays in the target each time.
        For Each c In {({"0", "120000", "報酬額を超えた金額は不可です。"}), ({"2", "999999", "総合計を超えた金額は不可です。"})}
            Type("TxtDat00", c(0))
            Type("TxtDat01", c(1))
            Assert.Equal(c(2), Shown("LblMsg1"))
            Assert.Equal("TxtDat01", form.ActiveControl.Name)
        Next
    End Sub

End Class
