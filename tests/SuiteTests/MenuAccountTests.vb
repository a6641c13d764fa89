' Tests the main menu's rights and the account screen against a database copy. They write ACCESS
' rows and then check what the menu and the account screen make of them. Private methods of the
' forms are called by reflection, because the tests do not go through the real event flow.
' BSCSHR.MENUTBL and ZALBEFENStart.ExeArgument are shared statics that these tests change, so both
' classes sit in one xUnit collection, which keeps them from running in parallel.
Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports PELROTEC
Imports Xunit

''' <summary>The main menu's rights (WELDETIA, BSCMTBL) and the account screen (BRATATRO.BSCACCF), on a
''' copy of the database.</summary>
<Collection("PELROTEC shared state")>
Public Class MenuAccountTests
    Implements IDisposable

    Private ReadOnly db As New TestDatabase

    Public Sub Dispose() Implements IDisposable.Dispose
        ' MENUTBL is a shared static filled by MENU_SET, so clearing it keeps one test's pages and
        ' KENGEN values out of the next test.
        BSCSHR.MENUTBL = Nothing
        db.Dispose()
    End Sub

    ' Runs SQL on the copy, {0}..{7} standing for ACCESS's columns and {8} for the table, and gives back the first column of each row.
    Private Function Sql(text As String, ParamArray values() As Object) As List(Of String)
        ' Index 0 to 7 are the ACCESS column names and index 8 is its table, matching the {0} to
        ' {8} placeholders; the values are passed on to db.Sql for the @p0, @p1 … markers.
        Dim names = Enumerable.Range(0, 8).Select(Function(i) BSCSHR.FILITM(BSCSHR.MACC, i)).Concat({BSCSHR.FILTBL(BSCSHR.MACC)}).ToArray()
        Return db.Sql(String.Format(text, names), values).Select(Function(r) r(0).ToString).ToList()
    End Function

    Private Sub AddAccess(id As String, acckey As String, pw As String, kbn As Integer, kengen As Integer)
        ' Column 3 takes kbn and column 4 takes kengen; columns 5 to 7 are filled with '', 0 and
        ' ''. In these tests only the START row carries a password and a kbn.
        Sql("INSERT INTO {8} ({0},{1},{2},{3},{4},{5},{6},{7}) VALUES (@p0,@p1,@p2,@p3,@p4,'',0,'')", id, acckey, pw, kbn, kengen)
    End Sub

    Private Shared Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        ' Only non-public instance methods are looked up, which is how the forms' Private handlers
        ' such as PASS_CHK are reached.
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    <Fact>
    Public Sub PassChkTakesAUsersRightsFromAccessRowsAndNeverRefusesTheAdministrator()
        AddAccess("USER02", "START", "pw", 1, 0)
        AddAccess("USER02", "TOTDZKM", "", 0, 1)
        AddAccess("USER02", "TOTJB01", "", 0, 2)
        AddAccess("BSCKANRI", "TOTDZKM", "", 0, 1)
        Using menu As New WELDETIA.WELDETIAF
            Dim n As Integer
            ' MENU_SET fills MENUTBL and returns 2, the last page index; that value goes into the
            ' private MAXMNU before PASS_CHK reads the pages.
            menu.GetType().GetField("MAXMNU", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(menu, BSCMTBL.BSCMTBL.MENU_SET(n))

            ZALBEFENStart.ExeArgument.UserName = "USER02"
            Run(menu, "PASS_CHK")
            ' Slot 0 (TOTJB01) takes 2 from its row and slot 1 (TOTDZKM) takes 1; slot 2 (TOTPSEI)
            ' has no row, so it stays 0.
            Assert.Equal(2, BSCSHR.MENUTBL(0).KENGEN(0))
            Assert.Equal(1, BSCSHR.MENUTBL(0).KENGEN(1))
            Assert.Equal(0, BSCSHR.MENUTBL(0).KENGEN(2))

            ZALBEFENStart.ExeArgument.UserName = "BSCKANRI"
            Run(menu, "PASS_CHK")
            ' BSCKANRI has a TOTDZKM row with 1 too, so expecting 0 checks that the row is not
            ' applied to that user.
            Assert.Equal(0, BSCSHR.MENUTBL(0).KENGEN(1))
        End Using
    End Sub

    <Fact>
    Public Sub AccountScreenSavesANewUserWithOneRowPerProgramAndLoadsItBack()
        Using f As New BRATATRO.BSCACCF
            f.Show()
            Application.DoEvents()
            ' Sets a box's text, then sends the key through the private Form_KeyDown. DoEvents
            ' lets the screen react before the next assert.
            Dim type = Sub(box As String, text As String, key As Keys)
                           f.Controls.Find(box, True)(0).Text = text
                           Run(f, "Form_KeyDown", f, New KeyEventArgs(key))
                           Application.DoEvents()
                       End Sub
            ' The id is typed in lower case, but the queries below look for 'USER03'.
            type("TxtKey00", "user03", Keys.Enter)
            Assert.Equal("新規", f.Controls.Find("LblSyr", True)(0).Text)
            type("TxtDat00", "abc", Keys.Enter)
            ' 2 lies above the field's upper limit, so the screen shows the limit message; 1 is
            ' then accepted and shown as 一般利用者.
            type("TxtDat01", "2", Keys.Enter)
            Assert.Equal("入力値が上限を越えています。データを確認して下さい。", f.Controls.Find("LblMsg1", True)(0).Text)
            type("TxtDat01", "1", Keys.Enter)
            Assert.Equal("一般利用者", f.Controls.Find("LblDsp00", True)(0).Text)
            ' 事件簿照会 (page 0, slot 1): ○ → ×
            Run(f, "LblPrg_DoubleClick", f.Controls.Find("LblAcc1", True)(0), EventArgs.Empty)
            Assert.Equal("×", f.Controls.Find("LblAcc1", True)(0).Text)
            ' F1 saves the account; the queries below read what it wrote.
            Run(f, "Form_KeyDown", f, New KeyEventArgs(Keys.F1))

            ' If MENUTBL is as MENU_SET builds it, there are 11 non-blank keys, END included, so
            ' 12 rows are expected with the START row.
            Dim keyCount As Integer = BSCSHR.MENUTBL.Sum(Function(p) p.ACCKEY.Count(Function(k) k <> ""))
            Assert.Equal(1 + keyCount, Sql("SELECT {0} FROM {8} WHERE {0} = 'USER03'").Count)
            ' The START row holds the password in column 2 and the kbn in column 3.
            Assert.Equal({"abc|1"}, Sql("SELECT {2} || '|' || {3} FROM {8} WHERE {0} = 'USER03' AND {1} = 'START'"))
            ' The slot switched to × is stored as 1 in column 4.
            Assert.Equal({"1"}, Sql("SELECT {4} FROM {8} WHERE {0} = 'USER03' AND {1} = 'TOTDZKM'"))

            ' Entering the same id again loads the saved user in 修正 mode, with the × kept.
            type("TxtKey00", "user03", Keys.Enter)
            Assert.Equal("修正", f.Controls.Find("LblSyr", True)(0).Text)
            Assert.Equal("abc", f.Controls.Find("TxtDat00", True)(0).Text)
            Assert.Equal("×", f.Controls.Find("LblAcc1", True)(0).Text)
        End Using
    End Sub

End Class

''' <summary>The main menu WELDETIA, started for a user as the login starts it.</summary>
<Collection("PELROTEC shared state")>
Public Class WeldetiaTests
    Inherits ScreenTestBase

    <Fact>
    Public Sub MenuShowsTheUsersEntriesAndAnEntryStartsItsProgramWithTheUsersRight()
        ' USER02 may not search cases and may only look at the case register.
        Dim cols As String = String.Join(",", Enumerable.Range(0, 8).Select(Function(i) BSCSHR.FILITM(BSCSHR.MACC, i)))
        ' Each triple fills column 1, column 3 and column 4 as @p0, @p1 and @p2.
        For Each r In {({"START", 1, 0}), ({"TOTDZKM", 0, 1}), ({"TOTJB01", 0, 2})}
            db.Sql("INSERT INTO " & BSCSHR.FILTBL(BSCSHR.MACC) & " (" & cols & ") VALUES ('USER02',@p0,'pw',@p1,@p2,'',0,'')", r)
        Next
        ' The program is looked for in the empty copy folder, so its launch ends with the code's message.
        GetType(BscSettings).GetField("_BinPath", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, db.Folder)
        Open(Function()
                 Dim menu As New WELDETIA.WELDETIAF
                 AddHandler menu.Load, Sub() ZALBEFENStart.ExeArgument.UserName = "USER02"
                 Return menu
             End Function)
        Assert.Equal("業務メニュー", Ctl("LblTitle").Text)
        Assert.Equal({"事件簿入力", "事件簿照会"}, {Ctl("CmdPrg0").Text, Ctl("CmdPrg1").Text}.Select(Function(t) t.Split(ControlChars.Cr)(0)))
        ' CmdPrg1 is disabled because USER02's TOTDZKM right is 1.
        Assert.Equal({True, False}, {Ctl("CmdPrg0").Enabled, Ctl("CmdPrg1").Enabled})

        Answer()
        CType(Ctl("CmdPrg0"), Button).PerformClick()
        Assert.Equal({"TOTJB01.EXEを起動できませんでした。"}, said)
        ' The launch sets PgName and AccKbn from slot 0's PRGNAM and its KENGEN of 2, even though
        ' the start itself fails.
        Assert.Equal("TOTJB01", ZALBEFENStart.ExeArgument.PgName)
        Assert.Equal(2, ZALBEFENStart.ExeArgument.AccKbn)
    End Sub
End Class
