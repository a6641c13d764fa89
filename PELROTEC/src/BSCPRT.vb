' Reads and saves printer settings in per-program INI files, shows the print dialog and sends
' reports or screen captures to the printer. One shared PrintDialog holds the current settings.
' LoadPrinterDef fills it from an INI file, ShowDlg lets the user change it, SavePrinterDef writes
' it back, and WonderPrinterSet and PagePrint pass it on to a late-bound report object. PrintSub
' opens a report layout in that object, imports the data files named in shared variables, prints,
' and then clears those variables. HardCopy captures the active window through the clipboard and
' prints it through a PrintDocument, whose page handler reads the captured image from a shared
' field.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Math
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENStart

Public Class BSCPRT
    ''' <summary>
    ''' Name of the INI file last used by LoadPrinterDef or SavePrinterDef, relative to
    ''' appSettings.PrtPath; each of those calls overwrites it.
    ''' </summary>
    Public Shared IniFile As String
    ''' <summary>
    ''' Single shared dialog whose PrinterSettings carry the chosen printer, paper, tray,
    ''' orientation, resolution, color and duplex from loading, through the dialog, to saving and
    ''' printing.
    ''' </summary>
    Private Shared PrtDlg As New PrintDialog
    ''' <summary>
    ''' Captured screen image handed from HardCopy to PrtDoc_PrintPage, which has no other way to
    ''' reach it; HardCopy disposes it after printing.
    ''' </summary>
    Private Shared MemImage As System.Drawing.Bitmap = Nothing

    ''' <summary>
    ''' Picks the settings file by program name: the three listed programs share "PRTA4T.INI",
    ''' "TOTPSEI2B" uses "PRTB5T.INI", and every other program falls back to "PRTSET.INI".
    ''' </summary>
    Private Shared Function PrtIniNam() As String
        Dim W_PrtIniNam As String = ""
        Select Case ExeArgument.PgName
            Case "TOTPPRT3", "TOTPSEI1", "TOTPSEI2A"
                W_PrtIniNam = "PRTA4T.INI"
            Case "TOTPSEI2B"
                W_PrtIniNam = "PRTB5T.INI"
            Case Else
                W_PrtIniNam = "PRTSET.INI"
        End Select
        Return W_PrtIniNam
    End Function

    Public Shared Function ShowDlg(ByVal MaxPage As Integer) As Boolean
        ' The paper kind is remembered before the dialog opens so it can be restored if the dialog
        ' comes back with a raw kind of 0.
        Dim DefkindH As Integer = PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.RawKind
        PrtDlg.PrinterSettings.PrintRange = PrintRange.AllPages
        ' MaxPage is an Integer used as a condition, so any nonzero value turns page selection on.
        ' For example, 12 preselects pages 1 to 12, while 0 hides the page range.
        If MaxPage Then                                 'Maxpageあり
            PrtDlg.AllowSomePages = True                'ページ指定可
            PrtDlg.PrinterSettings.MinimumPage = 1
            PrtDlg.PrinterSettings.MaximumPage = MaxPage
            PrtDlg.PrinterSettings.FromPage = 1
            PrtDlg.PrinterSettings.ToPage = MaxPage
        Else                                            'Maxpageなし
            PrtDlg.AllowSomePages = False               'ページ指定不可
        End If
        PrtDlg.AllowPrintToFile = False
        PrtDlg.PrintToFile = False                      'ファイルへのプリントは見送る
        PrtDlg.AllowSelection = False                   'オブジェクトの選択は見送る
        PrtDlg.PrinterSettings.Collate = False          'オブジェクト単位で印刷
        PrtDlg.PrinterSettings.Copies = CType(1, Short)
        PrtDlg.ShowHelp = False                         'ヘルプは見送る
        PrtDlg.ShowNetwork = False                      'ネットワークは見送る

        ' Only OK keeps the dialog's changes; the caller uses the return value to decide whether
        ' to save and print.
        If PrtDlg.ShowDialog() = DialogResult.OK Then
            ' A raw kind of 0 is PaperKind.Custom; in that case the paper kind read before the
            ' dialog is put back.
            If PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.RawKind = 0 Then PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.RawKind = DefkindH
            Return True
        Else
            ' On cancel the shared dialog is disposed and False is returned, so HardCopy stops
            ' before saving or capturing.
            PrtDlg.Dispose()
            Return False
        End If
    End Function

    ' ***************************************************************************
    '機能      :プリンタの情報を取得する
    '返り値    :なし
    ' ****************************************************************************
    Public Shared Sub LoadPrinterDef(Optional ByVal FileNam As String = "")
        ' An empty argument selects the file from the program name through PrtIniNam; any other
        ' value is used as the file name as given.
        If FileNam = "" Then
            IniFile = PrtIniNam()
        Else
            IniFile = FileNam
        End If
        ' Fresh PrinterSettings start from the system default printer, so any value not applied
        ' below stays at that printer's default.
        PrtDlg.PrinterSettings = New PrinterSettings
        Dim PrinterName As String
        Dim sPrinterName As String
        Dim PrtAri As Boolean = False

        Try
            '--------------------------------------------------------------------
            '   プリンタの存在確認
            '--------------------------------------------------------------------
            PrinterName = ""
            ' If the INI file has a printer name it is used; otherwise the name of the default
            ' printer, read through a new PrintDocument, is used.
            If ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "PrinterName") <> "" Then
                PrinterName = ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "PrinterName")
            Else
                Dim D As New PrintDocument
                PrinterName = D.PrinterSettings.PrinterName
            End If

            ' Names are compared after trimming. If no installed printer matches, none of the
            ' stored paper, orientation, resolution, color or duplex values are applied.
            For Each sPrinterName In PrinterSettings.InstalledPrinters
                If sPrinterName.Trim = PrinterName.Trim Then
                    PrtAri = True
                    Exit For
                End If
            Next
            '--------------------------------------------------------------------
            '       プリンタの情報をセットする
            '--------------------------------------------------------------------
            If PrtAri = True Then
                ' The settings below are read in sequence inside the Try, and the Catch is empty.
                ' An empty or non-numeric value makes its CType throw, which ends loading without
                ' a message and leaves only the values already set.
                PrtDlg.PrinterSettings.PrinterName = PrinterName
                '-----------------------
                '   用紙の設定
                '-----------------------
                Dim sPaperSource As PaperSource = New PaperSource
                ' The stored tray raw kind and name are put into a new PaperSource that replaces
                ' the printer's default source.
                sPaperSource.RawKind = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Source_Kind"), Integer)   'PaperKind
                sPaperSource.SourceName = ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Source_Name")                'PaperKindName
                PrtDlg.PrinterSettings.DefaultPageSettings.PaperSource = sPaperSource

                Dim sPaperSize As PaperSize = New PaperSize
                sPaperSize.RawKind = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Size_Kind"), Integer)     'PaperSizeKind
                sPaperSize.PaperName = ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Size_Name")               'PaperSizeName
                sPaperSize.Width = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Size_Width"), Integer)    'Width
                sPaperSize.Height = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Size_Height"), Integer)  'Height

                ' The paper size is taken from the printer's own list by matching raw kind; if no
                ' entry matches, the printer's default size is kept.
                For Each ps As PaperSize In PrtDlg.PrinterSettings.PaperSizes
                    If ps.RawKind = sPaperSize.RawKind Then
                        PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize = ps
                        Exit For
                    End If
                Next

                '-----------------------
                '   印刷方向の読み込み
                '-----------------------
                PrtDlg.PrinterSettings.DefaultPageSettings.Landscape = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Landscape"), Boolean) 'Landscape

                '-----------------------
                '   解像度の読み込み
                '-----------------------
                Dim sResolution As PrinterResolution = New PrinterResolution
                ' The stored kind and X/Y resolution are applied together as one PrinterResolution
                ' object.
                sResolution.Kind = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Resolu_Kind"), PrinterResolutionKind) 'ResoluKind
                sResolution.X = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Resolu_X"), Integer)           'Resolution x
                sResolution.Y = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Resolu_Y"), Integer)           'Resolution y
                PrtDlg.PrinterSettings.DefaultPageSettings.PrinterResolution = sResolution

                '-----------------------
                ' Its value, true for color printing, false for monochrome.
                PrtDlg.PrinterSettings.DefaultPageSettings.Color = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "ColorMode"), Boolean) 'ColorMode

                '---------------------------------------------------------------------
                '    片面両面印刷指定を取り込む
                '---------------------------------------------------------------------
                PrtDlg.PrinterSettings.Duplex = CType(ReadIniFile(appSettings.PrtPath & IniFile, "Printer", "Duplex"), Duplex)        'duplex(default=SimPlex)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ' ***************************************************************************
    '機能      :プリンタの情報を設定する
    '返り値    :なし
    ' ****************************************************************************
    Public Shared Sub SavePrinterDef(Optional ByVal FileNam As String = "")
        ' The same file-name rule as LoadPrinterDef, so a save with no argument writes to the file
        ' a load with no argument reads.
        If FileNam = "" Then
            IniFile = PrtIniNam()
        Else
            IniFile = FileNam
        End If

        ' Every value is converted implicitly to a string. Landscape and ColorMode become
        ' "True"/"False", and the resolution kind and duplex enums become their numbers, which
        ' LoadPrinterDef converts back with CType. The empty Catch hides any write failure.
        Try
            '--------------------------------------------------------------------
            '           パラメーター該当プリンター設定ＩＮＩファイル更新
            '--------------------------------------------------------------------
            '-----------------------
            '   プリンタ名の設定
            '-----------------------
            WritePrivateProfileString("Printer", "PrinterName ", PrtDlg.PrinterSettings.PrinterName, appSettings.PrtPath & IniFile)
            '-----------------------
            '   用紙の設定
            '-----------------------
            WritePrivateProfileString("Printer", "Size_Kind   ", PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.RawKind, appSettings.PrtPath & IniFile)
            ' Name, width and height are saved with the paper kind, but loading matches the paper
            ' only by Size_Kind.
            WritePrivateProfileString("Printer", "Size_Name   ", PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.PaperName, appSettings.PrtPath & IniFile)
            WritePrivateProfileString("Printer", "Size_Width  ", PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.Width, appSettings.PrtPath & IniFile)
            WritePrivateProfileString("Printer", "Size_Height ", PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.Height, appSettings.PrtPath & IniFile)
            '-----------------------
            '   印刷方向の設定
            '-----------------------
            WritePrivateProfileString("Printer", "Landscape   ", PrtDlg.PrinterSettings.DefaultPageSettings.Landscape, appSettings.PrtPath & IniFile)
            ' The tray is saved as its raw kind and name; loading rebuilds a PaperSource from
            ' both.
            WritePrivateProfileString("Printer", "Source_Kind ", PrtDlg.PrinterSettings.DefaultPageSettings.PaperSource.RawKind, appSettings.PrtPath & IniFile)
            WritePrivateProfileString("Printer", "Source_Name ", PrtDlg.PrinterSettings.DefaultPageSettings.PaperSource.SourceName, appSettings.PrtPath & IniFile)
            '-----------------------
            '   解像度の設定
            '-----------------------
            WritePrivateProfileString("Printer", "Resolu_Kind ", PrtDlg.PrinterSettings.DefaultPageSettings.PrinterResolution.Kind, appSettings.PrtPath & IniFile)
            ' Horizontal and vertical resolution are saved separately from the kind so all three
            ' can be restored together.
            WritePrivateProfileString("Printer", "Resolu_X    ", PrtDlg.PrinterSettings.DefaultPageSettings.PrinterResolution.X, appSettings.PrtPath & IniFile)
            WritePrivateProfileString("Printer", "Resolu_Y    ", PrtDlg.PrinterSettings.DefaultPageSettings.PrinterResolution.Y, appSettings.PrtPath & IniFile)
            '-----------------------
            '       全体設定
            '-----------------------
            WritePrivateProfileString("Printer", "ColorMode   ", PrtDlg.PrinterSettings.DefaultPageSettings.Color, appSettings.PrtPath & IniFile)
            ' Duplex is saved as the enum's numeric value.
            WritePrivateProfileString("Printer", "Duplex      ", PrtDlg.PrinterSettings.Duplex, appSettings.PrtPath & IniFile)
        Catch ex As Exception

        End Try
    End Sub

    ' ***************************************************************************
    '機能      :印刷代行処理を行う
    '返り値    :なし
    ' ****************************************************************************
    Public Shared Sub PrintSub()
        ' uFileName is the report layout to open; without it nothing is created or printed.
        If Trim(uFileName) = "" Then Exit Sub       'エラー時対応
        ' The object is created late-bound from its ProgID, and every call on it below is resolved
        ' at run time. The creation is outside the Try, so a failure here reaches the caller
        ' instead of the error box.
        Dim WanderObj = CreateObject("Wfr.Preview.3")       'Wanderオブジェクト生成
        Try
            ' Error mode 1 is set before any other call; when a later call throws, the Catch reads
            ' the object's last error message for the dialog.
            WanderObj.SetErrorMode(1)
            WanderObj.Open(uFileName)
            ' sFileName, if set, is always imported under the fixed name "会社マスタ一覧表", whatever the
            ' program.
            If Trim(sFileName) <> "" Then           'テキストデータあり
                WanderObj.Import("会社マスタ一覧表", 0, sFileName)
            End If

            ' The program name decides which data files are imported: slots 0 to 33 of mFileNameH,
            ' slots 0 to 8, or the five single variables mFileName to mFileName5. Blank entries
            ' are skipped in every case.
            Select Case ExeArgument.PgName
                Case "TOTPSEI1", "TOTDZKM1"
                    Dim i As Integer
                    For i = 0 To 33
                        If Trim(mFileNameH(i)) <> "" Then           'テキストデータあり
                            ' Each file is imported under its own name without folder or
                            ' extension; for example, a path ending in "DATA01.TXT" imports as
                            ' "DATA01".
                            WanderObj.Import(System.IO.Path.GetFileNameWithoutExtension(mFileNameH(i)), 0, mFileNameH(i))
                        End If
                    Next
                Case "TOTPSEI2B", "TOTPSEI2A", "TOTDZKM2A"
                    Dim i As Integer
                    For i = 0 To 8
                        If Trim(mFileNameH(i)) <> "" Then           'テキストデータあり
                            WanderObj.Import(System.IO.Path.GetFileNameWithoutExtension(mFileNameH(i)), 0, mFileNameH(i))
                        End If
                    Next
                Case Else               ' --------------------> '1999/10/11
                    If Trim(mFileName) <> "" Then           'テキストデータあり
                        WanderObj.Import(System.IO.Path.GetFileNameWithoutExtension(mFileName), 0, mFileName)
                    End If
                    If Trim(mFileName2) <> "" Then           'テキストデータあり
                        WanderObj.Import(System.IO.Path.GetFileNameWithoutExtension(mFileName2), 0, mFileName2)
                    End If
                    If Trim(mFileName3) <> "" Then           'テキストデータあり
                        WanderObj.Import(System.IO.Path.GetFileNameWithoutExtension(mFileName3), 0, mFileName3)
                    End If
                    If Trim(mFileName4) <> "" Then           'テキストデータあり
                        WanderObj.Import(System.IO.Path.GetFileNameWithoutExtension(mFileName4), 0, mFileName4)
                    End If
                    If Trim(mFileName5) <> "" Then           'テキストデータあり
                        WanderObj.Import(System.IO.Path.GetFileNameWithoutExtension(mFileName5), 0, mFileName5)
                    End If
            End Select

            ' The report title comes from the shared G_RPT_TTL.
            WanderObj.title = G_RPT_TTL

            ' Settings must be loaded first because WonderPrinterSet reads them from the shared
            ' dialog; the INI file is chosen by program name.
            LoadPrinterDef()  'プリンタ設定を読み込む
            WonderPrinterSet(WanderObj)
            ' PrtNonScale 0 means "adjust" scaling and any other value means "none". It is reset
            ' to 0 at the end, so a caller must set it again before each print that needs "none".
            If PrtNonScale = 0 Then
                WanderObj.SetPrintOption("Scale", "adjust")
            Else
                WanderObj.SetPrintOption("Scale", "none")
            End If
            ' The report is printed directly with the loaded settings; no dialog is shown on this
            ' path.
            WanderObj.PrintOut(0)

        Catch ex As Exception
            DlgTTL = "印刷エラー"
            ' The object's own error text comes first, followed by the fixed explanation and the
            ' name of this routine.
            DlgMSG = WanderObj.GetLastErrorMsg()
            DlgMSG = DlgMSG & vbCrLf & vbCrLf & "印刷時、上記のエラーが発生しました。"
            DlgMSG = DlgMSG & vbCrLf & "設定を変更するかまたは、BSCまでご連絡ください。printsub"
            MsgBox(DlgMSG, Microsoft.VisualBasic.MsgBoxStyle.Critical, DlgTTL)
        End Try

        ' The shared file names are cleared whether printing succeeded or failed, so the next call
        ' imports only files set for it.
        WanderObj = Nothing
        sFileName = "" : mFileName = "" : mFileName2 = "" : mFileName3 = "" : mFileName4 = "" : mFileName5 = ""
        ' mFileNameH may never have been allocated, so it is checked before its slots are cleared
        ' across its full upper bound.
        If Not mFileNameH Is Nothing Then
            For i As Integer = 0 To UBound(mFileNameH)
                mFileNameH(i) = ""
            Next
        End If
        PrtNonScale = 0
    End Sub

    ''' <summary>
    ''' Copies the shared dialog's printer, tray, paper, orientation and duplex into the report
    ''' object as print options. This must run after LoadPrinterDef or ShowDlg has filled the
    ''' dialog.
    ''' </summary>
    Public Shared Sub WonderPrinterSet(ByVal WanderObj As Object)
        ' Options are reset first so that nothing from an earlier print is carried over.
        WanderObj.SetPrintOption("Init", "all")
        WanderObj.SetPrintOption("DlgLimits", "0xEE002")        '2017/01/12
        WanderObj.SetPrintOption("Printer", PrtDlg.PrinterSettings.PrinterName)
        ' Tray and paper are passed as a "#" followed by the raw kind; for example, a paper raw
        ' kind of 9 is sent as "#9".
        WanderObj.SetPrintOption("Tray", "#" & PrtDlg.PrinterSettings.DefaultPageSettings.PaperSource.RawKind)
        WanderObj.SetPrintOption("Paper", "#" & PrtDlg.PrinterSettings.DefaultPageSettings.PaperSize.RawKind)
        If PrtDlg.PrinterSettings.DefaultPageSettings.Landscape = True Then        	 '印刷方向
            WanderObj.SetPrintOption("Orient", "landscape")                            '横方向
        Else
            WanderObj.SetPrintOption("Orient", "portrait")                             '縦方向
        End If
        ' Only vertical and horizontal duplex are passed on; Simplex, Default and any other value
        ' are sent as "simplex".
        Select Case PrtDlg.PrinterSettings.Duplex               '---< '2010.02.16
            Case Duplex.Vertical          'vertical
                WanderObj.SetPrintOption("Duplex", "vertical")
            Case Duplex.Horizontal        'horizontal
                WanderObj.SetPrintOption("Duplex", "horizontal")
            Case Else       'Singleside
                WanderObj.SetPrintOption("Duplex", "simplex")
        End Select
    End Sub
    ' ***************************************************************************
    '機能      :印刷続行・停止の確認メッセージを表示する
    '返り値    :1=印刷続行 0=印刷中止
    ' ****************************************************************************
    Public Shared Function StpChkFnc() As Integer
        '------------------------------------------------------------------------
        '   DLG表示
        '------------------------------------------------------------------------
        DlgTTL = "(" & ExeArgument.PgName & ")"
        ' Shown under the program name; the caller decides what to do with the returned 1 or 0.
        DlgMSG = "印刷を続行しますか？"
        ' DefaultButton2 makes "No" the default, so pressing Enter stops printing.
        DlgDEF = MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
        If (MsgBox(DlgMSG, DlgDEF, DlgTTL) = MsgBoxResult.No) Then
            Return 0
        Else
            Return 1
        End If
    End Function
    ' ***************************************************************************
    '機能      :PrintScreenのハードコピーを行う（拡大印刷無効）
    '返り値    :なし
    ' ****************************************************************************
    Public Shared Sub HardCopy()
        Dim MemData As IDataObject = Nothing
        Dim PrtDoc As PrintDocument = Nothing
        Dim LimitTime As Date
        '------------------------------------------------------------------------
        '   DLG表示
        '------------------------------------------------------------------------
        DlgTTL = "(HardCopy)"
        DlgMSG = "画面のハードコピーを印刷しますか？"
        DlgDEF = MsgBoxStyle.YesNo
        '------------------------------------------------------------------------
        '   プリンタ情報の取得とキャプチャー
        '------------------------------------------------------------------------
        If (MsgBox(DlgMSG, DlgDEF, DlgTTL) = MsgBoxResult.Yes) Then

            ' The hard copy keeps its own settings file, separate from the per-program files.
            Call LoadPrinterDef("HARDCOPY.INI")
            '----------------------------------------------------
            '   ＰＲＩＮＴダイアログ表示
            '----------------------------------------------------
            If ShowDlg(0) = False Then Exit Sub
            ' Choices from the dialog are saved right away, so the next hard copy opens with them
            ' whether or not printing succeeds.
            Call SavePrinterDef("HARDCOPY.INI")
            '------------------------------------------------------------------------
            '   画面のキャプチャー
            '------------------------------------------------------------------------
            Threading.Thread.Sleep(500)
            ' The clipboard is cleared so that a bitmap left from earlier cannot be taken for the
            ' new capture.
            Clipboard.Clear()
            ' The five-second limit is measured from here.
            LimitTime = Now.AddSeconds(5)
            Do
                ' Alt+PrintScreen is resent until the clipboard holds a bitmap, for at most five
                ' seconds; an empty clipboard gives Nothing. Without a bitmap nothing is printed.
                SendKeys.SendWait("%{PRTSC}")
                Application.DoEvents()
                MemData = Clipboard.GetDataObject()
            Loop Until (MemData IsNot Nothing AndAlso MemData.GetDataPresent(DataFormats.Bitmap)) Or Now > LimitTime
            ' Printing happens only when a bitmap arrived; when the time runs out, the routine
            ' ends without a message.
            If (MemData IsNot Nothing AndAlso MemData.GetDataPresent(DataFormats.Bitmap)) Then
                ' The image is stored in the shared field because the PrintPage handler reads it
                ' from there.
                MemImage = CType(MemData.GetData(DataFormats.Bitmap), Drawing.Bitmap)
                PrtDoc = New PrintDocument
                Try
                    ' The handler is attached before Print, which raises PrintPage once for the
                    ' single page.
                    AddHandler PrtDoc.PrintPage, AddressOf PrtDoc_PrintPage
                    ' The document uses the settings chosen in the dialog, including printer and
                    ' paper.
                    PrtDoc.PrinterSettings = PrtDlg.PrinterSettings
                    PrtDoc.Print()
                Finally
                    ' Finally frees both the image and the document even when Print throws.
                    MemImage.Dispose()
                    PrtDoc.Dispose()
                End Try

            End If
        End If
    End Sub
    ''' <summary>
    ''' Scales the captured image to fit the printable area while keeping its aspect ratio, and
    ''' draws it at offset 50,50. The image's pixel counts are compared directly with page-bound
    ''' units.
    ''' </summary>
    Private Shared Sub PrtDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' A margin of 150 is taken off each dimension. For example, page bounds of 850x1100 leave
        ' an area of 700x950.
        Dim nWidth As Integer = e.PageBounds.Width - 150
        Dim nHeight As Integer = e.PageBounds.Height - 150
        ' An image that fits both ways is drawn at its own size; for example, 600x400 stays
        ' 600x400 on a 700x950 area.
        If (MemImage.Width <= nWidth) And (MemImage.Height <= nHeight) Then
            nWidth = MemImage.Width
            nHeight = MemImage.Height
        Else
            ' Only the width is too large, so the width becomes the area width and the height
            ' scales with it. For example, 1000x500 on 700 wide gives a height of
            ' Round(500*700/1000) = 350.
            If (MemImage.Width > nWidth) And (MemImage.Height <= nHeight) Then
                nHeight = Round((MemImage.Height * nWidth) / MemImage.Width)
            Else
                ' Only the height is too large, so the height becomes the area height and the
                ' width scales with it.
                If (MemImage.Width <= nWidth) And (MemImage.Height > nHeight) Then
                    nWidth = Round((MemImage.Width * nHeight) / MemImage.Height)
                Else
                    ' When the image is larger than the page both ways, the side with the larger
                    ' ratio of image to area sets the scale. Example: a 1000x2000 image on a 700x950
                    ' area has ratios of about 1.43 and 2.11, so the height rules and the width becomes
                    ' Round(1000*950/2000) = 475.
                    If (CLng(MemImage.Width) * nHeight) > (CLng(MemImage.Height) * nWidth) Then
                        ' The width rules; this is the same formula as the width-only case.
                        nHeight = Round((MemImage.Height * nWidth) / MemImage.Width)
                    Else
                        nWidth = Round((MemImage.Width * nHeight) / MemImage.Height)
                    End If
                End If
            End If
        End If

        ' The offset of 50 places the image inside the 150 margin, leaving 100 on the right and
        ' bottom.
        Dim Drect As New Rectangle(50, 50, nWidth, nHeight)
        ' The full image bounds form the source rectangle, so the whole capture is scaled into the
        ' target rectangle.
        e.Graphics.DrawImage(MemImage, Drect, MemImage.GetBounds(GraphicsUnit.Pixel), GraphicsUnit.Pixel)
    End Sub

    ''' <summary>
    ''' Prints the report object's pages through the shared dialog's printer, using the page range
    ''' chosen in ShowDlg and repeating once for each copy.
    ''' </summary>
    Public Shared Sub PagePrint(ByRef WanderObj As Object)

        ' The range starts at 0-0 and keeps those values when page selection was not allowed.
        Dim FromPageH, ToPageH As Integer
        FromPageH = 0 : ToPageH = 0
        ' AllowSomePages is set by ShowDlg from its MaxPage argument.
        If PrtDlg.AllowSomePages Then       'ページ指定出来れば
            ' Both ends at 0 means no page range is known, so nothing is printed.
            If PrtDlg.PrinterSettings.FromPage = 0 And PrtDlg.PrinterSettings.ToPage = 0 Then
                Exit Sub
            End If
            ' Integer values are used as conditions, so only nonzero page numbers are taken.
            If PrtDlg.PrinterSettings.FromPage Then
                FromPageH = PrtDlg.PrinterSettings.FromPage
            End If
            If PrtDlg.PrinterSettings.ToPage Then
                ToPageH = PrtDlg.PrinterSettings.ToPage
            End If
            If ToPageH < FromPageH Then
                FromPageH = PrtDlg.PrinterSettings.FromPage
                ToPageH = PrtDlg.PrinterSettings.ToPage
            End If
        End If

        ' Copies is turned into separate PrintOut calls; ShowDlg starts it at 1 but the user can
        ' raise it in the dialog.
        For i As Integer = 1 To PrtDlg.PrinterSettings.Copies
            ' The range is passed as text; for example, pages 2 to 5 give "Range=2-5".
            WanderObj.PrintOut(0, PrtDlg.PrinterSettings.PrinterName, "Range=" & FromPageH.ToString & "-" & ToPageH.ToString)
        Next
    End Sub

End Class
