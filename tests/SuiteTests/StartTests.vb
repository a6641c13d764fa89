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

    ''' <summary>Runs the password field's check as Enter does; a refusal's message box is closed and its text kept.</summary>
    Private Shared Function LoginCheck(ByVal id As String, ByVal pass As String, ByRef shown As String) As Integer
        Dim t As Type = GetType(START.BSCPASF)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Using frm As New START.BSCPASF
            frm.Show()
            frm.Controls("TxtDat0").Text = id
            frm.Controls("TxtDat1").Text = pass
            t.GetField("FcsNam", flags).SetValue(frm, "Dat")
            t.GetField("FcsInd", flags).SetValue(frm, 1)
            t.GetField("CSR_CTL", flags).SetValue(frm, 2)
            ZALBEFENStart.DlgMSG = ""
            Dim closer As New Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                            If f IsNot frm Then f.Close()
                                        Next
                                    End Sub
            closer.Start()
            Dim rc As Integer = CInt(t.GetMethod("DatSetFnc", flags).Invoke(frm, Nothing))
            closer.Dispose()
            shown = ZALBEFENStart.DlgMSG
            Return rc
        End Using
    End Function

    <Fact>
    Public Sub LoginAcceptsAStoredUserAndRefusesAWrongPassword()
        Using db As New TestDatabase
            Dim shown As String = ""
            Assert.Equal(0, LoginCheck("ADMIN", "admin", shown))
            Assert.Equal(1, LoginCheck("ADMIN", "wrong", shown))
            Assert.Equal("利用者ＩＤ又はパスワードが正しくありません。", shown)
            Assert.Equal(1, LoginCheck("NOBODY", "admin", shown))
        End Using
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
