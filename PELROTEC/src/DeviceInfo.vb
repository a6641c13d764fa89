' Collects operating-system details through WMI and the BIOS serial number through a command
' shell. OsInfo.GetOsInfo enumerates the Win32_OperatingSystem instances and copies each listed
' property into the public string fields, so those fields stay Nothing until it has been called;
' if more than one instance came back, the last one's values remain. DeviceInfo.SerialNumber
' passes a wmic query to GetCmdReturns, which starts the ComSpec interpreter with no window, reads
' its whole redirected output and returns it as text.
Imports System.Management

Public Class OsInfo
    ''' <summary>
    ''' 識別可能な名前
    ''' </summary>
    Public Name As String

    ''' <summary>
    ''' 短い説明
    ''' </summary>
    Public Caption As String

    ''' <summary>
    ''' 説明
    ''' </summary>
    Public Description As String

    ''' <summary>
    ''' 製造元によって定義されたバージョン
    ''' </summary>
    Public Version As String

    ''' <summary>
    ''' ビルド番号
    ''' </summary>
    Public BuildNumber As String

    ''' <summary>
    ''' オペレーティングシステムの製造元
    ''' </summary>
    Public Manufacturer As String

    ''' <summary>
    ''' ロケール
    ''' </summary>
    Public Locale As String

    ''' <summary>
    ''' オペレーティングシステムで現在使用されている言語
    ''' </summary>
    Public OSLanguage As String

    ''' <summary>
    ''' 登録シリアル番号
    ''' </summary>
    Public SerialNumber As String

    ''' <summary>
    ''' インストール日
    ''' </summary>
    Public InstallDate As String

    ''' <summary>
    ''' OSが起動した日時
    ''' </summary>
    Public LastBootUpTime As String

    ''' <summary>
    ''' Windowsのシステムファイルが格納されているディレクトリ
    ''' </summary>
    Public WindowsDirectory As String

    ''' <summary>
    ''' Windowsが起動しているディスクドライブ
    ''' </summary>
    Public SystemDevice As String

    ''' <summary>
    ''' Windowsディレクトリを含むディスクドライブ
    ''' </summary>
    Public SystemDrive As String

    ''' <summary>
    ''' Windowsが起動しているディスクドライブ
    ''' </summary>
    Public BootDevice As String

    ''' <summary>
    ''' 登録されていたならMicrosoft Office のProductID
    ''' </summary>
    Public PlusProductID As String

    ''' <summary>
    ''' 登録されていたならMicrosoft Office のVersion
    ''' </summary>
    Public PlusVersionNumber As String

    ''' <summary>
    ''' OS情報を取得する
    ''' </summary>
    Public Sub GetOsInfo()
        ' The class is bound by name only, so the query goes to the default WMI namespace of the
        ' local machine.
        Dim catalogCls As ManagementClass = New ManagementClass("Win32_OperatingSystem")
        Dim catalogInfo As ManagementObjectCollection = catalogCls.GetInstances()

        For Each mo As ManagementObject In catalogInfo
            ' A property whose value is null leaves its field Nothing, and numeric properties such
            ' as OSLanguage become their decimal text; InstallDate and LastBootUpTime keep WMI's
            ' datetime text rather than being parsed into a Date.
            Name = CType(mo("Name"), String)
            Caption = CType(mo("Caption"), String)
            Description = CType(mo("Description"), String)
            Version = CType(mo("Version"), String)
            BuildNumber = CType(mo("BuildNumber"), String)
            Manufacturer = CType(mo("Manufacturer"), String)
            Locale = CType(mo("Locale"), String)
            OSLanguage = CType(mo("OSLanguage"), String)
            SerialNumber = CType(mo("SerialNumber"), String)
            InstallDate = CType(mo("InstallDate"), String)
            LastBootUpTime = CType(mo("LastBootUpTime"), String)
            WindowsDirectory = CType(mo("WindowsDirectory"), String)
            SystemDevice = CType(mo("SystemDevice"), String)
            SystemDrive = CType(mo("SystemDrive"), String)
            BootDevice = CType(mo("BootDevice"), String)
            PlusProductID = CType(mo("PlusProductID"), String)
            PlusVersionNumber = CType(mo("PlusVersionNumber"), String)

            ' Each object is released once its values have been copied; the collection and the
            ' class are released after the loop.
            mo.Dispose()
        Next

        catalogInfo.Dispose()
        catalogCls.Dispose()
    End Sub
End Class

Public Class DeviceInfo

    ''' <summary>
    '''PC本体のシリアル番号を取得する
    ''' </summary>
    Public Shared ReadOnly Property SerialNumber
        Get
            ' Only spaces are stripped; line breaks and any other lines the command prints stay in
            ' the returned text.
            Return GetCmdReturns("wmic bios get serialnumber").Replace(" ", "")
        End Get

    End Property

    ''' <summary>
    ''' コマンドプロンプト戻り値を取得する
    ''' </summary>
    ''' <param name="cmd">コマンドプロンプトで実行する値(文字列)</param>
    ''' <returns>コマンドプロンプト戻り値(文字列)</returns>
    Private Shared Function GetCmdReturns(cmd As String) As String
        'コマンドプロンプト用のファイル名を設定します。
        Dim cmdExe As Process = New Process()
        cmdExe.StartInfo.FileName = System.Environment.GetEnvironmentVariable("ComSpec")
        ' UseShellExecute must be False for standard output to be redirected.
        cmdExe.StartInfo.UseShellExecute = False
        cmdExe.StartInfo.RedirectStandardOutput = True ' 出力を読み取れるようにする
        cmdExe.StartInfo.RedirectStandardInput = False ' 入力を行わない
        cmdExe.StartInfo.CreateNoWindow = True ' ウィンドウを表示しない
        ' /c makes the interpreter exit after the command, which lets ReadToEnd reach the end of
        ' the stream; reading all output before WaitForExit keeps the child from blocking on a
        ' full output pipe.
        cmdExe.StartInfo.Arguments = $"/c {cmd}"

        'コマンドプロンプトの起動
        cmdExe.Start()

        ' 出力を読み取る
        Dim result As String = cmdExe.StandardOutput.ReadToEnd

        ' プロセス終了まで待機する。
        cmdExe.WaitForExit()

        'コマンドプロンプトの終了
        cmdExe.Close()

        ' 出力された文字列を返す
        Return result

    End Function
End Class
