' Runs a launcher menu with a left column of page buttons and a grid of twelve program buttons
' (CmdPrg0 to CmdPrg11). The column holds CmdMnu0 from the designer plus clones made at load, and
' each page button shows one page of MENUTBL in the grid, with per-slot rights read from a SQLite
' table. Load checks the start arguments and builds the column. Shown fills in page names, loads
' rights through PASS_CHK and focuses the page last launched from, and entering a page button
' redraws the grid through DSP_SUB. A permitted click stores page and slot in ExeArgument, sets
' RUNEXENM and closes, so Form_Closing hands off through FormClosingFunc. PASS_CHK must run before
' DSP_SUB, because DSP_SUB enables slots from KENGEN.
Imports PELROTEC.ZALBEFENStart
Imports BSCMTBL.BSCMTBL
Imports PELROTEC.BSCSHR
Imports System.Data.SQLite

Public Class WELDETIAF

#Region "内部変数定義"
    ''' <summary>
    ''' Index of the page shown in the grid. Load sets it to 99 so that the first page button
    ''' entered always differs from it and draws its page.
    ''' </summary>
    Private PAG As Integer '初期ページ番号("0～99")
    ''' <summary>
    ''' Highest page index rather than a count: every loop runs 0 To MAXMNU, so MAXMNU = 3 means
    ''' four page buttons, CmdMnu0 to CmdMnu3.
    ''' </summary>
    Private MAXMNU As Integer '初期メニューの数
    ''終了時処理用変数
    Private FcsInd As Integer
    Private FcsNam As String
    '' 権限
    Dim mACCKBN As Integer '0:OK 1:ERROR 2:ERROR（表示して起動）
    '実行モジュール名
    Private RUNEXENM As String
    '' ダイナミックボタン生成
    Dim CrtButton As Button

#End Region
#Region "コントロールアレー"
    ''' <summary>
    ''' Acts as a control array by looking the button up by name in PanelW, so index 3 finds
    ''' CmdMnu3. The string indexer gives Nothing for a name that is not there.
    ''' </summary>
    Private Function CmdMnu(ByVal index As Integer) As Button
        Return CType(PanelW.Controls("CmdMnu" + index.ToString), Button)
    End Function
    ''
    Private Function CmdPrg(ByVal index As Integer) As Button
        ' Same lookup over PanelP, where the grid buttons are indexed 0 to 11.
        Return CType(PanelP.Controls("CmdPrg" + index.ToString), Button)
    End Function
#End Region
#Region "フォーム ロード"
    '''<summary>
    '''　フォームロード
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '実行パラメータを解釈する
        ArgsGenerate(Environment.CommandLine)

        'Windowsタイトル
        Me.Text = "土地家屋調査士報酬額計算ソフト"

        ''ヘッダー
        HeaderControl1.FormTitle = "福太郎ＮＥＯ"
        HeaderControl1.PictureVisible = True
        ''
        If PG_StartUp(0) <> 0 Then
            ' On a nonzero start result the form reports and closes before any button is built.
            FormLoadError()
            Me.Close()
            Exit Sub
        End If
        ''
        If Trim(ExeArgument.ExeName) = "" Then
            ' A start with no ExeName is refused unless DebugMode is on. In debug mode the form
            ' names itself WELDETIA and continues.
            If appSettings.DebugMode = False Then
                DlgTTL = "システムエラー"
                DlgMSG = "このプログラムは正しく起動されていません。"
                DlgDEF = vbOKOnly + vbCritical
                MsgBox(DlgMSG, DlgDEF, DlgTTL)
                Me.Close()
                Exit Sub
            Else
                ExeArgument.PgName = "WELDETIA"
            End If
        End If
        ''
        PAG = 99
        ' MENU_SET returns the highest page index used by every later loop. IntSetSub must follow
        ' it, because it clones one button for each index above 0.
        MAXMNU = MENU_SET(MAXMNU)
        '' 
        IntSetSub()

    End Sub
