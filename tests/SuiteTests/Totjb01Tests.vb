Imports System.Reflection
Imports PELROTEC
Imports PELROTEC.BSCSHR
Imports Xunit

''' <summary>TOTJB01 事件簿入力（基本事項）: the case register, driven by its own keys on a copy of the database.</summary>
<Collection("PELROTEC shared state")>
Public Class Totjb01Tests
    Inherits ScreenTestBase

    ''' <summary>
    ''' Read once when the test is built; every key typed and every row counted below uses this
    ''' year, so a test never has to know which year the copied database holds.
    ''' </summary>
    Private ReadOnly year As String = ZALBEFENStart.MSTKAI.SyrNendo

    Public Sub New()
        ' Each test gets a fresh register screen on its own copy of the database, made before the
        ' test body runs.
        Open(Function() New TOTJB01.TOTJB01F)
    End Sub

    ''' <summary>Enter on each field in turn, with the text given (Nothing keeps what is there).</summary>
    Private Sub Enter(ParamArray texts() As String)
        For Each t As String In texts
            ' No control is named, so each text lands in whichever field has focus; the texts must
            ' follow the order in which the form moves its cursor on Enter.
            Press(Keys.Enter, Nothing, t)
        Next
    End Sub

    ''' <summary>Does something that opens a dialog, answers it with the button given, and gives the dialog's title.</summary>
    Private Overloads Function Answer(action As Action, Optional reply As DialogResult = DialogResult.OK) As String
        ' Stays Nothing when no second form appears while the action runs, so a caller can tell
        ' that no dialog opened.
        Dim said As String = Nothing
        ' The action blocks in the dialog's modal loop, which keeps processing messages, so this
        ' timer still ticks every 100 ms and can answer the dialog from inside that loop.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The list is a snapshot, because clicking or closing a dialog
                               ' changes Application.OpenForms while it is being walked.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f IsNot form Then
                                       said = f.Text
                                       ' Stopped before the click, so a later tick cannot act
                                       ' again on a dialog that is still closing.
                                       t.Stop()
                                       ' A button matches on its DialogResult or on its caption
                                       ' with the & mnemonic removed; for Yes, a button captioned
                                       ' "&Yes" matches "Yes".
                                       Dim b = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.DialogResult = reply Or x.Text.Replace("&", "") = reply.ToString)
                                       ' With no matching button the dialog is closed, so the
                                       ' action still returns and the test cannot hang.
                                       If b IsNot Nothing Then b.PerformClick() Else f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        ' The action has returned, so no dialog is left open and the timer is no longer needed.
        t.Dispose()
        Return said
    End Function

    Private Function Msg() As String
        ' Checks show their messages in this label, and an empty label means the last input was
        ' accepted.
        Return Ctl("LblMsg1").Text
    End Function

    ''' <summary>Inserts a row with its first columns given, into a table named by its number.</summary>
    Private Sub AddRow(tbl As Integer, ParamArray values() As Object)
        ' Only as many columns as values are filled, taken in the table's own order: AddRow(JB00,
        ' year, "00007") writes the first two columns.
        Dim cols = Enumerable.Range(0, values.Length)
        ' The values go in as @p0, @p1 and so on, never spliced into the SQL text.
        db.Sql($"INSERT INTO {FILTBL(tbl)} ({String.Join(",", cols.Select(Function(i) FILITM(tbl, i)))}) VALUES ({String.Join(",", cols.Select(Function(i) "@p" & i))})", values)
    End Sub

    Private Function Count(tbl As Integer, no As String) As Integer
        ' Rows are matched on the first two columns, year then case number, and the scalar is the
        ' first column of the first result row.
        Return CInt(db.Sql($"SELECT COUNT(*) FROM {FILTBL(tbl)} WHERE {FILITM(tbl, 0)} = @p0 AND {FILITM(tbl, 1)} = @p1", year, no)(0)(0))
    End Function

    ''' <summary>Year and number, 報酬区分 and 登記区分, each confirmed with Enter.</summary>
    Private Sub OpenCase(no As String, housyu As String, touki As String)
        ' The year is typed straight into its field; number, 報酬区分 and 登記区分 then follow through the
        ' form's own Enter order.
        Press(Keys.Enter, "TxtKey00", year)
        Enter(no, housyu, touki)
    End Sub

    <Fact>
    Public Sub NewCaseSavesJB00AndJB01AndReopensWithTheSameFields()
        ' A blank number on an empty register gives "00001"; 報酬区分 "0" and 登記区分 "2" pick the
        ' registration type whose name is checked below.
        OpenCase("", "0", "2")
        Assert.Equal("00001", Ctl("TxtKey01").Text)
        Assert.Equal("新規", Ctl("LblSyr").Text)
        Assert.Equal("土地分筆登記", Ctl("TxtKey04").Text)
        Assert.Equal("02", Ctl("TxtDat00").Text)
        Assert.Same(Ctl("TxtDat00"), form.ActiveControl)
        ' The first Nothing keeps "02" in TxtDat00, and the last one keeps the furigana the form
        ' fills in from the name.
        Enter(Nothing, "4", "2", "やまだ　たろう", Nothing)
        Assert.Equal("ﾔﾏﾀﾞ ﾀﾛｳ", Ctl("TxtDat07").Text)
        Enter(Nothing, "東京都千代田区", "03-1111-2222", "50000", "20240401", "", "", "", "", "", "", Nothing, "", "02", "1")
        Assert.Equal("川口　花子", Ctl("LblDsp02").Text)
        Assert.Equal("山川不動産", Ctl("LblDsp03").Text)
        ' F1 saves; an empty message means every check passed, and focus goes back to the year so
        ' the next case can be keyed.
        Press(Keys.F1)
        Assert.Equal("", Msg())
        Assert.Same(Ctl("TxtKey00"), form.ActiveControl)

        ' Single also proves exactly one head row was written.
        Dim head = db.Sql($"SELECT * FROM {FILTBL(JB00)}").Single()
        ' The first ten columns hold the typed values in the order they were entered, with the
        ' date as "20240401" and not as shown.
        Assert.Equal({year, "00001", "やまだ　たろう", "ﾔﾏﾀﾞ ﾀﾛｳ", "東京都千代田区", "03-1111-2222", "4", "2", "50000", "20240401"}, head.Take(10).Select(Function(v) v.ToString))
        ' Column 16 holds the 10.0 that reappears in TxtDat18 when the case is reopened.
        Assert.Equal(10.0, CDbl(head(16)))
        Assert.Equal({"02", "殿"}, {head(31).ToString, head(29).ToString})
        Assert.Equal("00001", head(17).ToString)
        Dim line = db.Sql($"SELECT * FROM {FILTBL(JB01)}").Single()
        ' One registration line is written under the same year and number, with the 報酬区分 and the
        ' code "02" twice.
        Assert.Equal({year, "00001", "0", "02", "02"}, line.Take(5).Select(Function(v) v.ToString))

        ' Reopened by its keys, the case shows what was saved and is a 修正.
        OpenCase("1", "0", Nothing)
        ' Nothing was typed for 登記区分, so "02" here is the code the form put in from the saved
        ' line.
        Assert.Equal("02", Ctl("TxtKey03").Text)
        Enter()
        Assert.Equal("修正", Ctl("LblSyr").Text)
        Assert.Equal("やまだ　たろう", Ctl("TxtDat03").Text)
        ' The stored 20240401 is shown reformatted with slashes.
        Assert.Equal("2024/04/01", Ctl("TxtDat11").Text)
        Assert.Equal("10.0", Ctl("TxtDat18").Text.Trim)
        Assert.Equal("個人", CType(Ctl("CmbDat02"), ComboBox).Text)
        ' Once an existing case is open its number is locked, so only its fields can change.
        Assert.False(Ctl("TxtKey01").Enabled)
    End Sub

    <Fact>
    Public Sub BlankNumberGivesTheNextFreeOneAnd99999TheNextEstimate()
        ' Two numbers this year, one below and one above 90000, plus a row in 1999 that must not
        ' count toward this year.
        AddRow(JB00, year, "00007") : AddRow(JB00, year, "90002") : AddRow(JB00, "1999", "00050")
        Press(Keys.Enter, "TxtKey00", year)
        Enter("")
        ' A blank number gives one past the highest number below 90000 in this year: 00007 →
        ' 00008; 90002 is not considered.
        Assert.Equal("00008", Ctl("TxtKey01").Text)
        Press(Keys.Up)
        Press(Keys.Enter, "TxtKey01", "99999")
        ' 99999 gives one past the highest number of 90000 or more: 90002 → 90003.
        Assert.Equal("90003", Ctl("TxtKey01").Text)
        Press(Keys.Enter, "TxtKey00", "1999")
        Enter("99999")
        ' With no such number in 1999 the series starts at 90001, and the 1999 row 00050 does not
        ' affect it.
        Assert.Equal("90001", Ctl("TxtKey01").Text)
    End Sub

    <Fact>
    Public Sub ASixthRegistrationTypeIsRefusedButTheFiveOpen()
        AddRow(JB00, year, "00001")
        For Each code As String In {"01", "02", "03", "04", "05"}
            ' Five lines under 報酬区分 "0" with codes 01 to 05 fill the case to its limit.
            AddRow(JB01, year, "00001", "0", code, code)
        Next
        OpenCase("1", "1", "1")
        Assert.Equal("１案件での最大登記種数(5件まで)を超えています。データを確認して下さい。", Msg())
        ' The refusal keeps the cursor on 登記区分 so the code can be corrected.
        Assert.Same(Ctl("TxtKey03"), form.ActiveControl)
        Press(Keys.Up)
        Enter("0", "3")
        Assert.Equal("", Msg())
        Assert.Same(Ctl("TxtDat00"), form.ActiveControl)
        Assert.Equal("土地合筆登記", Ctl("TxtKey04").Text)
    End Sub

    <Fact>
    Public Sub DeleteAfterYesRemovesTheTypeAndWithTheLastOneTheWholeCase()
        ' Child rows for one case number in every table that a delete is expected to clear.
        AddRow(JB00, year, "00001") : AddRow(HIRI, year, "00001", 0) : AddRow(HKOU, year, "00001")
        For Each code As String In {"01", "02"}
            AddRow(JB01, year, "00001", "0", code, code)
            For Each tbl As Integer In {JB02, JB03, JB11}
                AddRow(tbl, year, "00001", "0", code)
            Next
        Next
        OpenCase("1", "0", "1")
        Assert.True(Ctl("CmdFky1").Enabled)
        ' Answering No leaves both lines in place; the asked text is kept in ZALBEFENStart.DlgMSG.
        Assert.Equal("実行確認", Answer(Sub() Press(Keys.F2), DialogResult.No))
        Assert.Equal("デ－タを削除してもよろしいですか？", ZALBEFENStart.DlgMSG)
        Assert.Equal(2, Count(JB01, "00001"))
        Answer(Sub() Press(Keys.F2), DialogResult.Yes)
        ' Deleting type 01 leaves the head, the other line and its rows: one row is left in JB00,
        ' JB01, JB02 and HIRI.
        Assert.Equal({1, 1, 1, 1}, {Count(JB00, "00001"), Count(JB01, "00001"), Count(JB02, "00001"), Count(HIRI, "00001")})

        OpenCase("1", "0", "2")
        ' Deleting the last remaining type removes the whole case, so each table listed below ends
        ' with no row for it.
        Answer(Sub() Press(Keys.F2), DialogResult.Yes)
        For Each tbl As Integer In {JB00, JB01, JB02, JB03, JB11, HIRI, HKOU}
            Assert.Equal(0, Count(tbl, "00001"))
        Next
    End Sub

    <Fact>
    Public Sub CalendarButtonPutsTheChosenDateIntoItsField()
        OpenCase("", "0", "1")
        ' The calendar dialog is accepted with OK, so the date it offers, today, is taken.
        Answer(Sub() CType(Ctl("BtnDat01"), Button).PerformClick())
        Assert.Equal(Format(Now, "yyyy/MM/dd"), Ctl("TxtDat12").Text)
        ' After the date is filled, the cursor moves on to the next field.
        Assert.Same(Ctl("TxtDat13"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub NextScreenHandsOnTheCaseKeysAndExitHandsOnNone()
        OpenCase("", "1", "3")
        Enter(Nothing, "4", "2")
        ' The next program is started by the closing code; here it is not there, which it reports.
        Assert.Equal("SystemError", Answer(Sub() Press(Keys.F8)))
        ' The hand-over code is year, five-digit number, 報酬区分 and two-digit 登記区分 run together:
        ' with year 2019 it is "2019000011" & "03".
        Assert.Equal(year & "00001" & "1" & "03", ZALBEFENStart.ExeArgument.SendCode1)
        Assert.Equal("0", ZALBEFENStart.ExeArgument.SendCode2)
        ' F8 also saved the new case, so its one line exists after the hand-over.
        Assert.Equal(1, Count(JB01, "00001"))
    End Sub

    <Fact>
    Public Sub ExitClearsTheCaseKeysAndCloses()
        ' A value left in the hand-over field, as a previous screen would leave it.
        ZALBEFENStart.ExeArgument.SendCode1 = year & "00001003"
        Press(Keys.Escape)
        Assert.Equal("", ZALBEFENStart.ExeArgument.SendCode1)
        ' Either a disposed or a hidden form counts as closed.
        Assert.True(form.IsDisposed OrElse Not form.Visible)
    End Sub

    <Fact>
    Public Sub FieldChecksRefuseWithTheCodesMessages()
        Press(Keys.Enter, "TxtKey00", year)
        ' Blank number, then 報酬区分 "5", which the form refuses.
        Enter("", "5")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Msg())
        Enter("0", "88")
        ' This message differs from the one for code "77" after 報酬区分 "1" below, so each check has
        ' its own wording.
        Assert.Equal("入力された登記区分は登記区分設定に登録されていません。データを確認して下さい。", Msg())
        Enter("1")
        Enter("77")
        Assert.Equal("入力されたコードは登記区分設定は登録されていません。データを確認して下さい。", Msg())
        ' A start value of 100 has to be present, because TxtDat31's "50" in the table below is
        ' refused against it.
        Press(Keys.Enter, "TxtDat30", "100")
        ' Each entry names a field, a bad input and the message it must give; the text for
        ' TxtDat22 has three lines where two are allowed.
        For Each c As String() In {({"TxtDat01", "6", "入力内容に誤りがあります。データを確認して下さい。"}),
                                   ({"TxtDat11", "20231301", "日付に誤りがあります。データを確認して下さい。"}),
                                   ({"TxtDat20", "99", "入力されたコードの差出人コードは登録されていません。データを確認して下さい。"}),
                                   ({"TxtDat21", "99", "入力されたコードの紹介者設定に登録されていません。データを確認して下さい。"}),
                                   ({"TxtDat22", "ABC" & vbCrLf & vbCrLf & "DEF", "1行を全角80文字として、2行に収まるように入力してください。"}),
                                   ({"TxtDat31", "50", "入力内容に誤りがあります。データを確認して下さい。"})}
            Press(Keys.Enter, c(0), c(1))
            Assert.Equal(c(2), Msg())
            ' A refused field keeps focus, so the user can correct it in place.
            Assert.Same(Ctl(c(0)), form.ActiveControl)
        Next
        ' 受託番号3 is checked against its own start, not against 受託番号1.
        Press(Keys.Enter, "TxtDat29", "900")
        Press(Keys.Enter, "TxtDat32", "500")
        Press(Keys.Enter, "TxtDat33", "600")
        ' 600 passes against 500 in TxtDat32, although 900 sits in TxtDat29.
        Assert.Equal("", Msg())
        Press(Keys.Enter, "TxtDat33", "200")
        ' 200 is below 500 and is refused.
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Msg())
    End Sub

    <Fact>
    Public Sub TaxRateFollowsTheInvoiceDateElseTheCommissionDate()
        OpenCase("", "0", "1")
        Press(Keys.Enter, "TxtDat11", "20150101")
        ' Only the TxtDat11 date is set; 2015-01-01 gives 8.0.
        Assert.Equal("8.0", Ctl("TxtDat18").Text.Trim)
        Press(Keys.Enter, "TxtDat15", "20100101")
        ' Once TxtDat15 holds a date, the rate follows it: 2010-01-01 gives 5.0.
        Assert.Equal("5.0", Ctl("TxtDat18").Text.Trim)
        Press(Keys.Enter, "TxtDat11", "20200101")
        ' A later TxtDat11 date no longer moves the rate while TxtDat15 is filled.
        Assert.Equal("5.0", Ctl("TxtDat18").Text.Trim)
        Press(Keys.Enter, "TxtDat11", "")
        ' A blank TxtDat11 is filled with today's date.
        Assert.Equal(Format(Now, "yyyy/MM/dd"), Ctl("TxtDat11").Text)
    End Sub

    <Fact>
    Public Sub ReadingFillsFuriganaOnlyWhileItIsEmpty()
        OpenCase("", "0", "1")
        Press(Keys.Enter, "TxtDat03", "サトウ　はなこ")
        ' Full-width katakana and hiragana both become half-width katakana, and the full-width
        ' space becomes a half-width one.
        Assert.Equal("ｻﾄｳ ﾊﾅｺ", Ctl("TxtDat07").Text)
        Press(Keys.Enter, "TxtDat03", "すずき")
        ' TxtDat07 already holds text, so a new reading does not overwrite it.
        Assert.Equal("ｻﾄｳ ﾊﾅｺ", Ctl("TxtDat07").Text)
    End Sub

    <Fact>
    Public Sub WithoutUpdateRightNothingIsSavedOrDeleted()
        ' Access level 1 is set on the shared start-up state before the case is opened.
        ZALBEFENStart.ExeArgument.AccKbn = 1
        AddRow(JB00, year, "00001") : AddRow(JB01, year, "00001", "0", "01", "01")
        OpenCase("1", "0", "1")
        Assert.False(Ctl("CmdFky0").Enabled)
        Assert.False(Ctl("CmdFky1").Enabled)
        Press(Keys.F1)
        Press(Keys.F2)
        ' Neither key changed anything: the one line is still there.
        Assert.Equal(1, Count(JB01, "00001"))
    End Sub
End Class
