Imports System.IO
Imports PELROTEC
Imports Xunit

''' <summary>START: the folder settings dialog and the licence file check.</summary>
<Collection("PELROTEC shared state")>
Public Class StartTests

    <Fact>
    Public Sub FolderSettingsDialogSavesThePathsForBscSettings()
        Dim keep As String = Environment.CurrentDirectory
        Dim dir As String = Path.Combine(Path.GetTempPath(), "suite-bscdir")
        Directory.CreateDirectory(dir)
        File.Delete(Path.Combine(dir, "BscPara.config"))
        Try
            Environment.CurrentDirectory = dir
            ZALBEFENStart.appSettings = New BscSettings
            Using frm As New BSCDIR.BSCDIRF(1)
                Dim values() As String = {"S", "T/", "P", "O", "C", "B", "D", "X.db"}
                For i As Integer = 0 To 7
                    frm.Controls("TxtDir" & i).Text = values(i)
                Next
                frm.Show()
                CType(frm.Controls("CmdOk"), Button).PerformClick()
            End Using
            Dim s As New BscSettings
            Assert.False(s.NoFile)
            Assert.Equal("S/", s.SqlPath)
            Assert.Equal("T/", s.PrtPath)
            Assert.Equal("P/", s.PrpPath)
            Assert.Equal("B/", s.BakPath)
            Assert.Equal("D/", s.DBPATH)
            Assert.Equal("X.db", s.DataBase)
        Finally
            Environment.CurrentDirectory = keep
        End Try
    End Sub

    <Fact>
    Public Sub LicenceCheckRefusesAMissingOrGarbageFile()
        Dim strf As New START.BSCSTRF
        Dim lic As String = Path.Combine(Path.GetTempPath(), "suite-license.lic")
        File.Delete(lic)
        Assert.False(strf.LicenseGetSub(lic, ZalbefenToti.GetMacAddressString()))
        File.WriteAllText(lic, "not a licence")
        Assert.False(strf.LicenseGetSub(lic, ZalbefenToti.GetMacAddressString()))
    End Sub
End Class

''' <summary>START's login BSCPASF, driven by its keys: a refusal shows the code's message, a stored user starts the menu.</summary>
<Collection("PELROTEC shared state")>
Public Class LoginTests
    Inherits ScreenTestBase

    <Fact>
    Public Sub LoginRefusesAWrongUserOrPasswordAndStartsTheMenuForAStoredUser()
        ' The menu is a program in the copy folder that notes the argument block it was started with.
        Dim started As String = NotingProgram("WELDETIA.exe", "$1")
        GetType(BscSettings).GetField("_BinPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, db.Folder)
        Open(Function() New START.BSCPASF)
        For Each login In {({"ADMIN", "wrong"}), ({"NOBODY", "admin"})}
            Answer()
            Press(Keys.Enter, "TxtDat0", login(0))
            Press(Keys.Enter, "TxtDat1", login(1))
            Assert.Same(Ctl("TxtDat1"), form.ActiveControl)
        Next
        Assert.Equal({"利用者ＩＤ又はパスワードが正しくありません。", "利用者ＩＤ又はパスワードが正しくありません。"}, said)

        Press(Keys.Enter, "TxtDat0", "admin")
        Press(Keys.Enter, "TxtDat1", "admin")
        Assert.True(form.IsDisposed)
        Assert.StartsWith(",ADMIN,START,", File.ReadAllText(started))
    End Sub
End Class