#End Region
#Region "フォーム クローズイング"
    '''<summary>
    '''　フォームクロース
    ''' </summary>
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        '
        If RUNEXENM = "" And CmdQuit.Enabled Then
            ' This runs only when no program was chosen from the built menu (a failed Load closes
            ' before Shown enables CmdQuit, and asks nothing). Answering No cancels the close.
            DlgTTL = My.Application.Info.ProductName
            DlgMSG = "お疲れ様でした。" & vbCrLf & DlgTTL & "を終了します。"
            DlgDEF = vbYesNo + vbQuestion
            If MsgBox(DlgMSG, DlgDEF, DlgTTL) = vbNo Then
                e.Cancel = True
                Exit Sub
            End If
            '' Interlockクラス 終了処理
            ExeArgument.ExeName = "START"
            ExeArgument.PgName = ""
        End If
        '' 次ステ指定があればその実行名を取得（ない場合は呼び出し元へ戻る）
        If Trim(RUNEXENM) <> "" Then
            ' A program was chosen, so FormClosingFunc receives the form and the executable name
            ' built in CmdPrg_Click (EXENAM plus .EXE).
            FormClosingFunc(Me, RUNEXENM)
        Else
            ' No program was chosen, so the user, executable and program names are all cleared,
            ' including the START value set above.
            ExeArgument.UserName = ""
            ExeArgument.ExeName = ""
            ExeArgument.PgName = ""

        End If

    End Sub
#End Region
#Region "フォーム シェイン"
    '''<summary>
    '''　フォームシェイン
    ''' </summary>
    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim wkINT As Integer = 0
        ' A form closed in Load is never shown (Mono still raises Shown for it).
        If IsDisposed Then Exit Sub

        ' PanelW_SET shows only the pages that have a name; it runs before the page button is
        ' selected below.
        Call PanelW_SET()
        '' 利用者権限取得
        Call PASS_CHK()

        ' Kidosu is written as page*100+slot in CmdPrg_Click, and dividing by 100 then truncating
        ' keeps only the page, so 305 selects page 3 and 0 selects page 0.
        wkINT = CInt(Fix(ExeArgument.Kidosu / 100)) ''初期メニュー退避

        '項目作成完了で終了ボタンを使用可へ
        CmdQuit.Enabled = True

        ''コントロールの初期セット

        Call CmdMnu(wkINT).Select()
        ' The text box keeps TabIndex 0 from IntSetSub but is taken out of use and out of the tab
        ' order here.
        TxtStr.Enabled = False
        TxtStr.TabStop = False
    End Sub

#End Region
#Region "キーダウン 処理"
    '''<summary>
    '''キーダウン処理
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '' ユーザー切り替え
        If e.KeyCode = Keys.Tab And e.Shift And e.Control Then
            ' Ctrl+Shift+Tab opens BSCDIRF modally and returns before the function-key checks. The
            ' dialog is disposed once it closes.
            Dim bscdirfm As Form = New BSCDIR.BSCDIRF()

            bscdirfm.ShowDialog()

            bscdirfm.Dispose()
            Return
        End If
        '
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            ' Keys.F1 to Keys.F12 are consecutive values, so F1 maps to CmdPrg0 and F12 to
            ' CmdPrg11; a disabled slot ignores its key.
            If CmdPrg(e.KeyCode - Keys.F1).Enabled = True Then
                CmdPrg(e.KeyCode - Keys.F1).PerformClick()
            End If
        End If
        '
        If e.KeyCode = Keys.Escape Then
            ' Escape goes through the quit button, so it takes the same Close path and
            ' confirmation as a click.
            CmdQuit.PerformClick()
        End If
    End Sub
