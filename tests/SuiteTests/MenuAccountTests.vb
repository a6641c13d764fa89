Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports PELROTEC
Imports Xunit

''' <summary>The main menu's table and rights (WELDETIA, BSCMTBL), the account screen (BRATATRO.BSCACCF)
''' and the code inquiry (BSCINQ1.BSCINQ1F), on a copy of the database.</summary>
<Collection("PELROTEC shared state")>
Public Class MenuAccountTests
    Implements IDisposable

    Private ReadOnly db As New TestDatabase

    Public Sub Dispose() Implements IDisposable.Dispose
        BSCSHR.MENUTBL = Nothing
        db.Dispose()
    End Sub

    ' Runs SQL on the copy, {0}..{7} standing for ACCESS's columns and {8} for the table, and gives back the first column of each row.
    Private Function Sql(text As String, ParamArray values() As Object) As List(Of String)
        Dim names = Enumerable.Range(0, 8).Select(Function(i) BSCSHR.FILITM(BSCSHR.MACC, i)).Concat({BSCSHR.FILTBL(BSCSHR.MACC)}).ToArray()
        Return db.Sql(String.Format(text, names), values).Select(Function(r) r(0).ToString).ToList()
    End Function

    Private Sub AddAccess(id As String, acckey As String, pw As String, kbn As Integer, kengen As Integer)
        Sql("INSERT INTO {8} ({0},{1},{2},{3},{4},{5},{6},{7}) VALUES (@p0,@p1,@p2,@p3,@p4,'',0,'')", id, acckey, pw, kbn, kengen)
    End Sub

    Private Shared Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    <Fact>
    Public Sub MenuSetFillsEveryPageWithUniqueKeysAndGivesTheSameTableTwice()
        Dim n As Integer = -1
        Dim max As Integer = BSCMTBL.BSCMTBL.MENU_SET(n)
        Assert.Equal(max, n)
        Assert.InRange(max, 0, 23)
        Dim keys As New List(Of String), programs As New List(Of String)
        For p As Integer = 0 To max
            With BSCSHR.MENUTBL(p)
                Assert.NotEqual("", .PAGENAM)
                For Each a() As String In { .FNCNA1, .FNCNA2, .FNCIMG, .EXENAM, .PRGNAM, .ACCKEY}
                    Assert.Equal(12, a.Length)
                    Assert.DoesNotContain(Nothing, a)
                Next
                Assert.Equal(12, .PGTYPE.Length)
                Assert.Equal(12, .KENGEN.Length)
                For s As Integer = 0 To 11
                    If .FNCNA1(s) = "" Then Continue For
                    keys.Add(.ACCKEY(s))
                    If .PGTYPE(s) <> 9 Then programs.Add(.EXENAM(s) & "/" & .PRGNAM(s))
                Next
            End With
        Next
        Assert.Equal(keys.Count, keys.Distinct().Count())
        Assert.DoesNotContain("", keys)
        Assert.DoesNotContain("START", keys)
        Assert.Contains("END", keys)
        Assert.Equal({"TOTJB01/TOTJB01", "TOTDZKM/TOTDZKM", "TOTPSEI/TOTPSEI", "TOTPPRT/TOTPPRT1", "TOTPPRT/TOTPPRT2", "TOTPPRT/TOTPPRT3",
                      "TOTPPRT/TOTPPRT4", "TOTPPRT/TOTPPRT5", "TOTKKAI/TOTKKAI", "TOTMTAN/TOTMTAN"}, programs)

        ' A second call (BSCACCF after WELDETIA) builds the same table afresh, with the rights cleared.
        BSCSHR.MENUTBL(0).KENGEN(0) = 1
        Assert.Equal(max, BSCMTBL.BSCMTBL.MENU_SET(n))
        Assert.Equal(0, BSCSHR.MENUTBL(0).KENGEN(0))
        Assert.Equal(keys.Count, Enumerable.Range(0, max + 1).Sum(Function(p) BSCSHR.MENUTBL(p).FNCNA1.Count(Function(f) f <> "")))
    End Sub

    <Fact>
    Public Sub PassChkTakesAUsersRightsFromAccessRowsAndNeverRefusesTheAdministrator()
        AddAccess("USER02", "START", "pw", 1, 0)
        AddAccess("USER02", "TOTDZKM", "", 0, 1)
        AddAccess("USER02", "TOTJB01", "", 0, 2)
        AddAccess("BSCKANRI", "TOTDZKM", "", 0, 1)
        Using menu As New WELDETIA.WELDETIAF
            Dim n As Integer
            menu.GetType().GetField("MAXMNU", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(menu, BSCMTBL.BSCMTBL.MENU_SET(n))

            ZALBEFENStart.ExeArgument.UserName = "USER02"
            Run(menu, "PASS_CHK")
            Assert.Equal(2, BSCSHR.MENUTBL(0).KENGEN(0))
            Assert.Equal(1, BSCSHR.MENUTBL(0).KENGEN(1))
            Assert.Equal(0, BSCSHR.MENUTBL(0).KENGEN(2))

            ZALBEFENStart.ExeArgument.UserName = "BSCKANRI"
            Run(menu, "PASS_CHK")
            Assert.Equal(0, BSCSHR.MENUTBL(0).KENGEN(1))
        End Using
    End Sub

    <Fact>
    Public Sub AccountScreenSavesANewUserWithOneRowPerProgramAndLoadsItBack()
        Using f As New BRATATRO.BSCACCF
            f.Show()
            Application.DoEvents()
            Dim type = Sub(box As String, text As String, key As Keys)
                           f.Controls.Find(box, True)(0).Text = text
                           Run(f, "Form_KeyDown", f, New KeyEventArgs(key))
                           Application.DoEvents()
                       End Sub
            type("TxtKey00", "user03", Keys.Enter)
            Assert.Equal("新規", f.Controls.Find("LblSyr", True)(0).Text)
            type("TxtDat00", "abc", Keys.Enter)
            type("TxtDat01", "2", Keys.Enter)
            Assert.Equal("入力値が上限を越えています。データを確認して下さい。", f.Controls.Find("LblMsg1", True)(0).Text)
            type("TxtDat01", "1", Keys.Enter)
            Assert.Equal("一般利用者", f.Controls.Find("LblDsp00", True)(0).Text)
            ' 事件簿照会 (page 0, slot 1): ○ → ×
            Run(f, "LblPrg_DoubleClick", f.Controls.Find("LblAcc1", True)(0), EventArgs.Empty)
            Assert.Equal("×", f.Controls.Find("LblAcc1", True)(0).Text)
            Run(f, "Form_KeyDown", f, New KeyEventArgs(Keys.F1))

            Dim keyCount As Integer = BSCSHR.MENUTBL.Sum(Function(p) p.ACCKEY.Count(Function(k) k <> ""))
            Assert.Equal(1 + keyCount, Sql("SELECT {0} FROM {8} WHERE {0} = 'USER03'").Count)
            Assert.Equal({"abc|1"}, Sql("SELECT {2} || '|' || {3} FROM {8} WHERE {0} = 'USER03' AND {1} = 'START'"))
            Assert.Equal({"1"}, Sql("SELECT {4} FROM {8} WHERE {0} = 'USER03' AND {1} = 'TOTDZKM'"))

            type("TxtKey00", "user03", Keys.Enter)
            Assert.Equal("修正", f.Controls.Find("LblSyr", True)(0).Text)
            Assert.Equal("abc", f.Controls.Find("TxtDat00", True)(0).Text)
            Assert.Equal("×", f.Controls.Find("LblAcc1", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CodeInquiryListsTheCodesOfTheTableItIsGivenAndReturnsThePick()
        AddAccess("USER05", "START", "secret", 1, 0)
        AddAccess("USER05", "TOTDZKM", "", 0, 1)
        Using inq As New BSCINQ1.BSCINQ1F(BSCSHR.MACC, 0, 0, "", "")
            inq.Show()
            Dim list = inq.Controls.OfType(Of ListView).Single()
            Dim ids = list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
            Assert.Equal(Sql("SELECT {0} FROM {8} WHERE {1} = 'START' ORDER BY {0}"), ids)
            Assert.Single(list.Columns)
            Assert.DoesNotContain(list.Items.Cast(Of ListViewItem), Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(s) s.Text = "secret"))
            Assert.Equal("", inq.SelCD)
            list.Items(ids.IndexOf("USER05")).Selected = True
            inq.AcceptButton.PerformClick()
            Assert.Equal("USER05", inq.SelCD)
        End Using

        ' TATEKAE: the keys fix columns 0 and 1, the code is column 2 and the name column 3.
        Dim t As String = BSCSHR.FILTBL(BSCSHR.MTTK), c = Enumerable.Range(0, 5).Select(Function(i) BSCSHR.FILITM(BSCSHR.MTTK, i)).ToArray()
        Sql("DELETE FROM " & t)
        Sql("INSERT INTO " & t & " (" & String.Join(",", c) & ") VALUES ('1','1','01','印紙代',400),('1','1','02','謄本代',600),('1','0','01','書類',0)")
        Using inq As New BSCINQ1.BSCINQ1F(BSCSHR.MTTK, 0, 0, "1", "1")
            inq.Show()
            Dim list = inq.Controls.OfType(Of ListView).Single()
            Assert.Equal({"01", "02"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            list.Items(1).Selected = True
            inq.AcceptButton.PerformClick()
            Assert.Equal("02", inq.SelCD)
            Assert.Equal("謄本代", inq.SelNM)
        End Using
    End Sub

End Class
