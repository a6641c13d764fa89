' Runs the startup checks and holds the shared state used by the rest of the program. PG_StartUp
' creates appSettings if needed, checks the configured directories with DIR_CHK, loads the table
' and column definitions with FILTBL_SET, then verifies the database file before updating its
' schema and reading MSTKAI; the first failing stage decides the return code. Error text is
' collected in the shared DlgMSG and DlgTTL fields. ArgsGenerate and ArgsDisassembly convert
' ExeArgument to and from one comma-separated string, which FormClosingFunc passes to the next
' program it starts.
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZalbefenFunctions
Imports System.Data.Common
Imports System.Data.SQLite
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Management
Imports System.Windows.Forms

Public Class ZALBEFENStart
    Public Shared GEN_KBN As Integer
    Public Shared GEN_VAL As String
    ''' <summary>
    ''' Shared dialog buffer: DIR_CHK, FILTBL_SET, PG_StartUp and FormLoadError write or append to
    ''' DlgMSG, so text from an earlier failing step is still there when a later one shows the
    ''' dialog.
    ''' </summary>
    Public Shared DlgTTL As String
    Public Shared DlgMSG As String
    Public Shared DlgDEF As Integer
    Public Shared SqlObj As New BSCSQL
    Public Shared TxtObj As New BSCPRG
    Public Shared MSTKAI As New ZalbefenKaisya.GETKAI

    ''' <summary>
    ''' Created by PG_StartUp only when still Nothing; DIR_CHK, FILTBL_SET, GetConnectionString and
    ''' FormClosingFunc read it without a null check.
    ''' </summary>
    Public Shared appSettings As BscSettings
    Public Shared appPrtsetting As BscPrtsetting

    ''' <summary>
    ''' Filled by ArgsGenerate and serialized by ArgsDisassembly; FormClosingFunc overwrites ExeName
    ''' before passing it on.
    ''' </summary>
    Public Shared ExeArgument As strcExeArgument

#Region "外部API BOOL,int,String"
    ''' <summary>
    ''' iniファイル読込$
    ''' </summary>
    Public Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ' The value is marshaled as a plain string: a Declare'd String is otherwise passed by reference
    ' and written back to the argument, which a read-only setting such as a paper name refuses.
    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" (ByVal lpAppName As String, ByVal lpKeyName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, ByVal lpFileName As String) As Integer