#End Region
#Region "終了 ボタン "
    '''<summary>
    '''終了ボタン
    ''' </summary>
    Private Sub CmdQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdQuit.Click
        Me.Close()
    End Sub
#End Region
#Region "配置パネルの初期化処理等"
    '''<summary>
    '''項目配置
    ''' </summary>
    Private Sub IntSetSub()

        ''Tabindex設定
        Dim wkTabindex As Integer = 0
        ''コントロールの作成
        If MAXMNU > 0 Then
            For CTR As Integer = 1 To MAXMNU

                ' FindControl searches PanelW recursively for the template button. If it finds
                ' none, no clones are made.
                Dim wkobj As Button = FindControl(PanelW, "CmdMnu0")
                If Not wkobj Is Nothing Then
                    CrtButton = New Button
                    With CrtButton
                        ' The name must be CmdMnu plus the index, because CmdMnu() and
                        ' CmdMNU_Enter find and parse buttons by name.
                        .Name = "CmdMnu" & CTR
                        .Left = wkobj.Left
                        ' Each clone sits one button height plus 10 pixels below the one before.
                        ' With Top 20 and Height 40, CmdMnu1 goes to 70 and CmdMnu3 to 170.
                        .Top = wkobj.Top + (wkobj.Height + 10) * CTR
                        .BackColor = wkobj.BackColor
                        .Font = wkobj.Font
                        .ForeColor = wkobj.ForeColor
                        .UseVisualStyleBackColor = True
                        .Margin = wkobj.Margin
                        .Size = wkobj.Size
                        .TextAlign = wkobj.TextAlign
                        .UseMnemonic = wkobj.UseMnemonic
                        .Text = ""

                        ' Clones get the same three handlers that the designer wires to CmdMnu0
                        ' through Handles.
                        AddHandler .Click, AddressOf CmdMnu_Click
                        AddHandler .Enter, AddressOf CmdMNU_Enter
                        AddHandler .PreviewKeyDown, AddressOf CmdMnu_PreviewKeyDown
                        '
                        PanelW.Controls.Add(CrtButton)
                    End With
                End If
            Next
        End If
        ''Tabindex設定
        TxtStr.TabIndex = wkTabindex
        wkTabindex += 1
        ' Tab order runs text box, page buttons 0 to MAXMNU, program buttons 0 to 11, then quit.
        ' With MAXMNU = 3 that is 0, 1 to 4, 5 to 16 and 17.
        For CTR As Integer = 0 To MAXMNU
            CmdMnu(CTR).TabIndex = wkTabindex
            wkTabindex += 1
        Next
        For CTR As Integer = 0 To 11
            CmdPrg(CTR).TabIndex = wkTabindex
            wkTabindex += 1
        Next
        '' 終了ボタン Tabindex設定
        CmdQuit.TabIndex = wkTabindex
        wkTabindex += 1
    End Sub
#End Region
#Region "PanelW"
    '''<summary>
    '''　メニューパネル
    ''' </summary>
    Private Sub PanelW_Click(sender As Object, e As EventArgs) Handles PanelW.Click
        ' Clicking the bare panel re-reads the page names and redisplays the column.
        Call PanelW_SET()
    End Sub

#End Region
#Region "CmdMnu.PreviewKeyDown"

    Private Sub CmdMnu_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles CmdMnu0.PreviewKeyDown
        ''タブキーフォーカス遷移
        If e.KeyCode = Keys.Tab Then
            ' Tab from any page button jumps to the first program slot. IsInputKey = True keeps
            ' the key out of ordinary dialog navigation, so the normal tab order does not override
            ' this Select.
            CmdPrg(0).Select()
            e.IsInputKey = True
        End If
    End Sub

#End Region
#Region "メニューボタン：フォーカス"

    '''<summary>
    '''　メニューボタン：フォーカス
    ''' </summary>
    Private Sub CmdMNU_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMnu0.Enter
        '
        Dim IND As Integer = Val(Replace(sender.name, "CmdMnu", ""))
        '
        For CTR As Integer = 0 To MAXMNU
            ' Only the entered page button is drawn blue. Its index came from the name suffix
            ' through Val, so CmdMnu12 gives 12.
            CmdMnu(CTR).ForeColor = Color.Black
        Next
        CmdMnu(IND).ForeColor = Color.MediumBlue
        '

        If PAG <> IND Then
            ' The grid is redrawn only when the page changes, so re-entering the current page
            ' leaves its slots as they are.
            PAG = IND
            ''
            DSP_SUB()

        End If
        '
        FcsNam = "West"
        FcsInd = IND
        '
    End Sub
