' Keeps printer choices for each program and the application's folder settings in XML files, and
' writes single rows to SQLite tables described by parallel arrays. BscPrtsetting turns a program
' key into a file name, loads that file into one shared PrintDialog, shows the dialog and saves
' what the user picks. Its file sits in the folder given by ZALBEFENStart.appSettings.PrtPath, so
' that value has to be set before any instance is built. BscSettings fills shared fields from
' BscPara.config and writes them back on Update. BSCSQL builds UPDATE or INSERT text from column
' definitions and runs it on a connection from ZALBEFENStart.GetConnectionString.
Imports System.IO
Imports System.Data.SQLite
Imports System.Drawing
Imports System.Windows.Forms
Public Class BscPrtsetting
    ''' <summary>
    ''' Shape of one printer file. XmlSerializer writes each public field as an element named after
    ''' the field, so renaming a field makes existing files lose that value when they are read.
    ''' </summary>
    Public Class PrtSetting
        Public PrinterName As String
        Public Size_Kind As Integer
        Public Size_Name As String
        ''' <summary>
        ''' Width and height as PaperSize reports them, in hundredths of an inch.
        ''' </summary>
        Public Size_Width As Integer
        Public Size_Height As Integer
        Public Landscape As Boolean
        ''' <summary>
        ''' Source_Kind, Resolu_Kind and Duplex hold the integer values of the framework's raw kinds
        ''' and enums, so they can be written and read back as plain numbers.
        ''' </summary>
        Public Source_Kind As Integer
        Public Source_Name As String
        Public Resolu_Kind As Integer
        Public Resolu_X As Integer
        Public Resolu_Y As Integer
        Public ColorMode As Boolean
        Public Duplex As Integer
    End Class
    ''' <summary>
    ''' Every field is Shared, so building a second BscPrtsetting replaces the file name and dialog
    ''' settings seen by all instances.
    ''' </summary>
    Private Shared Prtset_FileNam As String
    ''' <summary>
    ''' The one dialog that Read fills, ShowDlg displays and Update reads back from.
    ''' </summary>
    Private Shared PrtDlg As New PrintDialog
    Private Shared _PrinterName As String
    Private Shared _SizeKind As Integer
    Private Shared _SizeName As String
    Private Shared _SizeWidth As Integer
    Private Shared _SizeHeight As Integer
    Private Shared _Landscape As Boolean
    Private Shared _SourceKind As Integer
    Private Shared _SourceName As String
    Private Shared _ResoluKind As Integer
    Private Shared _ResoluX As Integer
    Private Shared _ResoluY As Integer
    Private Shared _ColorMode As Boolean
    Private Shared _Duplex As Integer
    ''' <summary>
    ''' Set True by Read when the printer file does not exist.
    ''' </summary>
    Private Shared _NoFile As Boolean
    '---------------------------------------------------------------------------------------------------
    Public Sub New(ByVal PGNAM As String)
        ' PGNAM is a key into the prtXml resource strings. A key with no entry gives Nothing, so
        ' every program without its own entry shares PRTSET.XML.
        Prtset_FileNam = My.Resources.prtXml.ResourceManager.GetString(PGNAM)
        If Prtset_FileNam Is Nothing Then
            Prtset_FileNam = "PRTSET.XML"
        End If
        ' Loading in the constructor means the dialog already holds the saved printer when ShowDlg
        ' is first called.
        Read()
    End Sub
    '---------------------------------------------------------------------------------------------------
    Public Sub Read()
        ' No separator is added, so the configured folder must end with one. If it is empty, the
        ' bare file name is resolved against the current directory.
        Dim PrtPath As String = ZALBEFENStart.appSettings.PrtPath & Prtset_FileNam
        Dim PS As PrtSetting = Nothing
        If IO.File.Exists(PrtPath) Then
            Dim xmlsz As New Xml.Serialization.XmlSerializer(GetType(PrtSetting))
            ' Read as UTF-8, the same encoding Update writes with.
            Dim srd As New StreamReader(PrtPath, New System.Text.UTF8Encoding(False))
            PS = DirectCast(xmlsz.Deserialize(srd), PrtSetting)
            srd.Close()
        Else
            _NoFile = True
        End If

        ' A fresh PrinterSettings drops anything left over from an earlier Read or dialog. When no
        ' file exists, the dialog keeps these defaults, which point at the system's default
        ' printer.
        PrtDlg.PrinterSettings = New Printing.PrinterSettings

        ' PS is only set when the file existed above, so this check guards every use of PS below.
        If IO.File.Exists(PrtPath) Then
            With PrtDlg.PrinterSettings
                ' An empty stored name falls back to the default printer, read from a new
                ' PrintDocument.
                If PS.PrinterName <> "" Then
                    .PrinterName = PS.PrinterName
                Else
                    .PrinterName = (New Printing.PrintDocument).PrinterSettings.PrinterName
                End If

                ' The paper size is rebuilt from the stored kind, name and dimensions, not looked
                ' up among the sizes the printer offers.
                Dim PaperSizeN As New Printing.PaperSize
                With PaperSizeN
                    .RawKind = PS.Size_Kind
                    .PaperName = PS.Size_Name
                    .Width = PS.Size_Width
                    .Height = PS.Size_Height
                End With
                .DefaultPageSettings.PaperSize = PaperSizeN
                .DefaultPageSettings.Landscape = PS.Landscape

                ' The paper source is rebuilt from its stored raw kind and name in the same way.
                Dim PaperSourceN As New Printing.PaperSource
                With PaperSourceN
                    .RawKind = PS.Source_Kind
                    .SourceName = PS.Source_Name
                End With
                .DefaultPageSettings.PaperSource = PaperSourceN

                Dim PrinterResolutionN As New Printing.PrinterResolution
                With PrinterResolutionN
                    ' The stored integer goes back into the resolution kind. X and Y matter when
                    ' the kind is Custom.
                    .Kind = PS.Resolu_Kind
                    .X = PS.Resolu_X
                    .Y = PS.Resolu_Y
                End With
                .DefaultPageSettings.PrinterResolution = PrinterResolutionN
                .DefaultPageSettings.Color = PS.ColorMode
                .Duplex = PS.Duplex
            End With
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------
    Public Sub Update()
        ' Uses the same path as Read, so the next Read picks up what is saved here.
        Dim PrtPath As String = ZALBEFENStart.appSettings.PrtPath & Prtset_FileNam
        Dim PrtSet As New PrtSetting

        With PrtSet
            ' Copies the same thirteen values that Read restores, field for field, so a save
            ' followed by a read gives back the same printer, paper, source, resolution, colour
            ' and duplex.
            .PrinterName = PrtDlg.PrinterSettings.PrinterName  'PrinterName
            .Size_Kind = PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.RawKind
            .Size_Name = PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.PaperName
            .Size_Width = PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.Width
            .Size_Height = PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.Height
            .Landscape = PrtDlg.PrinterSettings.DefaultPageSettings.Landscape
            .Source_Kind = PrtDlg.PrinterSettings.DefaultPageSettings.PaperSource.RawKind
            .Source_Name = PrtDlg.PrinterSettings.DefaultPageSettings.PaperSource.SourceName
            .Resolu_Kind = PrtDlg.PrinterSettings.DefaultPageSettings.PrinterResolution.Kind
            .Resolu_X = PrtDlg.PrinterSettings.DefaultPageSettings.PrinterResolution.X
            .Resolu_Y = PrtDlg.PrinterSettings.DefaultPageSettings.PrinterResolution.Y
            .ColorMode = PrtDlg.PrinterSettings.DefaultPageSettings.Color
            .Duplex = PrtDlg.PrinterSettings.Duplex
        End With

        Dim xmlsz As New Xml.Serialization.XmlSerializer(GetType(PrtSetting))
        ' False overwrites any existing file. Nothing here catches I/O errors, so an error such as
        ' a missing folder reaches the caller of ShowDlg.
        Dim swt As New StreamWriter(PrtPath, False, New System.Text.UTF8Encoding(False))
        xmlsz.Serialize(swt, PrtSet)
        swt.Close()
    End Sub
    '---------------------------------------------------------------------------------------------------
    Public Function ShowDlg(ByVal MaxPage As Integer) As Boolean
        ' Resets the range on every call so that a page range chosen last time does not carry
        ' over.
        PrtDlg.PrinterSettings.PrintRange = Printing.PrintRange.AllPages
        ' MaxPage 0 turns page selection off. For example, MaxPage 5 lets the user choose pages,
        ' starting from pages 1 to 5.
        If MaxPage <> 0 Then
            PrtDlg.AllowSomePages = True
            PrtDlg.PrinterSettings.MinimumPage = 1
            PrtDlg.PrinterSettings.MaximumPage = MaxPage
            PrtDlg.PrinterSettings.FromPage = 1
            PrtDlg.PrinterSettings.ToPage = MaxPage
        Else
            PrtDlg.AllowSomePages = False
        End If

        ' Print to file and printing a selection are never offered.
        PrtDlg.AllowPrintToFile = False
        PrtDlg.PrintToFile = False
        PrtDlg.AllowSelection = False

        ' Copies and collation reset to one uncollated copy on every call. They are not part of
        ' PrtSetting, so they are never saved.
        PrtDlg.PrinterSettings.Collate = False
        PrtDlg.PrinterSettings.Copies = 1

        PrtDlg.ShowHelp = False
        PrtDlg.ShowNetwork = False

        ' OK saves the chosen settings and returns True. Cancel saves nothing and returns False.
        If PrtDlg.ShowDialog = DialogResult.OK Then
            Update()
            Return True
        Else
            PrtDlg.Dispose()
            Return False
        End If

    End Function

End Class
'------------------------------------------------------------------------------------------------------------------------
Public Class BscSettings
    ''' <summary>
    ''' Read and Update both resolve this name against the current directory, not the startup
    ''' folder.
    ''' </summary>
    Private Const SettingFile As String = "BscPara.config"
    ''' <summary>
    ''' Shape of BscPara.config. Element names are the field names, so they must match the file.
    ''' </summary>
    Public Class DirSetting
        Public SQLPATH As String
        Public PRPPATH As String
        Public BAKPATH As String
        Public PRTPATH As String
        Public OUTPATH As String
        Public CSVPATH As String
        Public HLPPATH As String
        Public DB_PATH As String
        Public DB_NAM As String
    End Class
    '---------------------------------------------------------------------------------------------------
    '   環境設定を格納するフィールド（プロパティとしてのデータも保持する）
    '---------------------------------------------------------------------------------------------------
    Private Shared _SqlPath As String ' SQL PATH
    ''' <summary>
    ''' The fields are Shared but the properties belong to instances, so every instance reads and
    ''' writes the same values, and building a new instance resets them and reads the file again.
    ''' </summary>
    Private Shared _PrpPath As String ' CLI PRP PATH
    Private Shared _BakPath As String ' BackUp PATH
    Private Shared _PrtPath As String ' PRINT SETTING PATH
    Private Shared _OutPath As String ' PRINT IMAGE OUTPUT PATH
    Private Shared _CsvPath As String ' OUTPUT CSV PATH
    Private Shared _DebugMode As Boolean ' DEBUG MODE
    ''' <summary>
    ''' True after Read finds no config file, which leaves the constructor's defaults in place.
    ''' </summary>
    Private Shared _NoFile As Boolean
    Private Shared _BinPath As String ' BIN PATH
    Private Shared _HlpPath As String ' HELP PATH
    Private Shared _ImgPath As String ' IMAGE PATH
    ''' <summary>
    ''' Database folder and file name, loaded from DB_PATH and DB_NAM.
    ''' </summary>
    Private Shared _DataBasePath As String
    Private Shared _DataBase As String
    '---------------------------------------------------------------------------------------------------
    '   Getアクセッサとして公開するプロパティを定義します。
    '---------------------------------------------------------------------------------------------------
    '********************************** ReadOnly  BscSettings  ***************************************
    '---------------------------------------------------------------------------------------------------
    Public ReadOnly Property NoFile() As Boolean
        Get
            Return _NoFile
        End Get
    End Property
    ''' <summary>
    ''' The constructor sets this False, and nothing shown changes it.
    ''' </summary>
    Public ReadOnly Property DebugMode() As Boolean
        Get
            Return _DebugMode
        End Get
    End Property
    Public Property SqlPath() As String
        Get
            Return _SqlPath
        End Get
        Set(ByVal Value As String)
            _SqlPath = Value
        End Set
    End Property
    Public Property PrpPath() As String
        Get
            Return _PrpPath
        End Get
        Set(ByVal Value As String)
            _PrpPath = Value
        End Set
    End Property
    Public Property BakPath() As String
        Get
            Return _BakPath
        End Get
        Set(ByVal Value As String)
            _BakPath = Value
        End Set
    End Property
    ''' <summary>
    ''' BscPrtsetting appends its file name straight onto this value, so the value should end with a
    ''' separator.
    ''' </summary>
    Public Property PrtPath() As String
        Get
            Return _PrtPath
        End Get
        Set(ByVal Value As String)
            _PrtPath = Value
        End Set
    End Property
    Public Property OutPath() As String
        Get
            Return _OutPath
        End Get
        Set(ByVal Value As String)
            _OutPath = Value
        End Set
    End Property
    Public Property CsvPath() As String
        Get
            Return _CsvPath
        End Get
        Set(ByVal Value As String)
            _CsvPath = Value
        End Set
    End Property
    Public Property HlpPath() As String
        Get
            Return _HlpPath
        End Get
        Set(ByVal Value As String)
            _HlpPath = Value
        End Set
    End Property
    ''' <summary>
    ''' Read-only because the constructor derives it from the startup folder rather than from the
    ''' config file.
    ''' </summary>
    Public ReadOnly Property BinPath() As String
        Get
            Return _BinPath
        End Get
    End Property
    ''' <summary>
    ''' IMG subfolder under BinPath, also fixed by the constructor.
    ''' </summary>
    Public ReadOnly Property ImgPath() As String
        Get
            Return _ImgPath
        End Get
    End Property
    Public Property DBPATH() As String
        Get
            Return _DataBasePath
        End Get
        Set(ByVal Value As String)
            _DataBasePath = Value
        End Set
    End Property
    Public Property DataBase() As String
        Get
            Return _DataBase
        End Get
        Set(ByVal Value As String)
            _DataBase = Value
        End Set
    End Property
    '---------------------------------------------------------------------------------------------------
    Public Sub New()
        _DebugMode = False
        ' Every path ends with a separator so that file names can be appended directly; BinPath
        ' uses the system's own, as Mono takes a program's folder from the path it is started by.
        ' The help folder sits one level above the startup folder.
        _BinPath = Application.StartupPath & IO.Path.DirectorySeparatorChar
        _HlpPath = Application.StartupPath & "\..\HELP\"
        _ImgPath = _BinPath & "IMG\"
        ' Empty strings rather than Nothing give defined values when there is no config file. For
        ' example, an empty PrtPath plus "PRTSET.XML" names a file in the current directory.
        _SqlPath = ""
        _PrpPath = ""
        _PrtPath = ""
        _OutPath = ""
        _CsvPath = ""
        _DataBasePath = ""
        _DataBase = ""
        ' config ファイル読込み
        Read()
    End Sub
    '---------------------------------------------------------------------------------------------------
    Public Sub Read()
        ' The same path that Update writes to.
        Dim ConfigFile As String = System.Environment.CurrentDirectory & "\" & SettingFile
        If IO.File.Exists(ConfigFile) Then
            Dim xmlsz As New Xml.Serialization.XmlSerializer(GetType(DirSetting))
            Dim srd As New StreamReader(ConfigFile, New System.Text.UTF8Encoding(False))
            ' An element missing from the file comes back as Nothing and replaces the empty
            ' default for that field.
            Dim DS As DirSetting = CType(xmlsz.Deserialize(srd), DirSetting)
            srd.Close()
            With DS
                ' Only these eight values are taken from the file. DebugMode, BinPath, ImgPath and
                ' HlpPath keep what the constructor set.
                _SqlPath = .SQLPATH
                _PrpPath = .PRPPATH
                _BakPath = .BAKPATH
                _PrtPath = .PRTPATH
                _OutPath = .OUTPATH
                _CsvPath = .CSVPATH
                _DataBasePath = .DB_PATH
                _DataBase = .DB_NAM

            End With
            ' Reset here because the flag is shared and an earlier Read may have set it.
            _NoFile = False
        Else
            _NoFile = True
            Exit Sub
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------
    Public Sub Update()
        ' Writes back to the file Read loads, taking the current shared values.
        Dim new_configFile As String = Environment.CurrentDirectory & "\" & SettingFile
        Dim new_DirPara As New DirSetting

        With new_DirPara
            .SQLPATH = _SqlPath
            .PRPPATH = _PrpPath
            .BAKPATH = _BakPath
            .PRTPATH = _PrtPath
            .OUTPATH = _OutPath
            .CSVPATH = _CsvPath
            .DB_PATH = _DataBasePath
            .DB_NAM = _DataBase
        End With

        Dim xmlsz As New Xml.Serialization.XmlSerializer(GetType(DirSetting))
        ' False overwrites the whole file. Errors are not caught and reach the caller.
        Dim swt As New StreamWriter(new_configFile, False, New System.Text.UTF8Encoding(False))
        xmlsz.Serialize(swt, new_DirPara)
        swt.Close()

    End Sub
    '---------------------------------------------------------------------------------------------------
