Imports System.IO
Imports System.Data.SQLite
Imports PELROTEC
Imports Xunit

''' <summary>The company master TOTKKAI (基本情報設定) on a copy of the database: the row '0000' of KAISYA.</summary>
<Collection("PELROTEC shared state")>
Public Class TOTKKAITests
    Inherits ScreenTestBase

    ' Started without a caller block, the form loads only in the code's debug mode.
    Public Sub New()
        Open(Function() New TOTKKAI.TOTKKAIF)
    End Sub

    ' Puts the cursor in a field, types the text and presses Enter.
    Private Sub Type(name As String, text As String)
        BSCSHR.Focus_Set(Ctl(name))
        Application.DoEvents()
        Ctl(name).Text = text
        Press(Keys.Enter)
    End Sub

    ' Answers the message box that the next key opens, as the user would.
    Private Overloads Sub Answer(button As DialogResult)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim msg As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x IsNot form)
                               If msg IsNot Nothing Then
                                   t.Stop()
                                   msg.DialogResult = button
                               End If
                           End Sub
        t.Start()
    End Sub

    ' Columns 0-42 of the company row, or Nothing when there is none.
    Private Function Row() As String()
        Dim rows = db.Sql(String.Format("SELECT {0} FROM {1} WHERE {2} = @p0",
                                        String.Join(",", Enumerable.Range(0, 43).Select(Function(i) BSCSHR.FILITM(BSCSHR.KKAI, i))),
                                        BSCSHR.FILTBL(BSCSHR.KKAI), BSCSHR.FILITM(BSCSHR.KKAI, 0)), "0000")
        If rows.Count = 0 Then Return Nothing
        Return rows(0).Select(Function(v) v.ToString).ToArray()
    End Function

    <Fact>
    Public Sub F1SavesEveryFieldToItsColumnAndTheCompanyMasterAndF9LoadsThemBack()
        Dim input() As String = {"山田太郎", "山田測量事務所", "東京土地家屋調査士会", "100-0001", "東京都千代田区千代田1-1", "03-1234-5678", "03-1234-5679",
                                 "20140401", "20190930", "8", "20191001", "20991231", "10", "20191001", "20191231", "8.5",
                                 "1", "2", "0", "1", "2.1", "1", "10", "2024", "1", "0", "1", "1"}
        For i As Integer = 0 To 27
            Assert.Equal("TxtDat" & i.ToString("00"), form.ActiveControl.Name)
            form.ActiveControl.Text = input(i)
            Press(Keys.Enter)
        Next
        Answer(DialogResult.OK)
        Press(Keys.F1)

        Dim r() As String = Row()
        Dim col() As Integer = {1, 24, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 17, 16, 18, 25, 19, 20, 22, 23}
        For i As Integer = 0 To col.Length - 1
            Assert.Equal(input(i), r(col(i)))
        Next
        Assert.Equal("10", r(40))
        Assert.Equal({"1", "1"}, {r(41), r(42)})
        Assert.Equal("10", ZALBEFENStart.MSTKAI.KAI022)
        Assert.Equal("山田太郎", ZALBEFENStart.MSTKAI.KAI001)
        Assert.Equal("修正", Ctl("LblSyr").Text)

        Ctl("TxtDat00").Text = "変更"
        Press(Keys.F9)
        Assert.Equal("山田太郎", Ctl("TxtDat00").Text)
        Assert.Equal("2019/10/01", Ctl("TxtDat13").Text)
        Assert.Equal("8.5", Ctl("TxtDat15").Text.Trim)
        Assert.Equal("外税", Ctl("CmbDat00").Text)
        Assert.Equal("切り上げ", Ctl("CmbDat01").Text)
        Assert.Equal("取得しない", Ctl("CmbDat05").Text)
    End Sub

    <Fact>
    Public Sub CodesFollowTheirCombosAndBadCodesDatesAndRangesKeepTheCursorWithTheCodesMessage()
        Type("TxtDat16", "1")
        Assert.Equal("外税", Ctl("CmbDat00").Text)
        Assert.Equal("TxtDat17", form.ActiveControl.Name)
        Dim cmb = DirectCast(Ctl("CmbDat01"), ComboBox)
        cmb.Focus()
        Application.DoEvents()
        cmb.SelectedValue = "1"
        Application.DoEvents()
        Assert.Equal("1", Ctl("TxtDat17").Text)

        Type("TxtDat17", "3")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Equal("TxtDat17", form.ActiveControl.Name)
        For Each bad In {({"TxtDat16", "2"}), ({"TxtDat07", "20190230"}), ({"TxtDat22", "-1"})}
            Type(bad(0), bad(1))
            Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
            Assert.Equal(bad(0), form.ActiveControl.Name)
        Next
        Type("TxtDat07", "20200229")
        Assert.Equal("", Ctl("LblMsg1").Text)
        Assert.Equal("TxtDat08", form.ActiveControl.Name)
    End Sub

    <Fact>
    Public Sub F2DeletesTheCompanyRowOnlyAfterConfirmation()
        Type("TxtDat00", "山田太郎")
        Answer(DialogResult.OK)
        Press(Keys.F1)
        Assert.NotNull(Row())

        Answer(DialogResult.No)
        Press(Keys.F2)
        Assert.NotNull(Row())
        Answer(DialogResult.Yes)
        Press(Keys.F2)
        Assert.Null(Row())
        Assert.Equal("新規", Ctl("LblSyr").Text)
        Assert.Equal("", ZALBEFENStart.MSTKAI.KAI001)
    End Sub

    <Fact>
    Public Sub WithReadOnlyRightsF1AndF2AreOffAndNothingIsSaved()
        ' The test host hands no argument block, so the right is set once the screen is up and F9 reloads it.
        ZALBEFENStart.ExeArgument.AccKbn = 2
        Press(Keys.F9)
        Assert.Equal("参照", Ctl("LblSyr").Text)
        Dim before() As String = Row()
        Type("TxtDat00", "変更")
        Assert.False(Ctl("CmdFky0").Enabled)
        Assert.False(Ctl("CmdFky1").Enabled)
        Press(Keys.F1)
        Assert.Equal(before, Row())
    End Sub

End Class