#End Region
#Region "メニューボタン：クリック"

    '''<summary>
    '''　メニューボタン：クリック
    ''' </summary>
    Private Sub CmdMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdMnu0.Click
        ''実行モジュールへ移る
        CmdPrg(0).Select()
    End Sub

#End Region
#Region "実行ボタン"


    ''' <summary>
    ''' Keys that leave the program grid always return focus to the button of the shown page PAG.
    ''' </summary>
    Private Sub CmdPrg_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles CmdPrg0.PreviewKeyDown, CmdPrg1.PreviewKeyDown, CmdPrg2.PreviewKeyDown, CmdPrg3.PreviewKeyDown, CmdPrg4.PreviewKeyDown, CmdPrg5.PreviewKeyDown, CmdPrg6.PreviewKeyDown, CmdPrg7.PreviewKeyDown, CmdPrg8.PreviewKeyDown, CmdPrg9.PreviewKeyDown, CmdPrg10.PreviewKeyDown, CmdPrg11.PreviewKeyDown

        '
        Dim IND As Integer = Val(Replace(sender.name, "CmdPrg", ""))
        Dim wkIND As Integer
        ''タブキーフォーカス遷移
        If e.KeyCode = Keys.Tab Then
            CmdMnu(PAG).Select()
            e.IsInputKey = True
        End If
        '上矢印 もしくはシフトリターン かつ フォーカスが左上のボタンで
        '  貼り付く仮想ボタンへ
        If (e.KeyCode = Keys.Up Or
                (e.KeyCode = Keys.Return And e.Shift = True)) And IND = 0 Then
            ' Up, or Shift+Return, on slot 0 leaves the grid upward to the page column.
            CmdMnu(PAG).Select()
            e.IsInputKey = True
        End If
        '下矢印 リターン
        '  有効なボタンの項目が11の場合はメニュー選択へ戻る
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            ' Searches for the next enabled slot after IND. If there is none, the loop ends with
            ' wkIND = 12 and focus goes back to the page column. For IND = 11 the loop never runs
            ' and wkIND is 12 at once. Keys.Enter and Keys.Return share one value, so Shift+Return
            ' on slot 0 also reaches this check.
            For wkIND = IND + 1 To 11
                If CmdPrg(wkIND).Enabled = True Then
                    Exit For
                End If
            Next
            If wkIND = 12 Then
                CmdMnu(PAG).Select()
                e.IsInputKey = True
            End If
        End If
    End Sub

