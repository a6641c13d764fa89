Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports PELROTEC
Imports Xunit

''' <summary>TOTMTAN 各種単価設定: the unit-price screen, driven by its own keys on a copy of the database.</summary>
<Collection("PELROTEC shared state")>
Public Class TotmtanTests
    Inherits ScreenTestBase

    Public Sub New()
        Open(Function() New TOTMTAN.TOTMTANF)
    End Sub

    ''' <summary>F1, with the message box it opens answered; gives that box's title and text.</summary>
    Private Function Save() As String
        ' F1 shows a modal box, so the timer started before it ticks inside the box's loop. It
        ' records the title of the first form other than the screen, plus ZALBEFENStart.DlgMSG,
        ' and closes that form. Without a box, Nothing comes back.
        Dim said As String = Nothing
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If f IsNot form Then
                                            said = f.Text & ":" & ZALBEFENStart.DlgMSG
                                            answer.Stop()
                                            f.Close()
                                        End If
                                    Next
                                End Sub
        answer.Start()
        Press(Keys.F1)
        answer.Dispose()
        Return said
    End Function

    ''' <summary>Name=price of one item, read the way the fee screens read their unit prices.</summary>
    Private Function Price(kind As String, tnkKbn As Integer, tnkCd As String) As String
        ' Runs the same query the fee screens use for a kind and price group, keeps the row whose
        ' column 2 is the code, and gives Nothing if there is none.
        Return db.Sql(ZalbefenToti.CreateSQL_TnkGet(kind, tnkKbn)).Where(Function(r) r(2).ToString = tnkCd).
            Select(Function(r) r(3) & "=" & r(4)).FirstOrDefault()
    End Function

    <Fact>
    Public Sub LandPricesSaveWithTravelUnderKey2AndReloadWhileF9DropsEdits()
        Press(Keys.Enter, "TxtDat00", "1200")
        ' Enter formats the price and moves to the next slot.
        Assert.Equal("1,200", Ctl("TxtDat00").Text.Trim)
        Assert.Same(Ctl("TxtDat01"), form.ActiveControl)
        Press(Keys.Enter, "TxtDat29", "5000")
        Assert.Equal("実行確認:データの登録が完了しました。", Save())
        Assert.Equal("登 記 事 項 ①=1200", Price("0", 0, "01"))
        ' The travel slot is saved under kind 2, group 9, apart from the kind 0 land rows.
        Assert.Equal("旅費=5000", Price("2", 9, "01"))

        Press(Keys.Enter, "TxtDat00", "7")
        Assert.Equal("7", Ctl("TxtDat00").Text.Trim)
        ' F9 replaces the unsaved 7 with the saved 1200.
        Press(Keys.F9)
        Assert.Equal("1200", Ctl("TxtDat00").Text.Trim)
        Assert.Equal("5,000", Ctl("TxtDat29").Text.Trim)
    End Sub

    <Fact>
    Public Sub BuildingUsesOnlyItsSlotsAndKeepsItsOwnPrices()
        ' Key 1 switches to building. The combo follows, captions change, and slots 12, 15, 19 and
        ' 29 are disabled and blank.
        Press(Keys.Enter, "TxtKey00", "1")
        Assert.Equal("1", CType(Ctl("CmbDat00"), ComboBox).SelectedValue)
        Assert.Equal("境界調査　Ａ．立会確認", Ctl("LblDat16").Text)
        For Each i As Integer In {12, 15, 19, 29}
            Assert.False(Ctl("TxtDat" & i.ToString("00")).Enabled)
            Assert.Equal("", Ctl("TxtDat" & i.ToString("00")).Text)
        Next
        Press(Keys.Enter, "TxtDat00", "800")
        Press(Keys.Enter, "TxtDat16", "3000")
        Save()
        ' Building prices are kind 1, kept apart from land's kind 0.
        Assert.Equal("登 記 事 項 ①=800", Price("1", 0, "01"))
        Assert.Equal("境界調査　Ａ．立会確認=3000", Price("1", 2, "01"))

        ' Back to land by the combo: land reads its own rows, not the building's.
        Ctl("CmbDat00").Focus()
        Application.DoEvents()
        ' Setting the combo back to 0 also sets the key field. Land then shows its own 1000, not
        ' the building's 800, and the travel slot is enabled again.
        CType(Ctl("CmbDat00"), ComboBox).SelectedValue = "0"
        Application.DoEvents()
        Assert.Equal("0", Ctl("TxtKey00").Text)
        Assert.Equal("登記基準点測量", Ctl("LblDat16").Text)
        Assert.Equal("1000", Ctl("TxtDat00").Text.Trim)
        Assert.True(Ctl("TxtDat29").Enabled)
    End Sub

    <Fact>
    Public Sub OutOfRangeKeyOrPriceIsRefusedWithTheCodesMessage()
        ' Key 2 is over the limit and a negative price is an input error. The cursor stays in the
        ' refused field.
        Press(Keys.Enter, "TxtKey00", "2")
        Assert.Equal("入力値が上限を越えています。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtKey00"), form.ActiveControl)
        Press(Keys.Enter, "TxtDat05", "-5")
        Assert.Equal("入力内容に誤りがあります。データを確認して下さい。", Ctl("LblMsg1").Text)
        Assert.Same(Ctl("TxtDat05"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub CaptionClickMovesToItsSlotAndEscCloses()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl("LblDat29"), {EventArgs.Empty})
        Application.DoEvents()
        Assert.Same(Ctl("TxtDat29"), form.ActiveControl)
        Press(Keys.Escape)
        ' Esc may either dispose or hide the form, so either one passes.
        Assert.True(form.IsDisposed OrElse Not form.Visible)
    End Sub

    <Fact>
    Public Sub WithoutUpdateRightF1SavesNothing()
        ' With AccKbn 1 the F1 button is disabled, and the F1 key leaves the stored 1000
        ' untouched.
        ZALBEFENStart.ExeArgument.AccKbn = 1
        Press(Keys.Enter, "TxtDat00", "4321")
        Assert.False(Ctl("CmdFky0").Enabled)
        Press(Keys.F1)
        Assert.Equal("登 記 事 項 ①=1000", Price("0", 0, "01"))
    End Sub
End Class