#End Region

    ''' <summary>
    '''  iniファイル読込
    ''' </summary>
    Public Shared Function ReadIniFile(strIniFile As String, strSection As String, strKey As String) As String
        Dim IniValue As New Text.StringBuilder

        ' GetPrivateProfileString copies at most nSize characters including the terminating null,
        ' so values longer than 254 characters are cut off.
        IniValue.Capacity = 255
        ' The API returns the number of characters copied; 0 covers both a missing key and an
        ' empty value, and both give an empty string.
        If GetPrivateProfileString(strSection, strKey, "", IniValue, IniValue.Capacity, strIniFile) > 0 Then
            Return RTrim(IniValue.ToString)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Field order matches positions 1 to 8 of the string built by ArgsDisassembly and split by
    ''' ArgsGenerate.
    ''' </summary>
    Public Structure strcExeArgument

        Sub Clear()
            UserName = ""
            ExeName = ""
            PgName = ""
            AccKbn = 0
            Kidosu = 0
            SendCode1 = ""
            SendCode2 = ""
            BusyoCode = ""
        End Sub

        Dim UserName As String
        Dim ExeName As String
        Dim PgName As String
        Dim AccKbn As Integer
        Dim Kidosu As Integer
        Dim SendCode1 As String
        Dim SendCode2 As String
        Dim BusyoCode As String

    End Structure

    ''' <summary>
    ''' Returns 0 when every check passes, 2 for a directory error, 3 for a definition-file error
    ''' and 4 for a database error. The error dialog is shown only for SW = 0; other callers get the
    ''' code and must read DlgMSG themselves.
    ''' </summary>
    Public Shared Function PG_StartUp(Optional SW As Integer = 0) As Integer
        If appSettings Is Nothing Then
            appSettings = New BscSettings
        End If
        '-------------------------------------------------------------------------------

        Dim ChkCode As Integer = 0

        '   事前ディレクトリチェック（ 0：全検索  1：ＥＸＥ起動  ２：印刷関連起動 ）
        If DIR_CHK(SW) <> 0 Then
            ' FILTBL_SET runs only when the directories passed, because it reads its CSV files
            ' from SqlPath.
            ChkCode = 2
        ElseIf FILTBL_SET() <> 0 Then
            ChkCode = 3
        End If

        '   接続確認
        If ChkCode = 0 Then
            If appSettings.DataBase <> "" Then
                ' DBPATH is concatenated directly with DataBase, so it must end with a path
                ' separator; GetConnectionString builds the same path.
                If System.IO.File.Exists(appSettings.DBPATH & appSettings.DataBase) Then
                    ' AddNewColumn opens its own connection and takes table and column names from
                    ' FILTBL and FILITM, so it depends on FILTBL_SET having succeeded just before.
                    ZalbefenConvert.AddNewColumn()
                    Call MSTKAI.Read()
                    ' A nonzero OpnSts after Read is treated as a database that cannot be opened.
                    If MSTKAI.OpnSts <> 0 Then
                        DlgMSG &= "○ データベース設定ｴﾗｰ"
                        DlgMSG &= vbNewLine & "　　[" & appSettings.DBPATH & appSettings.DataBase & "]"
                        DlgMSG &= vbNewLine & "　　指定されたデータベースが開きません。"
                        ChkCode = 4
                        GoTo PG_START_EXIT
                    End If
                Else
                    DlgMSG &= vbNewLine & "○ データベース設定ｴﾗｰ"
                    DlgMSG &= vbNewLine & "　　指定されたﾃﾞｨﾚｸﾄﾘにデータベースが存在しません。"
                    ChkCode = 4
                    GoTo PG_START_EXIT
                End If
            Else
                DlgMSG &= vbNewLine & "○ データベース設定ｴﾗｰ"
                DlgMSG &= vbNewLine & "　　データベース保存先未設定"
                ChkCode = 4
                GoTo PG_START_EXIT
            End If