#End Region
#Region "実行ボタン"

    '''<summary>
    '''　実行ボタン：フォーカス
    ''' </summary>
    Private Sub CmdPrg_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrg0.Enter, CmdPrg1.Enter, CmdPrg2.Enter, CmdPrg3.Enter, CmdPrg4.Enter, CmdPrg5.Enter, CmdPrg6.Enter, CmdPrg7.Enter, CmdPrg8.Enter, CmdPrg9.Enter, CmdPrg10.Enter, CmdPrg11.Enter
        '
        Dim IND As Integer = Val(Replace(sender.name, "CmdPrg", ""))
        '
        For CTR As Integer = 0 To 11
            ' Slots with a first label turn black when they have an executable name and gray when
            ' not. Empty slots keep what DSP_SUB set.
            If Trim(MENUTBL(PAG).FNCNA1(CTR)) <> "" Then
                If Trim(MENUTBL(PAG).EXENAM(CTR)) <> "" Then
                    CmdPrg(CTR).ForeColor = Color.Black
                Else
                    CmdPrg(CTR).ForeColor = Color.Gray
                End If
            End If
        Next
        ' The focused slot turns blue only if it can launch something; otherwise it stays gray.
        If Trim(MENUTBL(PAG).EXENAM(IND)) <> "" Then
            CmdPrg(IND).ForeColor = Color.MediumBlue
        Else
            CmdPrg(IND).ForeColor = Color.Gray
        End If

        '

        FcsNam = "Cent"
        FcsInd = IND
        '
    End Sub

    '''<summary>
    '''　実行ボタン：クリック
    ''' </summary>
    Private Sub CmdPrg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrg0.Click, CmdPrg1.Click, CmdPrg2.Click, CmdPrg3.Click, CmdPrg4.Click, CmdPrg5.Click, CmdPrg6.Click, CmdPrg7.Click, CmdPrg8.Click, CmdPrg9.Click, CmdPrg10.Click, CmdPrg11.Click
        ' The slot index comes from the button name, so CmdPrg10 gives 10.
        Dim IND As Integer = Val(Replace(sender.name, "CmdPrg", ""))

        '処理種別 9: 処理終了
        If MENUTBL(PAG).PGTYPE(IND) = 9 Then
            ' Type 9 closes the launcher. RUNEXENM is still empty at this point, so Form_Closing
            ' asks for confirmation.
            Me.Close()
            Exit Sub
        End If
        '実行
        If Trim(MENUTBL(PAG).PRGNAM(IND)) <> "" Then
            ''起動数値を補正
            ExeArgument.Kidosu = PAG * 100 + IND
            ''権限チェック
            mACCKBN = MENUTBL(PAG).KENGEN(IND)

            ' Kidosu was just set to PAG*100+IND: page 2, slot 7 gives 207, which Form_Shown later
            ' divides back to page 2. Rights 0 and 2 launch, 1 refuses, and other values do
            ' nothing.
            Select Case MENUTBL(PAG).KENGEN(IND)
                Case 0, 2
                    ''権限渡し
                    ExeArgument.AccKbn = mACCKBN
                    ExeArgument.PgName = Trim(MENUTBL(PAG).PRGNAM(IND))
                    ' Setting RUNEXENM before Close makes Form_Closing skip the confirmation and
                    ' pass this name to FormClosingFunc.
                    RUNEXENM = Trim(MENUTBL(PAG).EXENAM(IND)) & ".EXE"
                    '終了画面を表示
                    Me.Close()
                    Return
                Case 1
                    DlgTTL = "実行確認"
                    DlgMSG = "アクセス権限がありません。管理者に確認してください。"
                    DlgDEF = vbOKOnly + vbExclamation
                    MsgBox(DlgMSG, DlgDEF, DlgTTL)
                    Exit Sub
                Case Else
            End Select
        Else
            '警告メッセージ
            DlgTTL = "実行確認"
            ' With no program name, rights 1 still gets the access message. Any other value
            ' reports the entry as under development.
            Select Case MENUTBL(PAG).KENGEN(IND)
                Case 1
                    DlgMSG = "アクセス権限がありません。管理者に確認してください。"
                Case Else
                    DlgMSG = "現在開発中です!起動することができません。"
            End Select
            DlgDEF = vbOKOnly + vbExclamation
            MsgBox(DlgMSG, DlgDEF, DlgTTL)
        End If
    End Sub
