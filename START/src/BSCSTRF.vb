Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports PELROTEC
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR


''' <summary>
''' Startup form that paints, runs start-up configuration until it succeeds or the user quits, then
''' checks a license file and opens the next dialog. The Shown handler focuses TxtStr, and that
''' box's Enter handler does all the work. The license check reads one of two files through
''' LicenseGetSub. That method either accepts a plain marker text or AES-decrypts the file with the
''' key from GetKey and IV from GetIV and compares the result's prefix. EncryptAndWriteToFile uses
''' the same key and IV, so files it writes can be read back by DecryptFile.
''' </summary>
Public Class BSCSTRF
  '****************************************************
  ' クラス変数定義
  '****************************************************
  Public USER_ID As String
  Public USER_KBN As Integer
  Public LAST_YMD As String
  Public USED_YMD As String

  '****************************************************
  ' フォームのShown
  '****************************************************
  Private Sub BSCSTRF_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    '****************************************************
    ' フォームのダブルバッファリングセット
    '****************************************************
    Me.SetStyle(ControlStyles.DoubleBuffer, True)
    Me.SetStyle(ControlStyles.UserPaint, True)
    Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

    '****************************************************
    ' フォーカス設定
    '****************************************************
    Focus_Set(TxtStr)
  End Sub

  Private Sub TxtStr_Enter(sender As Object, e As EventArgs) Handles TxtStr.Enter
    ' Disabling the box and dropping it from tab order keeps a later focus change from re-entering
    ' this handler and running start-up twice.
    TxtStr.Enabled = False
    TxtStr.TabStop = False

    ' Refresh paints the form before the blocking sleep and start-up work, since the UI thread
    ' cannot repaint until this handler returns.
    Call Me.Refresh()

    Threading.Thread.Sleep(1000) 'ローディング表示
    Me.Cursor = Cursors.WaitCursor

    '****************************************
    ' 設定ファイル読込み
    '****************************************
    appSettings = New BscSettings()

    ' Retries until PG_StartUp returns 0. After each failure, OK opens the directory settings
    ' dialog and loops again, while Cancel closes the form without any license check.
    While ((PG_StartUp(1) <> 0))
      '続行　メッセージセット
      DlgTTL = "実行確認"
      ' Appends the prompt to whatever error text DlgMSG already holds.
      DlgMSG = DlgMSG + vbCrLf + vbCrLf + "上記のエラーが発生しました。"
      DlgMSG = DlgMSG + vbCrLf + "OK    ：ディレクトリ設定でもう一度設定する"
      DlgMSG = DlgMSG + vbCrLf + "CANCEL：設定せずに終了"
      DlgDEF = MsgBoxStyle.OkCancel + MsgBoxStyle.Question

      If (MsgBox(DlgMSG, DlgDEF, DlgTTL) = MsgBoxResult.Ok) Then
        Me.Cursor = Cursors.Default
        Dim frm As New BSCDIR.BSCDIRF(1)
        frm.ShowDialog()
        frm.Dispose()

        Me.Cursor = Cursors.WaitCursor
      Else
        Me.Hide()
        Me.Close()
        Return
      End If

      ' Clearing DlgMSG stops earlier error texts from piling up across retries.
      DlgMSG = ""

    End While

    Me.Cursor = Cursors.Default
    Me.Hide()

    '認証チェック
    If LicenseGetSub(ZalbefenToti.MacAddressInfoPath, ZalbefenToti.GetMacAddressString()) Then
      Try
        EncryptAndWriteToFile(CStr(ZalbefenToti.GetSerialNumber()), ZalbefenToti.SerialNumberInfoPath)
        System.IO.File.Delete(ZalbefenToti.MacAddressInfoPath)
      Catch ex As Exception
      End Try
      BSCPASF.ShowDialog()
    ElseIf LicenseGetSub(ZalbefenToti.SerialNumberInfoPath, CStr(ZalbefenToti.GetSerialNumber())) Then
      BSCPASF.ShowDialog()
    Else
      ' No file matched, so the license dialog opens instead of BSCPASF.
      BSCLICF.ShowDialog()
    End If


    Me.Hide()
    Me.Close()
  End Sub


  ''' <summary>
  ''' Returns True only if filePath exists and either its whole text, trimmed, is the literal marker
  ''' or its decrypted text starts with checkString. A missing file, a read or decrypt error, or a
  ''' mismatch gives False.
  ''' </summary>
  Public Function LicenseGetSub(ByVal filePath As String, ByVal checkString As String) As Boolean
    Try
      If File.Exists(filePath) Then
        Dim aFile As String = ""
        Using sr As StreamReader = New StreamReader(filePath)
          aFile = sr.ReadToEnd
        End Using
        If aFile.Trim = "BSCKANRI" Then
          Return True
        End If
        Dim aStr As String = DecryptFile(filePath)
        ' StartsWith rather than equality, because DecryptFile's buffer is as long as the
        ' ciphertext, so bytes past the plaintext stay zero and decode as trailing NUL characters.
        Return aStr.StartsWith(checkString)
      End If
      Return False
    Catch ex As Exception
      Return False
    End Try
  End Function

  Public Shared Sub EncryptAndWriteToFile(ByVal text As String, ByVal filePath As String)
    Dim key As Byte() = GetKey()
    Dim iv As Byte() = GetIV()

    Dim aes As New AesCryptoServiceProvider()
    aes.Key = key
    aes.IV = iv

    Dim encryptor As ICryptoTransform = aes.CreateEncryptor()

    Dim encryptedBytes As Byte()

    Using memoryStream As New MemoryStream()
      Using cryptoStream As New CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write)
        Dim plainBytes As Byte() = Encoding.UTF8.GetBytes(text)
        cryptoStream.Write(plainBytes, 0, plainBytes.Length)
        ' FlushFinalBlock writes the padded last block. Without it the array would lack the final
        ' block and could not be decrypted.
        cryptoStream.FlushFinalBlock()

        encryptedBytes = memoryStream.ToArray()
      End Using
    End Using

    File.WriteAllBytes(filePath, encryptedBytes)
  End Sub

  Private Function DecryptFile(ByVal filePath As String) As String
    Dim key As Byte() = GetKey()
    Dim iv As Byte() = GetIV()

    Dim encryptedBytes As Byte() = File.ReadAllBytes(filePath)

    Dim aes As New AesCryptoServiceProvider()
    aes.Key = key
    aes.IV = iv

    Dim decryptor As ICryptoTransform = aes.CreateDecryptor()

    Dim decryptedBytes As Byte()

    Using memoryStream As New MemoryStream(encryptedBytes)
      Using cryptoStream As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)
        ' After padding is removed the plaintext is shorter than the ciphertext, so this buffer is
        ' never too small for it.
        decryptedBytes = New Byte(encryptedBytes.Length - 1) {}
        cryptoStream.Read(decryptedBytes, 0, decryptedBytes.Length)
      End Using
    End Using


    Return Encoding.UTF8.GetString(decryptedBytes)
  End Function

  Public Shared Function GetKey() As Byte()
    Dim password As String = "<ENCRYPTION_KEY_PASSWORD>" ' パスワードを指定
    Dim sha256 As New SHA256CryptoServiceProvider()
    Dim passwordBytes As Byte() = Encoding.UTF8.GetBytes(password)
    ' SHA-256 always yields 32 bytes, so the AES key is 256-bit whatever the password's length.
    Dim key As Byte() = sha256.ComputeHash(passwordBytes)
    Return key
  End Function

  Public Shared Function GetIV() As Byte()
    Dim password As String = "IV_PLACEHOLDER16" ' パスワードを指定
    ' AES needs a 16-byte IV, so this string must encode to exactly 16 UTF-8 bytes, or setting
    ' aes.IV throws.
    Dim iv As Byte() = Encoding.UTF8.GetBytes(password)
    Return iv
  End Function

End Class