' Every database failure jumps here with ChkCode = 4, skipping the remaining checks; the label
' ends the If block.
PG_START_EXIT:

        End If
        If SW = 0 And ChkCode <> 0 Then
            ' Any title set by the failing check is replaced here, while DlgMSG keeps its
            ' collected details above the closing lines.
            DlgTTL = "エラー発生"
            DlgMSG &= vbNewLine & vbNewLine & "上記のエラーが発生しました。"
            DlgMSG &= vbNewLine & "システムを終了します。"
            DlgDEF = vbOKOnly + vbQuestion
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
        End If

        Return ChkCode

    End Function

    ''' <summary>
    '''  事前ディレクトリチェック
    ''' </summary>
    Public Shared Function DIR_CHK(SW As Integer) As Integer

        ' Each DirX starts as an error heading and is blanked when its directory exists, so a
        ' non-empty one marks a failure; an empty path counts as missing because Directory.Exists
        ' returns False for it.
        Dim VALCHK As Integer = 0
        Dim DirA As String = "○ SQL定義ﾃﾞｨﾚｸﾘ設定ｴﾗｰ"
        Dim DirB As String = "○ ﾌﾟﾘﾝﾀ設定ﾃﾞｨﾚｸﾘ設定ｴﾗｰ"
        Dim DirC As String = "○ ﾚﾎﾟｰﾄﾌｧｲﾙﾃﾞｨﾚｸﾘ設定ｴﾗｰ"
        Dim DirD As String = "○ 印刷ﾃﾞｰﾀ出力先設定ｴﾗｰ"
        Dim DirE As String = "○ CSVﾃﾞｰﾀ出力先設定ｴﾗｰ"

        With appSettings

            If System.IO.Directory.Exists(.SqlPath) Then
                DirA = ""
            End If
            ' SW 0 and 1 check all four output directories; any other SW, such as 2, treats them
            ' as present, so only SqlPath can fail. Example: SW = 2 with a valid SqlPath returns 0
            ' even if PrtPath does not exist.
            If SW = 0 Or SW = 1 Then
                If System.IO.Directory.Exists(.PrtPath) Then
                    DirB = ""
                End If
                If System.IO.Directory.Exists(.PrpPath) Then
                    DirC = ""
                End If
                If System.IO.Directory.Exists(.OutPath) Then
                    DirD = ""
                End If
                If System.IO.Directory.Exists(.CsvPath) Then
                    DirE = ""
                End If
            Else
                DirB = ""
                DirC = ""
                DirD = ""
                DirE = ""
            End If

            If DirA <> "" Or
           DirB <> "" Or
           DirC <> "" Or
           DirD <> "" Or
           DirE <> "" Then

                ' DlgMSG is reset here, so text left over from earlier calls is dropped before the
                ' directory errors are listed.
                DlgMSG = ""
                If DirA <> "" Then
                    DlgMSG &= DirA
                    If .SqlPath = "" Then
                        DlgMSG &= vbNewLine & "　　ﾃﾞｨﾚｸﾘが指定されていません。"
                    Else
                        DlgMSG &= vbNewLine & "　　[" & .SqlPath & "]"
                        DlgMSG &= vbNewLine & "　　指定されたﾃﾞｨﾚｸﾘが存在しません。"
                    End If
                End If
                If DirB <> "" Then
                    ' A blank line separates this heading from an earlier one; the first heading
                    ' in the message gets no separator.
                    DlgMSG &= IIf(DlgMSG = "", "", vbNewLine & vbNewLine) & DirB
                    If .PrtPath = "" Then
                        DlgMSG &= vbNewLine & "　　ﾃﾞｨﾚｸﾘが指定されていません。"
                    Else
                        DlgMSG &= vbNewLine & "　　[" & .PrtPath & "]"
                        DlgMSG &= vbNewLine & "　　指定されたﾃﾞｨﾚｸﾘが存在しません。"
                    End If
                End If
                If DirC <> "" Then
                    DlgMSG &= IIf(DlgMSG = "", "", vbNewLine & vbNewLine) & DirC
                    If .PrpPath = "" Then
                        DlgMSG &= vbNewLine & "　　ﾃﾞｨﾚｸﾘが指定されていません。"
                    Else
                        DlgMSG &= vbNewLine & "　　[" & .PrpPath & "]" & vbNewLine
                        DlgMSG &= vbNewLine & "　　指定されたﾃﾞｨﾚｸﾘが存在しません。"
                    End If
                End If
                If DirD <> "" Then
                    DlgMSG &= IIf(DlgMSG = "", "", vbNewLine & vbNewLine) & DirD
                    If .OutPath = "" Then
                        DlgMSG &= vbNewLine & "　　ﾃﾞｨﾚｸﾘが指定されていません。"
                    Else
                        DlgMSG &= vbNewLine & "　　[" & .OutPath & "]"
                        DlgMSG &= vbNewLine & "　　指定されたﾃﾞｨﾚｸﾘが存在しません。"
                    End If
                End If
                If DirE <> "" Then
                    DlgMSG &= IIf(DlgMSG = "", "", vbNewLine & vbNewLine) & DirE
                    If .CsvPath = "" Then
                        DlgMSG &= vbNewLine & "　　ﾃﾞｨﾚｸﾘが指定されていません。"
                    Else
                        DlgMSG &= vbNewLine & "　　[" & .CsvPath & "]"
                        DlgMSG &= vbNewLine & "　　指定されたﾃﾞｨﾚｸﾘが存在しません。"
                    End If
                End If
                VALCHK = 2

            End If
        End With

        Return VALCHK

    End Function
    ''' <summary>
    '''  事前ファイル読込チェック
    ''' </summary>
    Public Shared Function FILTBL_SET() As Integer
        Dim FLNAME As String
        Dim iii As Integer, jjj As Integer

        '<<　コンピュータ名を取得　>>
        Dim PCNAME As String = System.Environment.MachineName.Replace("-", "").Trim
        '<<　自アプリケーションのプロセスＩＤを取得　>>
        Dim APPID As Integer = System.Diagnostics.Process.GetCurrentProcess().Id

        '<<　読込対象のファイルのフルパスを作る　>>
        FLNAME = Trim(appSettings.SqlPath) & "TBL000.CSV"

        ' SqlPath is joined to the catalog name without a separator, so it must end with one; a
        ' missing catalog returns 3.
        If Not File.Exists(FLNAME) Then
            DlgTTL = "○ SQL設定ファイルエラー"
            DlgMSG = "　　設定ファイルが存在しません。" & vbNewLine &
                     "　　[" & FLNAME & "]"
            Return 3
        End If

        ' jjj starts at -1 so the first row, a header, is read but not stored; each later row gets
        ' the next index from 0. A row that fails to parse goes to Continue While before jjj += 1,
        ' so it uses no index.
        jjj = -1
        Using Accline As New FileIO.TextFieldParser(FLNAME, Encoding.GetEncoding("Shift_jis"))
            With Accline
                .TextFieldType = FileIO.FieldType.Delimited          ' 1
                .SetDelimiters(",")
                .HasFieldsEnclosedInQuotes = True         ' 2
                .TrimWhiteSpace = True               ' 3
                While Not .EndOfData
                    Dim currentRow As String()
                    '<<　各行のデータを取得　>>
                    Try
                        currentRow = Accline.ReadFields()
                    Catch ex As Exception
                        Continue While
                    End Try

                    '<<　レイアウト数えるつもり...　>>
                    If jjj > -1 Then
                        ' ReDim Preserve may only resize the last dimension, which is why DEFTBL
                        ' keeps the table index last and grows one table at a time.
                        ReDim Preserve DEFTBL(2, jjj)
                        ReDim Preserve FILTBL(jjj)
                        ReDim Preserve TMPTBL(jjj)
                        ' Column 1 is the table name and column 2 the name of its
                        ' column-definition file, read again at the loop below; each data row
                        ' needs at least three fields.
                        FILTBL(jjj) = currentRow(1)
                        ' Per-process temporary name built from the table name, the machine name
                        ' without hyphens and the process ID. Example: table ABC on machine PC-01
                        ' with process 1234 gives ##ABC_PC01_1234.
                        TMPTBL(jjj) = "##" + Trim(currentRow(1)) + "_" + PCNAME + "_" + APPID.ToString.Trim
                        DEFTBL(0, jjj) = currentRow(1)
                        DEFTBL(1, jjj) = currentRow(2)
                        ' FILMAX ends as the index of the last table row and bounds the arrays and
                        ' the loop below.
                        FILMAX = jjj
                    End If

                    jjj += 1
                End While
            End With
        End Using
        ' ReDim without Preserve clears earlier contents; each table can hold column indexes 0 to
        ' 256, and DEFITM keeps five attributes, 0 to 4, per column.
        ReDim DEFITM(FILMAX, 256, 4)
        ReDim FILITM(FILMAX, 256)

        For iii = 0 To FILMAX
            ' The definition file name from the catalog is joined to SqlPath; a missing file stops
            ' loading with 3.
            FLNAME = appSettings.SqlPath & DEFTBL(1, iii)
            If File.Exists(FLNAME) = False Then
                DlgTTL = "○ SQL設定ファイルエラー"
                DlgMSG = "　　設定ファイルが存在しません。" & vbNewLine &
                     "　　[" & FLNAME & "]"
                Return 3
            End If

            jjj = -1
            Using Accline As New FileIO.TextFieldParser(FLNAME, Encoding.GetEncoding("Shift_jis"))
                With Accline
                    .TextFieldType = FileIO.FieldType.Delimited          ' 1
                    .SetDelimiters(",")
                    .HasFieldsEnclosedInQuotes = True         ' 2
                    .TrimWhiteSpace = True               ' 3
                    While Not .EndOfData
                        Dim currentRow As String()
                        '<<　各行のデータを取得　>>
                        Try
                            currentRow = Accline.ReadFields()
                        Catch ex As Exception
                            Continue While
                        End Try

                        '<<　レイアウト数えるつもり...　>>
                        If jjj > -1 Then
                            ' Each column row needs at least five fields, indices 0 to 4.
                            If UBound(currentRow) < 4 Then
                                DlgTTL = "SQL設定ファイルエラー"
                                DlgMSG = "　　設定ファイルのレイアウトに不具合があります。" & vbNewLine &
                                         "　　[" & FLNAME & "]"
                                Return 3
                            End If
                            If IsNumeric(currentRow(0)) = False Then
                                DlgTTL = "SQL設定ファイルエラー(行番号エラー)"
                                DlgMSG = "　　設定ファイルのレイアウトに不具合があります。" & vbNewLine &
                                         "　　[" & FLNAME & "]"
                                Return 3
                            End If
                            ' Column 0 must equal the running index, so rows are numbered 0, 1, 2
                            ' without gaps. Example: rows numbered 0, 1, 3 fail on the third,
                            ' where jjj is 2.
                            If CInt(currentRow(0)) <> jjj Then
                                DlgTTL = "SQL設定ファイルエラー(行番号エラー)"
                                DlgMSG = "　　設定ファイルのレイアウトに不具合があります。" & vbNewLine &
                                         "　　[" & FLNAME & "]"
                                Return 3
                            End If
                            If IsNumeric(currentRow(4)) = False Then
                                DlgTTL = "SQL設定ファイルエラー(キー不明)"
                                DlgMSG = "　　設定ファイルのレイアウトに不具合があります。" & vbNewLine &
                                         "　　[" & FLNAME & "]"
                                Return 3
                            End If
                            ' DEFITM slots 0, 1, 3 and 4 take fields 1 to 4; slot 2 is cleared.
                            DEFITM(iii, jjj, 0) = currentRow(1)
                            DEFITM(iii, jjj, 1) = currentRow(2)
                            DEFITM(iii, jjj, 2) = Nothing   '<-- Index_ColName 
                            DEFITM(iii, jjj, 3) = currentRow(3)
                            DEFITM(iii, jjj, 4) = currentRow(4)
                            ' FILITM keeps just the column names; ChkAndAddColumn compares them
                            ' with the names SQLite reports.
                            FILITM(iii, jjj) = currentRow(1)
                            DEFTBL(2, iii) = jjj
                        End If
                        jjj += 1
                    End While
                End With
            End Using
        Next

        ' Reached only when every definition file loaded; any Return 3 above leaves this call out.
        Call FILLB0_SET()

        Return 0
    End Function
    Shared Sub FormLoadError()
        ' Appends to whatever DlgMSG already holds, so the error text of the failed step is shown
        ' above these lines.
        DlgTTL = "起動時エラー発生"
        DlgMSG &= vbNewLine & "上記のエラーが発生しました。"
        DlgMSG &= vbNewLine & "一度プログラムを終了致します。"
        DlgMSG &= vbNewLine & "システムの再起動をして、問題が解決しない場合は、"
        DlgMSG &= vbNewLine & "株式会社サンプル(TEL:000-000-0000)"
        DlgMSG &= vbNewLine & "にご相談下さい。よろしくお願い致します。"
        MsgBox(DlgMSG, vbCritical, DlgTTL)
    End Sub

    Shared Sub ADO_UPD(WRTFIL As Integer)
        Dim STSRET As Integer
        Dim ErrTxt As String
        ' Hands the shared ADOSTR and ADOFLG values and the loaded definition tables to SqlObj; a
        ' nonzero status is only shown in a dialog with ErrTxt as it stands after the call, not
        ' returned to the caller.
        STSRET = SqlObj.ADO_Update(WRTFIL, ADOSTR, ADOFLG, DEFTBL, DEFITM, ErrTxt)
        If STSRET <> 0 Then
            DlgTTL = "ADO_UPD"
            DlgMSG = "データ更新に失敗しました。"
            DlgMSG &= vbNewLine & "エラー内容：" & ErrTxt
            MsgBox(DlgMSG, vbCritical, DlgTTL)
        End If
    End Sub

    Shared Sub ADO_INS(WRTFIL As Integer)
        Dim STSRET As Integer
        Dim ErrTxt As String
        ' Same as ADO_UPD but through ADO_Insert; the dialog differs only in its title.
        STSRET = SqlObj.ADO_Insert(WRTFIL, ADOSTR, ADOFLG, DEFTBL, DEFITM, ErrTxt)
        If STSRET <> 0 Then
            DlgTTL = "ADO_INS"
            DlgMSG = "データ更新に失敗しました。"
            DlgMSG &= vbNewLine & "エラー内容：" & ErrTxt
            MsgBox(DlgMSG, vbCritical, DlgTTL)
        End If
    End Sub

    ''' <summary>
    ''' 接続文字列を生成
    ''' </summary>
    Public Shared Function GetConnectionString() As String
        ' DBPATH must end with a separator, as in PG_StartUp. Example: DBPATH C:\data\ and
        ' DataBase main.db give the data source C:\data\main.db; the builder quotes the value when
        ' it needs to.
        Dim txtDbPath As String = appSettings.DBPATH & appSettings.DataBase

        '--- 接続詳細設定
        Dim con As New SQLiteConnectionStringBuilder With {
            .DataSource = txtDbPath
        }

        '--- 接続文字列を返す
        Return con.ToString

    End Function

    ''' <summary>
    ''' 引数分解処理
    ''' </summary>
    Public Shared Function ArgsDisassembly() As String
        ' The leading comma leaves field 0 empty, so ArgsGenerate finds the members at indices 1
        ' to 8. Example: UserName U, ExeName A, PgName P, AccKbn 1, Kidosu 0 and empty codes give
        ' ,U,A,P,1,0,,,. A comma inside any value shifts the later fields.
        Return String.Format(",{0},{1},{2},{3},{4},{5},{6},{7}", ExeArgument.UserName, ExeArgument.ExeName, ExeArgument.PgName,
                                  ExeArgument.AccKbn, ExeArgument.Kidosu, ExeArgument.SendCode1, ExeArgument.SendCode2, ExeArgument.BusyoCode)

    End Function

    ''' <summary>
    ''' 引数分解処理
    ''' </summary>
    Public Shared Sub ArgsGenerate(mArgs As String)
        Dim Args() As String

        Args = mArgs.Split(",")     '第１引数

        ' At least nine fields are needed; shorter input, including an empty string, falls back to
        ' the defaults below, and fields after the ninth are ignored.
        If (Args.Length > 8) Then
            With ExeArgument
                .UserName = Args(1)
                .ExeName = Args(2)
                .PgName = Args(3)
                ' Args(4) and Args(5) are converted to Integer implicitly, so non-numeric text
                ' there raises a conversion exception.
                .AccKbn = Args(4)
                .Kidosu = Args(5)
                .SendCode1 = Args(6)
                .SendCode2 = Args(7)
                .BusyoCode = Args(8)
            End With
        Else
            With ExeArgument
                .UserName = "BSCKANRI"
                .ExeName = ""
                .PgName = ""
                .AccKbn = 0
                .Kidosu = 0
                .SendCode1 = ""
                .SendCode2 = ""
                .BusyoCode = ""
            End With
        End If

    End Sub

    ''' <summary>
    ''' FormClosing処理
    ''' </summary>
    ''' <param name="form">起動元フォーム</param>
    ''' <param name="runExe">起動する実行体名(nullの場合は起動なし)</param>
    Public Shared Sub FormClosingFunc(form As Form, runExe As String)
        Dim thisName As String = My.Application.Info.AssemblyName
        ' Only WELDETIA keeps its form enabled while the next program starts.
        If thisName <> "WELDETIA" Then form.Enabled = False

        ' Trim of Nothing gives an empty string, so a null runExe, like a blank one, starts
        ' nothing.
        If Trim(runExe) <> "" Then
            form.Cursor = Cursors.WaitCursor

            ' The child receives this program's assembly name as ExeName, whatever ArgsGenerate
            ' stored.
            ExeArgument.ExeName = My.Application.Info.AssemblyName

            Dim strArgs As String = ArgsDisassembly()

            Try
                ' The executable is BinPath joined directly with runExe, and the argument string
                ' is passed as one command line.
                Dim proc As Process = Process.Start(appSettings.BinPath & runExe, strArgs)
                ' Waits until the child shows its main window or exits, or at most 5 seconds (Mono
                ' never reports a main window). Refresh is needed because Process caches MainWindowHandle.
                Dim limit As Date = Now.AddSeconds(5)
                While proc.MainWindowHandle = 0 And Not proc.HasExited And Now < limit
                    Try
                        System.Threading.Thread.Sleep(1)
                        proc.Refresh()
                    Catch ex As Exception
                        Exit While
                    End Try
                End While
            Catch ex As Exception
                ' Any failure to start, or in the wait outside the inner Try, ends up here with a
                ' dialog naming runExe.
                MsgBox($"{runExe}を起動できませんでした。", MsgBoxStyle.OkOnly, "SystemError")
            End Try
        End If
    End Sub

End Class