End Class
'------------------------------------------------------------------------------------------------------------------------
Public Class BSCSQL
    ''' <summary>
    ''' Insert-or-update of one row. It first SELECTs by the key columns; if any row matches it runs
    ''' an UPDATE, otherwise an INSERT of the full row. DEFTBL(0, WRTFIL) is the table name and
    ''' DEFTBL(2, WRTFIL) is the last column index. DEFITM(WRTFIL, i, 0) is a column name and
    ''' DEFITM(WRTFIL, i, 1) its type text. ADOFLG(i) is -1 for a key column and 1 for a column to
    ''' update. ADOSTR(i) holds each value as text. Returns 0 on success, or 1 with the exception
    ''' text in ErrMsg.
    ''' </summary>
    Public Function ADO_Update(ByVal WRTFIL As Integer,
                               ByVal ADOSTR() As String,
                               ByVal ADOFLG() As Integer,
                               ByVal DEFTBL(,) As String,
                               ByVal DEFITM(,,) As String,
                               ByRef ErrMsg As String) As Integer
        Dim Sqlstr As String = ""
        Dim UpdStr As String = ""
        Dim i, j As Integer
        Dim FndFlg As Boolean = False

        ' Cleared first, so an empty ErrMsg after the call goes with a return of 0.
        ErrMsg = ""
        Try
            Using SqlConnection1 As New SQLiteConnection(ZALBEFENStart.GetConnectionString())

                SqlConnection1.Open()
                Using CMD As SQLiteCommand = SqlConnection1.CreateCommand
                    ' Only the first column is selected, since only whether a row exists is used.
                    Sqlstr &= "SELECT " & DEFITM(WRTFIL, 0, 0)
                    Sqlstr &= "  FROM " & DEFTBL(0, WRTFIL)
                    ' j counts the key columns already written, so the first gets WHERE and the
                    ' rest get AND. With no column flagged -1 there is no WHERE, so any row in the
                    ' table counts as a match, and the UPDATE below has no WHERE either.
                    j = 0
                    ' The bound is text converted to a number. For example, "3" walks columns 0 to
                    ' 3, and ADOSTR and ADOFLG must have at least that many entries.
                    For i = 0 To DEFTBL(2, WRTFIL)
                        If ADOFLG(i) = -1 Then ' キー
                            If j = 0 Then
                                Sqlstr &= " WHERE "
                            Else
                                Sqlstr &= "   AND "
                            End If
                            ' REAL and INTEGER values go in unquoted, and a blank value becomes 0.
                            ' Other types are quoted after trailing blanks are trimmed and each
                            ' quote is doubled, so "AB'C  " becomes 'AB''C'.
                            Select Case DEFITM(WRTFIL, i, 1)
                                Case "REAL"
                                    If Trim(ADOSTR(i)) <> "" Then
                                        ' CDec or CLng on text that is not a number throws. The
                                        ' Catch below turns that into a return of 1.
                                        Sqlstr &= DEFITM(WRTFIL, i, 0) & " = " & CDec(ADOSTR(i))
                                    Else
                                        Sqlstr &= DEFITM(WRTFIL, i, 0) & " = 0"
                                    End If
                                Case "INTEGER"
                                    If Trim(ADOSTR(i)) <> "" Then
                                        ' CLng rounds half to even, so "2.5" gives 2 and "3.5"
                                        ' gives 4.
                                        Sqlstr &= DEFITM(WRTFIL, i, 0) & " = " & CLng(ADOSTR(i))
                                    Else
                                        Sqlstr &= DEFITM(WRTFIL, i, 0) & " = 0"
                                    End If
                                Case Else
                                    Sqlstr &= DEFITM(WRTFIL, i, 0) & " = '" & Replace(RTrim(ADOSTR(i)), "'", "''") & "'"
                            End Select
                            j += 1
                        End If
                    Next

                    CMD.CommandText = Sqlstr

                    ' The loop only sets the flag. The reader is closed by the end of its Using
                    ' block before the same command object runs the write.
                    Using RD As SQLiteDataReader = CMD.ExecuteReader()
                        Do While RD.Read
                            FndFlg = True
                        Loop
                    End Using

                    UpdStr = ""
                    If FndFlg Then
                        ' Only columns flagged 1 go into SET, so at least one is needed. Without
                        ' one the statement has no SET and fails, which returns 1.
                        UpdStr &= "UPDATE " & DEFTBL(0, WRTFIL) & " "
                        ' Update セット部
                        j = 0
                        For i = 0 To DEFTBL(2, WRTFIL)
                            If ADOFLG(i) = 1 Then       ' 更新項目
                                If j = 0 Then
                                    UpdStr &= "SET "
                                Else
                                    UpdStr &= ","
                                End If
                                Select Case DEFITM(WRTFIL, i, 1)
                                    Case "REAL"
                                        If Trim(ADOSTR(i)) <> "" Then
                                            UpdStr &= DEFITM(WRTFIL, i, 0) & " = " & CDec(ADOSTR(i))
                                        Else
                                            UpdStr &= DEFITM(WRTFIL, i, 0) & " = 0"
                                        End If
                                    Case "INTEGER"
                                        If Trim(ADOSTR(i)) <> "" Then
                                            UpdStr &= DEFITM(WRTFIL, i, 0) & " = " & CLng(ADOSTR(i))
                                        Else
                                            UpdStr &= DEFITM(WRTFIL, i, 0) & " = 0"
                                        End If
                                    Case Else
                                        UpdStr &= DEFITM(WRTFIL, i, 0) & " = '" & Replace(RTrim(ADOSTR(i)), "'", "''") & "'"
                                End Select
                                j += 1
                            End If
                        Next
                        ' The WHERE is rebuilt by the same rules as the SELECT, so the UPDATE
                        ' targets the rows that were found.
                        j = 0
                        For i = 0 To DEFTBL(2, WRTFIL)
                            If ADOFLG(i) = -1 Then ' キー
                                If j = 0 Then
                                    UpdStr &= " WHERE "
                                Else
                                    UpdStr &= "   AND "
                                End If
                                Select Case DEFITM(WRTFIL, i, 1)
                                    Case "REAL"
                                        If Trim(ADOSTR(i)) <> "" Then
                                            UpdStr &= DEFITM(WRTFIL, i, 0) & " = " & CDec(ADOSTR(i))
                                        Else
                                            UpdStr &= DEFITM(WRTFIL, i, 0) & " = 0"
                                        End If
                                    Case "INTEGER"
                                        If Trim(ADOSTR(i)) <> "" Then
                                            UpdStr &= DEFITM(WRTFIL, i, 0) & " = " & CLng(ADOSTR(i))
                                        Else
                                            UpdStr &= DEFITM(WRTFIL, i, 0) & " = 0"
                                        End If
                                    Case Else
                                        UpdStr &= DEFITM(WRTFIL, i, 0) & " = '" & Replace(RTrim(ADOSTR(i)), "'", "''") & "'"
                                End Select
                                j += 1
                            End If
                        Next
                    Else
                        ' Every column from 0 to the last is listed, whatever its flag.
                        UpdStr = "INSERT INTO " & DEFTBL(0, WRTFIL) & "("
                        For i = 0 To DEFTBL(2, WRTFIL)
                            If i <> 0 Then
                                UpdStr &= ","
                            End If
                            UpdStr &= DEFITM(WRTFIL, i, 0)
                        Next
                        UpdStr &= ") VALUES ("
                        j = 0
                        ' A key or update column gets its converted value, and a column flagged 0
                        ' gets 0 or ''. For example, flags (-1, 1, 0), types (TEXT, REAL, INTEGER)
                        ' and values ("A", "1.5", "9") give ('A',1.5,0).
                        For i = 0 To DEFTBL(2, WRTFIL)
                            If i <> 0 Then
                                UpdStr &= ","
                            End If
                            If ADOFLG(i) <> 0 Then
                                Select Case DEFITM(WRTFIL, i, 1)
                                    Case "REAL"
                                        If Trim(ADOSTR(i)) <> "" Then
                                            UpdStr &= CDec(ADOSTR(i))
                                        Else
                                            UpdStr &= "0"
                                        End If
                                    Case "INTEGER"
                                        If Trim(ADOSTR(i)) <> "" Then
                                            UpdStr &= CLng(ADOSTR(i))
                                        Else
                                            UpdStr &= "0"
                                        End If
                                    Case Else
                                        UpdStr &= "'" & Replace(RTrim(ADOSTR(i)), "'", "''") & "'"
                                End Select
                                j += 1
                            Else
                                Select Case DEFITM(WRTFIL, i, 1)
                                    Case "INTEGER", "REAL"
                                        UpdStr &= "0"
                                    Case Else
                                        UpdStr &= "''"
                                End Select
                            End If
                        Next
                        UpdStr &= ")"
                    End If
                    ' The SELECT and this write are separate statements with no transaction around
                    ' them.
                    CMD.CommandText = UpdStr
                    CMD.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            ' The full exception text, including the stack trace, goes back to the caller.
            ErrMsg = ex.ToString
            Return 1
        End Try
        Return 0
    End Function
    '/////////////////////////////////////////////////////////////////////////////////

    Public Function ADO_Insert(ByVal WRTFIL As Integer,
                               ByVal ADOSTR() As String,
                               ByVal ADOFLG() As Integer,
                               ByVal DEFTBL(,) As String,
                               ByVal DEFITM(,,) As String,
                               ByRef ErrMsg As String) As Integer
        ' Writes one row with no existence check, using the same value rules as the INSERT branch
        ' of ADO_Update, inside a transaction. Returns 0, or 2 on any exception, so a caller can
        ' tell this routine's failure from ADO_Update's 1. ErrMsg is only assigned on failure, so
        ' a caller reusing the variable should clear it first.
        Dim Sqlstr As String = ""
        Dim i, j As Integer
        Dim FndFlg As Boolean = False

        Sqlstr = ""
        Try
            Using SqlConnection1 As New SQLiteConnection(ZALBEFENStart.GetConnectionString())

                SqlConnection1.Open()
                ' Commit runs only after the insert succeeds. An exception skips it, and disposing
                ' the uncommitted transaction rolls it back, so a failed insert such as a
                ' duplicate key leaves the table unchanged.
                Using Tran As SQLiteTransaction = SqlConnection1.BeginTransaction()
                    Using CMD As SQLiteCommand = SqlConnection1.CreateCommand
                        Sqlstr = "INSERT INTO " & DEFTBL(0, WRTFIL) & "("
                        For i = 0 To DEFTBL(2, WRTFIL)
                            If i <> 0 Then
                                Sqlstr &= ","
                            End If
                            Sqlstr &= DEFITM(WRTFIL, i, 0)
                        Next
                        Sqlstr &= ") VALUES ("
                        j = 0
                        For i = 0 To DEFTBL(2, WRTFIL)
                            If i <> 0 Then
                                Sqlstr &= ","
                            End If
                            ' Any nonzero flag, key or update, takes the supplied value. Flag 0
                            ' takes 0 for numeric types and '' otherwise.
                            If ADOFLG(i) <> 0 Then
                                Select Case DEFITM(WRTFIL, i, 1)
                                    Case "REAL"
                                        If Trim(ADOSTR(i)) <> "" Then
                                            Sqlstr &= CDec(ADOSTR(i))
                                        Else
                                            Sqlstr &= "0"
                                        End If
                                    Case "INTEGER"
                                        If Trim(ADOSTR(i)) <> "" Then
                                            Sqlstr &= CLng(ADOSTR(i))
                                        Else
                                            Sqlstr &= "0"
                                        End If
                                    Case Else
                                        Sqlstr &= "'" & Replace(RTrim(ADOSTR(i)), "'", "''") & "'"
                                End Select
                                j += 1
                            Else
                                Select Case DEFITM(WRTFIL, i, 1)
                                    Case "INTEGER", "REAL"
                                        Sqlstr &= "0"
                                    Case Else
                                        Sqlstr &= "''"
                                End Select
                            End If
                        Next
                        Sqlstr &= ")"
                        CMD.CommandText = Sqlstr
                        CMD.ExecuteNonQuery()
                        Tran.Commit()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ErrMsg = ex.ToString
            ' 2 separates an insert failure from ADO_Update's 1. The exception text is in ErrMsg.
            Return 2
        Finally
        End Try
        Return 0
    End Function

End Class
