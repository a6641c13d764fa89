Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports PELROTEC
Imports Xunit

''' <summary>The company master TOTKKAI (基本情報設定) on a copy of the database: the row '0000' of KAISYA.</summary>
<Collection("PELROTEC shared state")>
Public Class TOTKKAITests
    Implements IDisposable

    Private ReadOnly db As New TestDatabase
    Private ReadOnly debugMode As FieldInfo = GetType(BscSettings).GetField("_DebugMode", BindingFlags.Static Or BindingFlags.NonPublic)
    Private f As TOTKKAI.TOTKKAIF

    ' Started without a caller block, the form loads only in the code's debug mode.
    Public Sub New()
        debugMode.SetValue(Nothing, True)
        f = New TOTKKAI.TOTKKAIF
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        debugMode.SetValue(Nothing, False)
        ZALBEFENStart.MSTKAI = New ZalbefenKaisya.GETKAI
        db.Dispose()
    End Sub

    Private Function Box(name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Sub Key(k As Keys)
        f.GetType().GetMethod("Form_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f, New KeyEventArgs(k)})
        Application.DoEvents()
    End Sub

    ' Puts the cursor in a field, types the text and presses Enter.
    Private Sub Type(name As String, text As String)
        BSCSHR.Focus_Set(Box(name))
        Application.DoEvents()
        Box(name).Text = text
        Key(Keys.Enter)
    End Sub

    ' Answers the message box that the next key opens, as the user would.
    Private Sub Answer(button As DialogResult)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim msg As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x IsNot f)
                               If msg IsNot Nothing Then
                                   t.Stop()
                                   msg.DialogResult = button
                               End If
                           End Sub
        t.Start()
    End Sub

    ' Columns 0-42 of the company row, or Nothing when there is none.
    Private Function Row() As String()
        Using cn As New SQLiteConnection(ZALBEFENStart.GetConnectionString()), cm As SQLiteCommand = cn.CreateCommand()
            cn.Open()
            cm.CommandText = String.Format("SELECT {0} FROM {1} WHERE {2} = @k",
                                           String.Join(",", Enumerable.Range(0, 43).Select(Function(i) BSCSHR.FILITM(BSCSHR.KKAI, i))),
                                           BSCSHR.FILTBL(BSCSHR.KKAI), BSCSHR.FILITM(BSCSHR.KKAI, 0))
            cm.Parameters.AddWithValue("@k", "0000")
            Using dr = cm.ExecuteReader()
                If Not dr.Read() Then Return Nothing
                Return Enumerable.Range(0, 43).Select(Function(i) dr(i).ToString).ToArray()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub F1SavesEveryFieldToItsColumnAndTheCompanyMasterAndF9LoadsThemBack()
        Dim input() As String = {"山田太郎", "山田測量事務所", "東京土地家屋調査士会", "100-0001", "東京都千代田区千代田1-1", "03-1234-5678", "03-1234-5679",
                                 "20140401", "20190930", "8", "20191001", "20991231", "10", "20191001", "20191231", "8.5",
                                 "1", "2", "0", "1", "2.1", "1", "10", "2024", "1", "0", "1", "1"}
        For i As Integer = 0 To 27
            Assert.Equal("TxtDat" & i.ToString("00"), f.ActiveControl.Name)
            f.ActiveControl.Text = input(i)
            Key(Keys.Enter)
        Next
        Answer(DialogResult.OK)
        Key(Keys.F1)

        Dim r() As String = Row()
        Dim col() As Integer = {1, 24, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 17, 16, 18, 25, 19, 20, 22, 23}
        For i As Integer = 0 To col.Length - 1
            Assert.Equal(input(i), r(col(i)))
        Next
        Assert.Equal("10", r(40))
        Assert.Equal({"1", "1"}, {r(41), r(42)})
        Assert.Equal("10", ZALBEFENStart.MSTKAI.KAI022)
        Assert.Equal("山田太郎", ZALBEFENStart.MSTKAI.KAI001)
        Assert.Equal("修正", Box("LblSyr").Text)

        Box("TxtDat00").Text = "変更"
        Key(Keys.F9)
        Assert.Equal("山田太郎", Box("TxtDat00").Text)
        Assert.Equal("2019/10/01", Box("TxtDat13").Text)
        Assert.Equal("8.5", Box("TxtDat15").Text.Trim)
        Assert.Equal("外税", Box("CmbDat00").Text)
        Assert.Equal("切り上げ", Box("CmbDat01").Text)
        Assert.Equal("取得しない", Box("CmbDat05").Text)
    End Sub

    <Fact>
    Public Sub CodesFollowTheirCombosAndBadCodesDatesAndRangesKeepTheCursorWithTheCodesMessage()
        Type("TxtDat16", "1")
        Assert.Equal("外税", Box("CmbDat00").Text)
        Assert.Equal("TxtDat17", f.ActiveControl.Name)
        Dim cmb = DirectCast(Box("CmbDat01"), ComboBox)
        cmb.Focus()
        Application.DoEvents()
        cmb.SelectedValue = "1"
        Application.DoEvents()
        Assert.Equal("1", Box("TxtDat17").Text)

        Type("TxtDat17", "3")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Box("LblMsg1").Text)
        Assert.Equal("TxtDat17", f.ActiveControl.Name)
        For Each bad In {({"TxtDat16", "2"}), ({"TxtDat07", "20190230"}), ({"TxtDat22", "-1"})}
            Type(bad(0), bad(1))
            Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Box("LblMsg1").Text)
            Assert.Equal(bad(0), f.ActiveControl.Name)
        Next
        Type("TxtDat07", "20200229")
        Assert.Equal("", Box("LblMsg1").Text)
        Assert.Equal("TxtDat08", f.ActiveControl.Name)
    End Sub

    <Fact>
    Public Sub F2DeletesTheCompanyRowOnlyAfterConfirmation()
        Type("TxtDat00", "山田太郎")
        Answer(DialogResult.OK)
        Key(Keys.F1)
        Assert.NotNull(Row())

        Answer(DialogResult.No)
        Key(Keys.F2)
        Assert.NotNull(Row())
        Answer(DialogResult.Yes)
        Key(Keys.F2)
        Assert.Null(Row())
        Assert.Equal("新規", Box("LblSyr").Text)
        Assert.Equal("", ZALBEFENStart.MSTKAI.KAI001)
    End Sub

    <Fact>
    Public Sub WithReadOnlyRightsF1AndF2AreOffAndNothingIsSaved()
        ZALBEFENStart.ExeArgument.AccKbn = 2
        For Each routine In {"IntSetSub", "DAT_GET"}
            f.GetType().GetMethod(routine, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
        Next
        Assert.Equal("参照", Box("LblSyr").Text)
        Dim before() As String = Row()
        Type("TxtDat00", "変更")
        Assert.False(Box("CmdFky0").Enabled)
        Assert.False(Box("CmdFky1").Enabled)
        Key(Keys.F1)
        Assert.Equal(before, Row())
    End Sub

End Class
