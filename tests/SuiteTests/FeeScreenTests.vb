Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports PELROTEC
Imports Xunit

''' <summary>
''' A screen of the suite on a copy of the database. The test host hands no argument block, so the
''' screen starts the way its code allows in debug mode.
''' </summary>
Public MustInherit Class ScreenTestBase
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new test-class instance for each test, so each test gets its own database
    ''' copy and a freshly opened screen, and Dispose runs after each test.
    ''' </summary>
    Protected ReadOnly db As New TestDatabase
    ''' <summary>
    ''' _DebugMode is a private static field, so setting it affects the whole process. That is why
    ''' the test classes share the "PELROTEC shared state" collection, which keeps them from running
    ''' in parallel.
    ''' </summary>
    Protected ReadOnly debugMode As FieldInfo = GetType(BscSettings).GetField("_DebugMode", BindingFlags.NonPublic Or BindingFlags.Static)
    Protected form As Form

    Protected Sub New()
        ' The flag is set in the base constructor, before any subclass constructor calls Open, so
        ' the screen sees debug mode while it loads.
        debugMode.SetValue(Nothing, True)
    End Sub

    ''' <summary>
    ''' The form is disposed first, while the database copy still exists. Then debug mode is turned
    ''' off and MSTKAI is replaced with a new GETKAI, so the next test does not inherit company data
    ''' that this screen read. The copy is disposed last.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Dispose()
        debugMode.SetValue(Nothing, False)
        ZALBEFENStart.MSTKAI = New ZalbefenKaisya.GETKAI
        db.Dispose()
    End Sub

    ''' <summary>Shows the screen anew, so that it loads from the database.</summary>
    Protected Sub Open(make As Func(Of Form))
        ' Disposing the old form means Ctl and form.ActiveControl search only the new instance,
        ' whose fields are filled from what is stored now.
        If form IsNot Nothing Then form.Dispose()
        form = make()
        form.Show()
        ' DoEvents lets the messages queued by Show, such as load and focus handling, run before
        ' the test reads any control.
        Application.DoEvents()
    End Sub

    Protected Function Ctl(name As String) As Control
        ' Find with searchAllChildren True also looks inside panels and user controls; (0) throws
        ' when no control has that name.
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Focuses a field, types into it and presses a key, as a user does.</summary>
    Protected Sub Press(key As Keys, Optional field As String = Nothing, Optional text As String = Nothing)
        ' DoEvents after Focus lets the screen's enter and focus handlers run before the text is
        ' replaced.
        If field IsNot Nothing Then
            Ctl(field).Focus()
            Application.DoEvents()
        End If
        ' The text goes to whichever control is active. With field Nothing it lands where the
        ' screen left the cursor, which the out-of-range tests use to type into the field that
        ' refused a value.
        If text IsNot Nothing Then form.ActiveControl.Text = text
        ' OnKeyDown is protected, so it is invoked by reflection on the form itself. The key
        ' therefore reaches only the form's KeyDown handling, not the focused control's own key
        ' events.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {New KeyEventArgs(key)})
        Application.DoEvents()
    End Sub

    ' What the message boxes closed by Answer said.
    Protected ReadOnly said As New List(Of String)

    ' The next window that opens over the screen is handed to act (a dialog) or, by default, closed
    ' with its message kept in said (a message box).
    Protected Sub Answer(Optional act As Action(Of Form) = Nothing)
        ' A modal window blocks the test until it closes, so a WinForms Timer, whose Tick runs on
        ' the UI thread inside the modal loop, polls every 50 ms. Answer must be called before the
        ' action that opens the window.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' This takes the first visible open form other than the screen, so
                               ' any other window already open would be picked instead of the new
                               ' one.
                               Dim w As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x IsNot form AndAlso x.Visible)
                               If w Is Nothing Then Exit Sub
                               t.Stop()
                               ' The timer is already stopped when act runs, so act must close the
                               ' window itself.
                               If act IsNot Nothing Then act(w) : Exit Sub
                               ' msgbox_text is read by reflection. If the window's type has no
                               ' such field, ?. gives Nothing and Nothing is recorded. Setting
                               ' DialogResult then closes the modal window.
                               said.Add(CStr(w.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(w)))
                               w.DialogResult = DialogResult.OK
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Puts a program in the copy folder that writes the argument given (e.g. "$1") to the file it names.</summary>
    Protected Function NotingProgram(name As String, arg As String) As String
        ' db.Folder is joined by plain concatenation, so it has to end with a path separator.
        Dim noted As String = db.Folder & name & ".noted"
        ' The argument is echoed inside double quotes, so "$1" expands to the program's first
        ' argument when the script runs. The note path is single-quoted so the shell takes it
        ' literally.
        File.WriteAllText(db.Folder & name, "#!/bin/sh" & vbLf & "echo """ & arg & """ > '" & noted & "'" & vbLf)
        ' The test waits for chmod to finish so the script is executable before the screen can
        ' start it. Both chmod and the script's #!/bin/sh line need a Unix-like system.
        Process.Start("chmod", "+x " & db.Folder & name).WaitForExit()
        Return noted
    End Function

End Class

''' <summary>The fee screens on a case: its keys (one JB01 row) go into the copy first.</summary>
Public MustInherit Class FeeScreenTestBase
    Inherits ScreenTestBase

    Protected ReadOnly Keys4() As String

    Protected Sub New(ParamArray keys() As String)
        Keys4 = keys
        ' The JB01 row is inserted here, before the subclass constructor calls Open, because the
        ' screen loads the case from it.
        Insert(BSCSHR.JB01, keys)
    End Sub

    Protected Sub Insert(table As Integer, ParamArray values() As Object)
        ' Column names are the table's first values.Length items from FILITM, in order, so values
        ' must be given in column order starting at column 0. INSERT OR REPLACE overwrites a row
        ' that has the same key.
        Dim cols = Enumerable.Range(0, values.Length).Select(Function(i) BSCSHR.FILITM(table, i))
        db.Sql("INSERT OR REPLACE INTO " & BSCSHR.FILTBL(table) & " (" & String.Join(",", cols) & ") VALUES (" &
               String.Join(",", Enumerable.Range(0, values.Length).Select(Function(i) "@p" & i)) & ")", values)
    End Sub

    ''' <summary>One column of the row stored under the case keys.</summary>
    Protected Function Stored(table As Integer, col As Integer) As Object
        ' The SQL becomes "WHERE c0 = @p0 AND c1 = @p1 AND c2 = @p2 AND c3 = @p3" with Keys4 bound
        ' in order. It returns Nothing when no row matches and the first match when several do.
        Return db.Sql("SELECT " & BSCSHR.FILITM(table, col) & " FROM " & BSCSHR.FILTBL(table) &
                      String.Concat(Enumerable.Range(0, 4).Select(Function(i) If(i = 0, " WHERE ", " AND ") & BSCSHR.FILITM(table, i) & " = @p" & i)),
                      Keys4).Select(Function(r) r(0)).FirstOrDefault()
    End Function

    ''' <summary>The amounts the fee panel holds for the case.</summary>
    Protected Function Panel() As clsJiken.msKingaku
        ' The fee panel is the RyoukinControl inside the screen. Its ToukiKingaku is where the
        ' tests read each screen's total (JB02, JB03).
        Return CType(Ctl("RyoukinControl1"), RyoukinControl).ToukiKingaku
    End Function
End Class

''' <summary>TOTJB02 資料調査等: base amount × quantity per line, debug case 2023-00069, land, 登記 09.</summary>
<Collection("PELROTEC shared state")>
Public Class Totjb02Tests
    Inherits FeeScreenTestBase

    Public Sub New()
        ' The four case keys become the first four columns of the JB01 row and are later used by
        ' Stored.
        MyBase.New("2023", "00069", "0", "09")
        Insert(BSCSHR.MTNK, "0", "0", "01", "登記事項①", 1000)
        Insert(BSCSHR.MTNK, "0", "0", "12", "受託内容・申請者本人確認", 500)
        Open(Function() New TOTJB02.TOTJB02F)
    End Sub

    <Fact>
    Public Sub LoadsUnitPricesAndComputesLineAndTotal()
        Assert.Equal("1,000", Ctl("TxtDtA00").Text.Trim)
        Assert.Equal("500", Ctl("TxtDtA11").Text.Trim)
        ' 1,000 × 3 = 3,000 for the first line. After Enter the cursor moves to the next quantity,
        ' TxtDtB01.
        Press(Keys.Enter, "TxtDtB00", "3")
        Assert.Same(Ctl("TxtDtB01"), form.ActiveControl)
        Assert.Equal("3,000", Ctl("LblDtA00").Text)
        ' 500 × 2 = 1,000. Enter on this last quantity moves to CmdFky7, and the total is 3,000 +
        ' 1,000 = 4,000.
        Press(Keys.Enter, "TxtDtB11", "2")
        Assert.Same(Ctl("CmdFky7"), form.ActiveControl)
        Assert.Equal("1,000", Ctl("LblDtA11").Text)
        Assert.Equal("4,000", Ctl("LblDpA02").Text)
        Assert.Equal(4000L, Panel().JB02)
    End Sub

    <Fact>
    Public Sub F3SavesLinesAndTotalWhichReopenShowsAndF9DropsEdits()
        Press(Keys.Enter, "TxtDtA01", "2500")
        Press(Keys.Enter, "TxtDtB01", "4")
        Press(Keys.F3)
        Assert.Same(Ctl("TxtDtB00"), form.ActiveControl)
        Assert.Equal(2500L, CLng(Stored(BSCSHR.JB02, 7)))
        Assert.Equal(4L, CLng(Stored(BSCSHR.JB02, 8)))
        Assert.Equal(10000L, CLng(Stored(BSCSHR.JB02, 9)))
        Assert.Equal(10000L, CLng(Stored(BSCSHR.JB01, 10)))

        Open(Function() New TOTJB02.TOTJB02F)
        Assert.Equal("2,500", Ctl("TxtDtA01").Text.Trim)
        Assert.Equal("10,000", Ctl("LblDpA02").Text)
        ' After reopening, the quantity changes from 4 to 9: 2,500 × 9 = 22,500. F9 then brings
        ' back the stored 4 and 10,000 without saving.
        Press(Keys.Enter, "TxtDtB01", "9")
        Assert.Equal("22,500", Ctl("LblDpA02").Text)
        Press(Keys.F9)
        Assert.Equal("4", Ctl("TxtDtB01").Text.Trim)
        Assert.Equal("10,000", Ctl("LblDpA02").Text)
    End Sub

    <Fact>
    Public Sub OutOfRangeQuantityIsRefusedAndTheCursorStays()
        Press(Keys.Enter, "TxtDtB00", "1000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtDtB00"), form.ActiveControl)
        ' Field Nothing keeps the typing in TxtDtB00, where the refused 1000 left the cursor.
        Press(Keys.Enter, Nothing, "-1000")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtDtB00"), form.ActiveControl)
    End Sub
End Class

''' <summary>TOTJB03 画地調整: count × rate × unit price per row, debug case 2019-01112, land, 登記 08.</summary>
<Collection("PELROTEC shared state")>
Public Class Totjb03Tests
    Inherits FeeScreenTestBase

    Public Sub New()
        MyBase.New("2019", "01112", "0", "08")
        Insert(BSCSHR.MTNK, "0", "1", "01", "分筆", 20000)
        Insert(BSCSHR.MTNK, "0", "1", "02", "同加算区画", 5000)
        Open(Function() New TOTJB03.TOTJB03F)
    End Sub

    <Fact>
    Public Sub SplitCountsFillTheAddedLotsAndTheAmounts()
        Assert.Equal("20,000", Ctl("TxtDtA03").Text.Trim)
        Assert.Equal("100", Ctl("TxtDtA02").Text.Trim)
        ' 1 × 100 % × 20,000 = 20,000. Entering 3 in TxtDtA01 fills TxtDtA04 with 2, and 2 × 5,000
        ' = 10,000 matches LblDtC01, so the total is 30,000.
        Press(Keys.Enter, "TxtDtA00", "1")
        Press(Keys.Enter, "TxtDtA01", "3")
        Assert.Equal("2", Ctl("TxtDtA04").Text.Trim)
        Assert.Same(Ctl("TxtDtA02"), form.ActiveControl)
        Assert.Equal("20,000", Ctl("LblDtC00").Text)
        Assert.Equal("10,000", Ctl("LblDtC01").Text)
        Assert.Equal("30,000", Ctl("LblDpA02").Text)
        Assert.Equal(30000L, Panel().JB03)

        ' A changed first rate is carried to the added lots' rate.
        Press(Keys.Enter, Nothing, "50")
        ' At a 50 % rate the total is 30,000 × 50 % = 15,000.
        Assert.Equal("50", Ctl("TxtDtA05").Text.Trim)
        Assert.Equal("15,000", Ctl("LblDpA02").Text)
    End Sub

    <Fact>
    Public Sub F3SavesFullValuesWhichReopenShows()
        Press(Keys.Enter, "TxtDtA00", "1")
        Press(Keys.Enter, "TxtDtA01", "3")
        Press(Keys.F3)
        ' The stored values are at the full 100 % rate: 20,000 in JB03 columns 7 and 8, 10,000 in
        ' column 12, and 30,000 in JB01 column 11.
        Assert.Equal(20000L, CLng(Stored(BSCSHR.JB03, 7)))
        Assert.Equal(20000L, CLng(Stored(BSCSHR.JB03, 8)))
        Assert.Equal(10000L, CLng(Stored(BSCSHR.JB03, 12)))
        Assert.Equal(30000L, CLng(Stored(BSCSHR.JB01, 11)))
        Assert.Same(Ctl("TxtDtA00"), form.ActiveControl)

        Open(Function() New TOTJB03.TOTJB03F)
        Assert.Equal("20,000", Ctl("TxtDtA03").Text.Trim)
        Assert.Equal("30,000", Ctl("LblDpA02").Text)
        ' The count is changed to 4 on the reopened screen, and F9 brings back the stored 1.
        Press(Keys.Enter, "TxtDtA00", "4")
        Press(Keys.F9)
        Assert.Equal("1", Ctl("TxtDtA00").Text.Trim)
    End Sub

    <Fact>
    Public Sub OutOfRangeCountIsRefusedAndTheCursorStays()
        Press(Keys.Enter, "TxtDtA00", "1000")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtDtA00"), form.ActiveControl)
        Press(Keys.Enter, Nothing, "-1000")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
    End Sub

    <Fact>
    Public Sub SansyoButtonShowsTheReferenceAboveItAndItsButtonClosesIt()
        Dim shown As Form = Nothing, closeAt As Point
        ' The timer finds the reference window, records the screen point of BtnDat00's bottom-left
        ' corner and clicks that button to close the window.
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    shown = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) TypeOf f Is SANSYO.SANSYOF)
                                    If shown Is Nothing Then Exit Sub
                                    answer.Stop()
                                    Dim btn As Button = CType(shown, SANSYO.SANSYOF).BtnDat00
                                    closeAt = btn.PointToScreen(New Point(0, btn.Height))
                                    btn.PerformClick()
                                End Sub
        answer.Start()
        ' The test relies on PerformClick not returning until the reference window has closed, as
        ' happens when it is shown modally; otherwise shown would still be Nothing and the timer
        ' would be disposed too early.
        CType(Ctl("BtnSansyo"), Button).PerformClick()
        answer.Dispose()
        Assert.NotNull(shown)
        Assert.False(shown.Visible)
        Dim sansyo As Control = Ctl("BtnSansyo")
        ' The left side is BtnSansyo's top-left corner in screen coordinates. Matching it means
        ' the reference window was placed with BtnDat00's bottom-left corner on that point.
        Assert.Equal(sansyo.Parent.PointToScreen(sansyo.Location), closeAt)
    End Sub
End Class