#End Region
#Region "メニュー再生成"

    ''' <summary>
    ''' Hides and clears every page button first, so a page whose name became blank disappears. Then
    ''' it shows only pages with a non-blank name, using the trimmed name as text.
    ''' </summary>
    Private Sub PanelW_SET()

        ''一時クリア
        ''テキストクリア：念の為
        For CTR As Integer = 0 To MAXMNU
            CmdMnu(CTR).Visible = False
            CmdMnu(CTR).Text = ""
        Next
        '' メニュー設定
        Dim wkSTR As String

        For CTR As Integer = 0 To MAXMNU
            wkSTR = MENUTBL(CTR).PAGENAM
            If Trim(wkSTR) <> "" Then
                CmdMnu(CTR).Visible = True
                CmdMnu(CTR).Text = Trim(MENUTBL(CTR).PAGENAM)
            End If
        Next
    End Sub
#End Region
#Region "DSP_SUB"
    'Sub=DSP_SUB	ページ内項目設定処理
    '-----------------------------------------
    Private Sub DSP_SUB()
        ' Redraws the twelve program slots for page PAG. The enabled state depends on the KENGEN
        ' values that PASS_CHK wrote.
        Dim wkSTR As String
        '
        ''ＴａｂＳｔｏｐ設定
        For CTR As Integer = 0 To MAXMNU
            CmdMnu(CTR).TabStop = False
        Next
        ' Only the current page button stays a tab stop, so Tab enters the column once, at the
        ' shown page. The title below drops line breaks from the page name.
        CmdMnu(PAG).TabStop = True

        ''ページ設定
        LblTitle.Text = MENUTBL(PAG).PAGENAM.Replace(vbCrLf, "")
        For CTR As Integer = 0 To 11
            wkSTR = Trim(MENUTBL(PAG).FNCNA1(CTR))
            If wkSTR <> "" Then
                CmdPrg(CTR).Text = MENUTBL(PAG).FNCNA1(CTR) & vbCrLf &
                                        MENUTBL(PAG).FNCNA2(CTR)
                ' A named image is loaded from resources, otherwise the default MnuPrg image is
                ' used. GetObject gives Nothing for an unknown name, which leaves the slot without
                ' an image.
                If Trim(MENUTBL(PAG).FNCIMG(CTR)) <> "" Then
                    CmdPrg(CTR).Image =
                        CType(My.Resources.ResourceManager.GetObject(MENUTBL(PAG).FNCIMG(CTR)), System.Drawing.Image)
                Else
                    CmdPrg(CTR).Image =
                        CType(My.Resources.ResourceManager.GetObject("MnuPrg"), System.Drawing.Image)
                End If
                CmdPrg(CTR).ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
                CmdPrg(CTR).TextAlign = System.Drawing.ContentAlignment.MiddleLeft
                CmdPrg(CTR).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
                ' Rights 1 disables the slot, which also blocks its F-key. Any other value enables
                ' it, drawn gray when there is no executable name.
                If MENUTBL(PAG).KENGEN(CTR) = 1 Then
                    CmdPrg(CTR).Enabled = False
                Else
                    CmdPrg(CTR).Enabled = True
                    If Trim(MENUTBL(PAG).EXENAM(CTR)) <> "" Then
                        CmdPrg(CTR).ForeColor = Color.Black
                    Else
                        CmdPrg(CTR).ForeColor = Color.Gray
                    End If
                End If
            Else
                ' A slot without a first label is blanked, disabled and stripped of its image.
                CmdPrg(CTR).Text = ""
                CmdPrg(CTR).Enabled = False
                CmdPrg(CTR).Image = Nothing
            End If
        Next
    End Sub
