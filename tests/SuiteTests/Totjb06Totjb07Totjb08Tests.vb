Imports PELROTEC
Imports Xunit

''' <summary>TOTJB06 公有地境界: ranks A/B/C, 数量 × 加減率 × rank price, debug case 2019-01112, land, 登記 08.</summary>
<Collection("PELROTEC shared state")>
Public Class Totjb06Tests
    Inherits FeeScreenTestBase

    ''' <summary>
    ''' Rank prices are inserted before Open because the first test expects them on screen before
    ''' any key is pressed.
    ''' </summary>
    Public Sub New()
        MyBase.New("2019", "01112", "0", "08")
        ' Codes 01 to 03 of group 4 become ranks A, B and C: the saved rows carry rank 0 at 12,000
        ' and rank 1 at 8,000.
        Insert(BSCSHR.MTNK, "0", "4", "01", "公共用地　Ａランク", 12000)
        Insert(BSCSHR.MTNK, "0", "4", "02", "公共用地　Ｂランク", 8000)
        Insert(BSCSHR.MTNK, "0", "4", "03", "公共用地　Ｃランク", 5000)
        Open(Function() New BscForms.DataEntryForm)
    End Sub

    <Fact>
    Public Sub RanksTakeTheirPricesAndQuantityTimesRateGivesTheAmounts()
        ' With nothing typed yet, the A and C prices already show, with thousands separators.
        Assert.Equal("12,000", Ctl("TxtTa200").Text.Trim)
        Assert.Equal("5,000", Ctl("TxtTc200").Text.Trim)
        ' Press puts the text into the named field and presses Enter, so quantity 3 moves the
        ' cursor to the same line's rate.
        Press(Keys.Enter, "TxtTa000", "3")
        Assert.Same(Ctl("TxtTa100"), form.ActiveControl)
        ' A bare Enter keeps the rate, which F3 later saves as 100, and moves on to the rank's
        ' next line.
        Press(Keys.Enter)
        Assert.Same(Ctl("TxtTa001"), form.ActiveControl)
        ' A quantity of 0 ends the rank.
        Press(Keys.Enter, Nothing, "0")
        Assert.Same(Ctl("TxtTb000"), form.ActiveControl)
        Press(Keys.Enter, Nothing, "2")
        ' Rank B takes quantity 2 at rate 80.
        Press(Keys.Enter, Nothing, "80")
        ' 3 × 12,000 × 100 % = 36,000 and 2 × 8,000 × 80 % = 12,800, which sum to the 48,800
        ' total.
        Assert.Equal("36,000", Ctl("LblDtA00").Text)
        Assert.Equal("12,800", Ctl("LblDtB00").Text)
        Assert.Equal("48,800", Ctl("LblDpA02").Text)
        ' The same total also reaches the panel's JB06 as a Long.
        Assert.Equal(48800L, Panel().JB06)
    End Sub

    <Fact>
    Public Sub F3SavesTheLinesAndTotalWhichReopenShowsAndF9DropsEdits()
        Press(Keys.Enter, "TxtTa000", "3")
        ' Naming TxtTb000 jumps straight to rank B without ending rank A by a zero, and rank A's
        ' rate stays at its default.
        Press(Keys.Enter, "TxtTb000", "2")
        Press(Keys.Enter, Nothing, "80")
        Press(Keys.F3)
        ' The rows are ordered by rank, then line, so rank A comes first. The columns are rank,
        ' line, quantity, rate, price and amount.
        Dim rows = db.Sql("SELECT JB06_004, JB06_005, JB06_006, JB06_007, JB06_008, JB06_009 FROM JIKENBO06 ORDER BY 1, 2")
        Assert.Equal(2, rows.Count)
        Assert.Equal(New Object() {"0", "00", 3L, 100L, 12000L, 36000L}, rows(0))
        Assert.Equal(New Object() {"1", "00", 2L, 80L, 8000L, 12800L}, rows(1))
        ' Column 15 of the case's JIKENBO01 row receives the 48,800 total.
        Assert.Equal(48800L, CLng(Stored(BSCSHR.JB01, 15)))

        ' A new form reads the saved lines back, so rank B's rate and the total reappear.
        Open(Function() New BscForms.DataEntryForm)
        Assert.Equal("80", Ctl("TxtTb100").Text.Trim)
        Assert.Equal("48,800", Ctl("LblDpA02").Text)
        ' After an unsaved edit, F9 reloads what F3 stored, which brings back quantity 3 and the
        ' old total.
        Press(Keys.Enter, "TxtTa000", "5")
        Press(Keys.F9)
        Assert.Equal("3", Ctl("TxtTa000").Text.Trim)
        Assert.Equal("48,800", Ctl("LblDpA02").Text)
    End Sub

    <Fact>
    Public Sub OutOfRangeRateIsRefusedAndTheCursorStays()
        ' A negative rate gets the input-error message and 1000 gets the upper-limit message. Both
        ' times the cursor stays so the rate can be retyped.
        Press(Keys.Enter, "TxtTa100", "-5")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtTa100"), form.ActiveControl)
        Press(Keys.Enter, Nothing, "1000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtTa100"), form.ActiveControl)
    End Sub
End Class

''' <summary>
''' TOTJB07 面積測量: the unit price follows the area from STANKA plus the company's surcharge per lot
''' above its threshold; debug case 2019-01112 with a land (008) and a building (101) tab.
''' </summary>
<Collection("PELROTEC shared state")>
Public Class Totjb07Tests
    Inherits FeeScreenTestBase

    ''' <summary>
    ''' A second JIKENBO01 row with code 1 gives the building tab its own row. The building total is
    ''' later read from the row whose JB01_002 is 1.
    ''' </summary>
    Public Sub New()
        MyBase.New("2019", "01112", "0", "08")
        Insert(BSCSHR.JB01, "2019", "01112", "1", "01")
        ' Kind 0 holds the land steps and kind 1 the building steps. An area takes the price of
        ' the highest step it reaches.
        For Each s In {({"0", 0.01, 30000}), ({"0", 300.0, 45000}), ({"0", 1000.0, 60000}),
                       ({"1", 0.01, 20000}), ({"1", 100.0, 30000}), ({"1", 200.0, 40000})}
            Insert(BSCSHR.MSTK, s(0), s(1), "", s(2))
        Next
        db.Sql("UPDATE KAISYA SET KAI032 = 1000, KAI033 = 500, KAI034 = 10000, KAI035 = 200, KAI036 = 100, KAI037 = 5000")
        Open(Function() New App.DataEntry.DataEntryForm)
    End Sub

    Private Sub ShowBuildingTab()
        ' Index 1 is the building tab. DoEvents lets the tab change finish, which puts the cursor
        ' in TxtDtD00.
        CType(Ctl("TabControl2"), TabControl).SelectedIndex = 1
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a 参照 button, closes the pop-up it shows and gives that pop-up back.</summary>
    Private Function PopUpOf(button As String) As Form
        ' The pop-up is modal, so PerformClick returns only once it has closed. The timer, started
        ' before the click, ticks inside that modal loop, finds the pop-up and clicks BtnDat00 to
        ' close it.
        Dim shown As Form = Nothing
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    shown = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) TypeOf f Is SANSYO.SANSYOF)
                                    ' Until a SANSYOF is open, each tick does nothing and polling
                                    ' goes on every 100 ms.
                                    If shown Is Nothing Then Exit Sub
                                    answer.Stop()
                                    CType(shown, SANSYO.SANSYOF).BtnDat00.PerformClick()
                                End Sub
        answer.Start()
        CType(Ctl(button), Button).PerformClick()
        ' If no pop-up appeared, shown is still Nothing and the caller's type check fails.
        answer.Dispose()
        Return shown
    End Function

    <Fact>
    Public Sub LandAreaGivesTheStepPricePlusTheLotSurchargeAndTheAmount()
        ' 250 lies in the step from 0.01 to below 300, so the price fills with 30,000 while the
        ' cursor skips past it to the quantity.
        Press(Keys.Enter, "TxtDat00", "250")
        Assert.Equal("30,000", Ctl("TxtDtC00").Text.Trim)
        Assert.Same(Ctl("TxtDtA00"), form.ActiveControl)
        Press(Keys.Enter, Nothing, "2")
        ' 2 × 30,000 × 50 % = 30,000. Enter on the rate moves to the next line's area.
        Press(Keys.Enter, Nothing, "50")
        Assert.Same(Ctl("TxtDat01"), form.ActiveControl)
        Assert.Equal("30,000", Ctl("LblDtA00").Text)
        ' Up to KAI032 (1000) no surcharge; above it KAI034 per started KAI033 (500) lot.
        Press(Keys.Enter, Nothing, "1000")
        ' 1000 reaches the top step and only equals KAI032, so no lot is added and the price stays
        ' 60,000.
        Assert.Equal("60,000", Ctl("TxtDtC01").Text.Trim)
        ' 1600 is 600 above KAI032, which starts two 500 lots: 60,000 + 2 × 10,000 = 80,000.
        Press(Keys.Enter, "TxtDat01", "1600")
        Assert.Equal("80,000", Ctl("TxtDtC01").Text.Trim)
        Press(Keys.Enter, Nothing, "1")
        ' 30,000 + 1 × 80,000 = 110,000, which also goes to the panel's JB07.
        Assert.Equal("110,000", Ctl("LblDpA02").Text)
        Assert.Equal(110000L, Panel().JB07)
    End Sub

    <Fact>
    Public Sub BuildingLinesUseTheBuildingStepsAndEnterOnAPriceGoesToTheNextFloorArea()
        ShowBuildingTab()
        Assert.Same(Ctl("TxtDtD00"), form.ActiveControl)
        ' 150 passes the building step at 100 but not the one at 200, so the price is 30,000.
        Press(Keys.Enter, Nothing, "150")
        Assert.Equal("30,000", Ctl("TxtDtD03").Text.Trim)
        Press(Keys.Enter, Nothing, "1")
        ' A bare Enter keeps the default rate and goes to the next floor area, TxtDtE00.
        Press(Keys.Enter)
        Assert.Same(Ctl("TxtDtE00"), form.ActiveControl)
        ' 351 > KAI035 (200): 40,000 + 2 lots of KAI036 (100) × KAI037 (5,000).
        Press(Keys.Enter, Nothing, "351")
        Assert.Equal("50,000", Ctl("TxtDtH00").Text.Trim)
        Press(Keys.Enter, Nothing, "1")
        ' A price typed over the computed 50,000 is kept, and Enter on it moves to the next floor
        ' area. The total is 1 × 30,000 + 1 × 45,000 = 75,000.
        Press(Keys.Enter, "TxtDtH00", "45000")
        Assert.Same(Ctl("TxtDtE01"), form.ActiveControl)
        Assert.Equal("75,000", Ctl("LblDpB02").Text)
    End Sub

    <Fact>
    Public Sub F3SavesLandAndBuildingLinesWhichReopenShows()
        ' 123.456 is stored as 123.45, so the third decimal is cut off, not rounded.
        Press(Keys.Enter, "TxtDat00", "123.456")
        Press(Keys.Enter, Nothing, "1")
        Press(Keys.F3)
        Dim rows = db.Sql("SELECT JB07_002, JB07_004, JB07_005, JB07_006, JB07_007, JB07_008, JB07_009, JB07_010 FROM JIKENBO07")
        Assert.Equal(New Object() {"0", "0", "00", 123.45, 1L, 100L, 30000L, 30000L}, rows.Single)
        ' Column 16 of the land row holds the land total.
        Assert.Equal(30000L, CLng(Stored(BSCSHR.JB01, 16)))

        ShowBuildingTab()
        ' 80 takes the first building step, 20,000. 250 takes 40,000 plus one started lot of
        ' 5,000, and two of those make 90,000.
        Press(Keys.Enter, "TxtDtD00", "80")
        Press(Keys.Enter, Nothing, "1")
        Press(Keys.Enter, "TxtDtE00", "250")
        Press(Keys.Enter, Nothing, "2")
        ' F3 on the building tab saves its lines under JB07_002 '1', with the two area groups as
        ' JB07_004 0 and 1.
        Press(Keys.F3)
        rows = db.Sql("SELECT JB07_004, JB07_005, JB07_006, JB07_007, JB07_009, JB07_010 FROM JIKENBO07 WHERE JB07_002 = '1' ORDER BY 1")
        Assert.Equal(New Object() {"0", "00", 80.0, 1L, 20000L, 20000L}, rows(0))
        Assert.Equal(New Object() {"1", "00", 250.0, 2L, 45000L, 90000L}, rows(1))
        ' The building row of JIKENBO01 gets 20,000 + 90,000 = 110,000, apart from the land row's
        ' 30,000.
        Assert.Equal(110000L, CLng(db.Sql("SELECT JB01_016 FROM JIKENBO01 WHERE JB01_002 = '1'")(0)(0)))

        Open(Function() New App.DataEntry.DataEntryForm)
        Assert.Equal("123.45", Ctl("TxtDat00").Text.Trim)
        Assert.Equal("30,000", Ctl("LblDpA02").Text)
        ShowBuildingTab()
        Assert.Equal("250.00", Ctl("TxtDtE00").Text.Trim)
        Assert.Equal("110,000", Ctl("LblDpB02").Text)
    End Sub

    <Fact>
    Public Sub OutOfRangeAreaOrQuantityIsRefusedAndTheCursorStays()
        ' An area of 1000000 is over the limit and a quantity of -1000 is an input error. The
        ' cursor stays each time.
        Press(Keys.Enter, "TxtDat00", "1000000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtDat00"), form.ActiveControl)
        Press(Keys.Enter, "TxtDtA00", "-1000")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtDtA00"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub SansyoButtonsShowTheLandAndTheBuildingReference()
        ' The timer matches any SANSYOF, so these exact-type checks tell the land pop-up from the
        ' building one. Afterwards the cursor is back on the tab's first area.
        Assert.IsType(Of SANSYO.SANSYO0F)(PopUpOf("BtnSansyo1"))
        Assert.Same(Ctl("TxtDat00"), form.ActiveControl)
        ShowBuildingTab()
        Dim shown As Form = PopUpOf("BtnSansyo2")
        Assert.IsType(Of SANSYO.SANSYO1F)(shown)
        Assert.False(shown.Visible)
        Assert.Same(Ctl("TxtDtD00"), form.ActiveControl)
    End Sub
End Class

''' <summary>TOTJB08 境界点関係: 測設, 15 埋設 lines and 引照点, points × rate × price, debug case 2019-01112, land, 登記 08.</summary>
<Collection("PELROTEC shared state")>
Public Class Totjb08Tests
    Inherits FeeScreenTestBase

    ''' <summary>
    ''' Prices 8,000, 6,000 and 4,000 go to sections 0, 1 and 2 in the saved rows.
    ''' </summary>
    Public Sub New()
        MyBase.New("2019", "01112", "0", "08")
        Insert(BSCSHR.MTNK, "0", "5", "01", "境界点測設", 8000)
        Insert(BSCSHR.MTNK, "0", "5", "02", "境界標埋設", 6000)
        Insert(BSCSHR.MTNK, "0", "5", "03", "引照点測量", 4000)
        Open(Function() New BoundaryFeeEntry.BoundaryFeeForm)
    End Sub

    <Fact>
    Public Sub SectionsTakeTheirPricesAndPointsTimesRateGivesTheAmounts()
        Assert.Equal("6,000", Ctl("TxtTb200").Text.Trim)
        ' Three points in the first section. The bare Enter after them keeps the rate and moves
        ' into the table.
        Press(Keys.Enter, "TxtDtA00", "3")
        Press(Keys.Enter)
        Assert.Same(Ctl("TxtTb000"), form.ActiveControl)
        ' Four points on the table's first line, then a bare Enter keeps the rate and moves to its
        ' second line.
        Press(Keys.Enter, Nothing, "4")
        Press(Keys.Enter)
        ' A count of 0 ends the table.
        Press(Keys.Enter, Nothing, "0")
        Assert.Same(Ctl("TxtDtC00"), form.ActiveControl)
        Press(Keys.Enter, Nothing, "2")
        ' After the last rate the cursor goes to CmdFky7. 3 × 8,000 = 24,000, 4 × 6,000 = 24,000
        ' and 2 × 4,000 × 50 % = 4,000 add up to 52,000.
        Press(Keys.Enter, Nothing, "50")
        Assert.Same(Ctl("CmdFky7"), form.ActiveControl)
        Assert.Equal("24,000", Ctl("LblDtA00").Text)
        Assert.Equal("24,000", Ctl("LblDtB00").Text)
        Assert.Equal("4,000", Ctl("LblDtC00").Text)
        Assert.Equal("52,000", Ctl("LblDpA02").Text)
        Assert.Equal(52000L, Panel().JB08)
    End Sub

    <Fact>
    Public Sub AZeroCountOnAScrolledRowEndsTheTable()
        Press(Keys.Enter, "TxtTb000", "4")
        ' OnMouseWheel is protected, so it is called by reflection. A delta of -120 is one notch
        ' down and scrolls the table one line, so TxtTb000 now shows the second line.
        GetType(Control).GetMethod("OnMouseWheel", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120)})
        Application.DoEvents()
        Assert.Equal(1, CType(Ctl("VSBar1"), VScrollBar).Value)
        Press(Keys.Enter, "TxtTb000", "0")
        Assert.Same(Ctl("TxtDtC00"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub F3SavesTheSectionsAndTotalWhichReopenShows()
        Press(Keys.Enter, "TxtDtA00", "3")
        Press(Keys.Enter, "TxtTb000", "4")
        Press(Keys.Enter, "TxtDtC00", "2")
        Press(Keys.Enter, Nothing, "50")
        Press(Keys.F3)
        ' Rows are ordered by section, then line. Column 17 of the JIKENBO01 row gets the 52,000
        ' total.
        Dim rows = db.Sql("SELECT JB08_004, JB08_005, JB08_006, JB08_007, JB08_008, JB08_009 FROM JIKENBO08 ORDER BY 1, 2")
        Assert.Equal(3, rows.Count)
        Assert.Equal(New Object() {"0", "00", 3L, 100L, 8000L, 24000L}, rows(0))
        Assert.Equal(New Object() {"1", "00", 4L, 100L, 6000L, 24000L}, rows(1))
        Assert.Equal(New Object() {"2", "00", 2L, 50L, 4000L, 4000L}, rows(2))
        Assert.Equal(52000L, CLng(Stored(BSCSHR.JB01, 17)))

        Open(Function() New BoundaryFeeEntry.BoundaryFeeForm)
        ' Reopening shows the saved table count and total.
        Assert.Equal("4", Ctl("TxtTb000").Text.Trim)
        Assert.Equal("52,000", Ctl("LblDpA02").Text)
    End Sub

    <Fact>
    Public Sub OutOfRangeRateOrPointsIsRefusedAndTheCursorStays()
        ' A negative rate is an input error and 1000 points are over the limit. The refused field
        ' keeps the cursor.
        Press(Keys.Enter, "TxtTb100", "-10")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtTb100"), form.ActiveControl)
        Press(Keys.Enter, "TxtDtA00", "1000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtDtA00"), form.ActiveControl)
    End Sub
End Class