#End Region
#Region "権限チェック"

    ''' <summary>
    ''' Loads the current user's rights into KENGEN for every page and slot, after resetting all of
    ''' them to 0. The fixed administrator name stops there with everything allowed. The result is 0
    ''' on every path.
    ''' </summary>
    Private Function PASS_CHK() As Integer
        Dim wkSQL As String
        Dim wkCTR As Integer
        Dim wkIND As Integer
        PASS_CHK = 0
        '
        mACCKBN = 0
        '初期値0:すべてＯＫにする
        For wkCTR = 0 To MAXMNU
            For wkIND = 0 To 11
                MENUTBL(wkCTR).KENGEN(wkIND) = 0
            Next
        Next
        ''管理者は必ず拒否されないようにする！
        If Trim(ExeArgument.UserName) = Trim("BSCKANRI") Then
            Return 0
        End If
        '権限マスタチェック
        Try
            Using zalbefenConnection As New SQLiteConnection(GetConnectionString())
                zalbefenConnection.Open()
                Using zalbefenCommand As SQLiteCommand = zalbefenConnection.CreateCommand()

                    ' The select list follows the table definition: column 0, then columns 1 to
                    ' DEFTBL(2, MACC). NULL reads as 0 for the listed numeric types and as an
                    ' empty string otherwise, so the comparisons below never meet DBNull.
                    wkSQL = "Select IFNULL(" & FILITM(MACC, 0) & ",'')AS " & FILITM(MACC, 0)
                    For wkCTR = 1 To DEFTBL(2, MACC)
                        Select Case UCase(DEFITM(MACC, wkCTR, 1))
                            Case "SMALLINT", "MONEY", "INT", "BIGINT", "INTEGER", "REAL"
                                wkSQL = wkSQL & vbCrLf & " ,IFNULL(" & FILITM(MACC, wkCTR) & ",0)AS " & FILITM(MACC, wkCTR)
                            Case Else
                                wkSQL = wkSQL & vbCrLf & " ,IFNULL(" & FILITM(MACC, wkCTR) & ",'')AS " & FILITM(MACC, wkCTR)
                        End Select
                    Next
                    wkSQL = wkSQL & vbCrLf & "  FROM " & FILTBL(MACC)
                    wkSQL = wkSQL & vbCrLf & " WHERE " & FILITM(MACC, 0) & " = @USERNAME"
                    ' The START row is left out here; USER_ACCOUNT reads it separately.
                    wkSQL = wkSQL & vbCrLf & "   AND " & FILITM(MACC, 1) & " <> 'START'"

                    zalbefenCommand.CommandText = wkSQL
                    ' The user name is bound as a parameter, while the table and column names come
                    ' from FILTBL and FILITM.
                    zalbefenCommand.Parameters.AddWithValue("@USERNAME", Trim(ExeArgument.UserName))
                    Using wkDataReader As SQLiteDataReader = zalbefenCommand.ExecuteReader()
                        If wkDataReader.HasRows = True Then
                            While wkDataReader.Read()
                                For wkCTR = 0 To MAXMNU
                                    For wkIND = 0 To 11
                                        ' Each row is compared against every slot of every page,
                                        ' so one key can set several slots. A later row with the
                                        ' same key overwrites an earlier one.
                                        If Trim(wkDataReader(FILITM(MACC, 1))) = Trim(MENUTBL(wkCTR).ACCKEY(wkIND)) Then
                                            MENUTBL(wkCTR).KENGEN(wkIND) = wkDataReader(FILITM(MACC, 4))
                                        End If
                                    Next
                                Next
                            End While
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On any database error every slot is set to 1, which DSP_SUB shows as disabled, and
            ' the exception text is displayed.
            For wkCTR = 0 To MAXMNU
                For wkIND = 0 To 11
                    MENUTBL(wkCTR).KENGEN(wkIND) = 1
                Next
            Next
            MsgBox("データベース例外" & vbCrLf & ex.ToString(), MsgBoxStyle.OkOnly, Me.Text)
            Exit Function
        End Try
    End Function
#End Region
#Region "コントロール検索"

    ''' <summary>
    ''' Depth-first search for a Button named stName, in which a container's children are searched
    ''' before the container itself is compared. The result is Nothing when no match exists.
    ''' </summary>
    Private Function FindControl(hParent As Control, stName As String) As Button

        ''コントロール検索 （再起呼び出し）
        For Each obj As Control In hParent.Controls
            If obj.HasChildren Then
                Dim ctlobj As Control = FindControl(obj, stName)
                If TypeOf ctlobj Is Button AndAlso Not ctlobj Is Nothing Then
                    Return CType(ctlobj, Button)
                End If
            End If
            If obj.Name = stName And TypeOf obj Is Button Then
                Return CType(obj, Button)
            End If
        Next
    End Function
#End Region
#Region "観覧者によるアクセス"

    ''' <summary>
    ''' Double-clicking the picture opens a fixed web address through the shell's default handler.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick
        '' 観覧者からのアクセスでは URL へ飛ばす
        Process.Start("http://www.vendor.example/")

    End Sub


    ''' <summary>
    ''' Only a USER_ACCOUNT result of 0 opens the account dialog; any other value shows the
    ''' administrator-only message.
    ''' </summary>
    Private Sub HeaderControl1_AccountBtnClick(sender As Object, e As EventArgs) Handles HeaderControl1.AccountBtnClick
        If USER_ACCOUNT() = 0 Then
            Dim bscaccfm As Form = New BRATATRO.BSCACCF()
            bscaccfm.ShowDialog()
            bscaccfm.Dispose()
            ' BSCACCF loads the viewed users' rights into the shared menu table: the user's own come back.
            Call PASS_CHK()
            ' Redraws the current page so that the enabled slots follow the reloaded rights.
            Call DSP_SUB()
            Return
        Else
            DlgTTL = "福太郎NEO"
            DlgMSG = "管理者の権限が付与されているユーザーのみが"
            DlgMSG = DlgMSG & vbCrLf & "その操作を行うことができます。"
            DlgMSG = DlgMSG & vbCrLf & "システム管理者にご確認下さい。"
            MsgBox(DlgMSG, MsgBoxStyle.Information, DlgTTL)
            Return
        End If
    End Sub


    '' ユーザー名をキーに登録内容取得
    Private Function USER_ACCOUNT() As Integer
        Dim SQLwrk As String
        Dim AccKbn As Integer

        ' The fixed administrator name gets 0 without a query. Otherwise column 3 of the user's
        ' START row is read: with several rows the last one read wins, with none AccKbn stays 0,
        ' and a database error gives 1.
        If Trim(ExeArgument.UserName) <> Trim("BSCKANRI") Then
            Try
                Using dbConnection As New SQLiteConnection(GetConnectionString())
                    dbConnection.Open()
                    Using dbCommand As SQLiteCommand = dbConnection.CreateCommand()
                        SQLwrk = "Select IFNULL(" & FILITM(MACC, 0) + ",'') AS " & FILITM(MACC, 0)
                        SQLwrk = SQLwrk + vbCrLf + " ,IFNULL(" & FILITM(MACC, 3) + ",0) AS " & FILITM(MACC, 3)
                        SQLwrk = SQLwrk + vbCrLf + "  FROM " & FILTBL(MACC)
                        SQLwrk = SQLwrk + vbCrLf + " WHERE " & FILITM(MACC, 0) + " = @USERNAME"
                        SQLwrk = SQLwrk + vbCrLf + "   AND " & FILITM(MACC, 1) + " = 'START'"
                        dbCommand.CommandText = SQLwrk
                        dbCommand.Parameters.AddWithValue("@USERNAME", Trim(ExeArgument.UserName))
                        Using dbDatareader As SQLiteDataReader = dbCommand.ExecuteReader()
                            If dbDatareader.HasRows = True Then
                                While dbDatareader.Read()
                                    AccKbn = dbDatareader(FILITM(MACC, 3))
                                End While
                            End If
                        End Using

                    End Using
                End Using
            Catch ex As Exception
                AccKbn = 1
            End Try
        Else
            AccKbn = 0
        End If

        USER_ACCOUNT = AccKbn

    End Function



#End Region

End Class
