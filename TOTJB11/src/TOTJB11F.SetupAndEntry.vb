' Drives a data-entry screen whose rows each hold an advance-payment item, a unit price and a
' quantity, plus one subtotal-discount field. Form_Load reads the command line and start-up
' settings, derives the key values, builds the tab page, then has IntSetSub size the rule and work
' arrays and CLR_SUB clear the screen before DAT_GET loads data. The visible row controls are a
' window over the larger work arrays: display row FcsInd maps to work index FcsInd + VSBar1.Value.
' Key handlers set CSR_CTL through CSR_NEXT or CSR_BACK, DatSetFnc validates the focused field and
' copies it into the work arrays through TxtSetSub, and SET_CSR moves focus. FcsNam and FcsInd,
' the focused field group and row, are the state these routines share.
Partial Public Class TOTJB11F
    Inherits System.Windows.Forms.Form

#Region "定数定義"
#End Region

#Region "コントロール"
#End Region

#Region "変数定義"

    '   17/03/30 AddStart

    '   17/03/30 AddEnd

#End Region

#Region "Formイベント処理"

    '==========================================================================
    'プロシージャ　　 Form_Load
    '           特別なFormイベント処理
    '　機能　：　フォーム初期表示時処理
    '==========================================================================
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'オプションコマンド解析
        PELROTEC.ZALBEFENStart.ArgsGenerate(Environment.CommandLine)
        'Form及び子コントロールのイベント設定（全て）
        SetEvent(Me)

        ' Ret receives the status from PG_StartUp; any nonzero value closes the form and ends the
        ' process before the arrays or controls are set up.
        Dim Ret As Integer
        '初期処理
        Ret = PELROTEC.ZALBEFENStart.PG_StartUp(0)
        '初期処理が失敗した場合、終了
        If Ret <> 0 Then
            ' End_Sub only closes the form, so End is needed as well to stop the process and keep
            ' the rest of Form_Load from running.
            Call End_Sub()
            End

        End If

        Dim RUN_EXE As String

        ' RUN_EXE is the trimmed caller name taken from the parsed command line. It decides
        ' RUNEXENM, which FormClosingFunc receives when the form closes.
        RUN_EXE = PELROTEC.ZALBEFENStart.ExeArgument.ExeName.Trim
        ' An empty caller name is accepted only in DebugMode. Otherwise the user sees an error and
        ' the program ends.
        If PELROTEC.ZALBEFENStart.ExeArgument.ExeName.Trim.Equals("") Then
            If PELROTEC.ZALBEFENStart.appSettings.DebugMode = False Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                Call End_Sub()
                End
            Else

                ' The debug default includes the ".EXE" extension. The branch for a real caller
                ' below stores the bare name.
                RUNEXENM = "TOTJB01.EXE"
            End If


        Else
            ' Any caller whose name starts with "TOTJB" maps to the same value. For example, a
            ' caller named "TOTJB05" still gives RUNEXENM = "TOTJB01".
            If RUN_EXE.StartsWith("TOTJB") Then
                RUNEXENM = "TOTJB01"        '相手先(RUN)
            Else
                ' A caller name without the "TOTJB" prefix ends the program unless DebugMode is
                ' on. In DebugMode only PgName is overwritten and RUNEXENM keeps whatever value it
                ' already had.
                If PELROTEC.ZALBEFENStart.appSettings.DebugMode = False Then
                    MsgBox("このプログラムは正しく起動されていません。")
                    Call End_Sub()
                    End
                Else
                    PELROTEC.ZALBEFENStart.ExeArgument.PgName = "TOTJB11"
                End If
            End If
        End If

        '   17/03/30 AddStart
        ' 　　パラメータ設定（それぞれ、年度、学校ＣＤ、その他１、その他３）
        If PELROTEC.ZALBEFENStart.appSettings.DebugMode And PELROTEC.ZALBEFENStart.ExeArgument.SendCode1 = "" Then
            ' These fixed keys are used only when DebugMode is on and no SendCode1 was passed.
            ' They let the screen open without a calling program.
            JikenKey0 = "2023"                      '年度
            JikenKey1 = "00055"                     '事業所コード（管理用）
            JikenKey2 = "1"                         '回数
            JikenKey3 = "04"                         '履行月
            NENJI_KEY = 0                           '年次コード
        Else
            ' SendCode1 is read as fixed-width fields: characters 1–4, 5–9, 10 and 11–12. For
            ' example, "202300055104" gives "2023", "00055", "1" and "04". A shorter string yields
            ' shorter or empty keys, because Mid returns what is there.
            JikenKey0 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 1, 4)   'KEY0 年度
            JikenKey1 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 5, 5)   'KEY1 学校CD
            JikenKey2 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 10, 1)   'KEY2 その他１
            JikenKey3 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 11, 2)  'KEY3 その他３
            If PELROTEC.ZALBEFENStart.ExeArgument.SendCode2 <> "" Then
                ' SendCode2 must be an integer string when present; Integer.Parse throws on
                ' anything else. An empty SendCode2 gives 0.
                NENJI_KEY = Integer.Parse(PELROTEC.ZALBEFENStart.ExeArgument.SendCode2)
            Else
                NENJI_KEY = 0
            End If

        End If

        ' NENJI_KEY only controls whether the year display is shown. A value of 0 hides NendoBak
        ' and NendoLbl; any other value shows both.
        If NENJI_KEY = 0 Then
            NendoBak.Visible = False
            NendoLbl.Visible = False
        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True

        End If

        '   17/03/30 AddEnd
        PELROTEC.ZalbefenToti.JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 9)


        ' IntSetSub must run before CLR_SUB and DAT_GET, because it allocates the Set and Wrk
        ' arrays that those routines index.
        Call IntSetSub()


        ' RyoukinControl1 is loaded here before CLR_SUB(0), which copies its IraiName and
        ' TiikiName into LblDsp. ReadCode joins the last two keys, so "1" and "04" become "104".
        RyoukinControl1.PageNo = MAXFKY     '（最終の基本へファンクション以外Disabled）
        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.ReadCode = JikenKey2 & JikenKey3
        RyoukinControl1.Dat_Get(0)
        Call CLR_SUB(0)
        Call DAT_GET(JikenKey2, JikenKey3)                      'データ表示処理

        '初期フォーカス
        Me.ActiveControl = TxtDtB(0)
    End Sub

    '==========================================================================
    'プロシージャ　　 Form_FormClosing
    '           特別なFormイベント処理
    '　機能　：　フォームのCloseing時処理
    '==========================================================================
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosingFunc receives the RUNEXENM value chosen in Form_Load. In the debug path with
        ' a non-TOTJB caller, that is whatever value RUNEXENM already held.
        PELROTEC.ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)

        '以下、任意のコードを追加

        SetDat = Nothing
        ' Together with the line above and the lines below, this drops the rule and work arrays
        ' that IntSetSub allocated.
        WrkDat = Nothing

        SetDtA = Nothing
        WrkDtA = Nothing

        SetDtB = Nothing
        WrkDtB = Nothing

        SetDtC = Nothing
        WrkDtC = Nothing

        Exit Sub

    End Sub

    '==========================================================================
    'プロシージャ　　 End_Sub
    '           ユーザー定義関数
    '　機能　：　メニュー選択時の終了時処理
    '==========================================================================
    Private Sub End_Sub()
        ' Close raises FormClosing, so the array release in Form_FormClosing also runs on this
        ' path.
        Call Close()                         'End時処理
    End Sub

    '==========================================================================
    'プロシージャ　　 IntSetSub
    '           ユーザー定義関数
    '　機能　：　配列初期処理　＆　画面初期化処理
    '==========================================================================
    Private Sub IntSetSub()

        ' MsgStr is reused below as the two-digit row suffix for the hashtable keys.
        Dim CLRCntA As Integer = 0                          'カウンター
        Dim MsgStr As String = ""                           'Message用

        SetDat = Nothing
        WrkDat = Nothing

        SetDtA = Nothing
        WrkDtA = Nothing

        SetDtB = Nothing
        WrkDtB = Nothing

        SetDtC = Nothing
        WrkDtC = Nothing

        ' There is one Set entry per visible row (MAXTBL + 1) and one Wrk entry per data row
        ' (MAXGYO + 1). The visible rows therefore show a slice of the work data selected by
        ' VSBar1.Value. DtC has a single entry and is never scrolled.
        ReDim SetDat(MAXTBL)
        ReDim WrkDat(MAXGYO)

        ReDim SetDtA(MAXTBL)
        ReDim WrkDtA(MAXGYO)

        ReDim SetDtB(MAXTBL)
        ReDim WrkDtB(MAXGYO)

        ReDim SetDtC(0)
        ReDim WrkDtC(0)

        ' Form_KeyPress passes Set01 to ChkKpsSub as PicType and Set06 as the length limit.
        ' TxtSetSub hands Set08 to TxtDspSub and TxtBufSub as the format. DatSetFnc passes the
        ' whole array to ChkDatFnc.
        For CLRCntA = 0 To MAXTBL
            With SetDat(CLRCntA)
                .Set01 = 0                      '項目属性チェックフラグ
                .Set02 = 30                     '項目属性
                .Set03 = 0                      '項目最小値（Integerの場合）
                .Set04 = 0                      '項目最大値（Integerの場合）
                .Set05 = 0                      '入力チェック
                .Set06 = 1                      '親項目数
                .Set07 = 8                      '子項目数
                .Set08 = "X30 2 "           '属性設定（decimal xx , x ）　子項目｛設定桁数,小数点以下桁数　｝複数設定可

            End With

            ' Unit price accepts -999999999 to 999999999. Quantity below uses the same format but
            ' is limited to -999 to 999.
            With SetDtA(CLRCntA)
                .Set01 = 1                      '項目属性チェックフラグ
                .Set02 = 11                     '項目属性
                .Set03 = -999999999             '項目最小値（Integerの場合）
                .Set04 = 999999999              '項目最大値（Integerの場合）
                .Set05 = 0                      '入力チェック
                .Set06 = 1                      '親項目数
                .Set07 = 6                      '子項目数
                .Set08 = "911 , "          '属性設定（decimal xx , x ）　子項目｛設定桁数,小数点以下桁数　｝複数設定可

            End With

            With SetDtB(CLRCntA)
                .Set01 = 1                      '項目属性チェックフラグ
                .Set02 = 11                     '項目属性
                .Set03 = -999                  '項目最小値（Integerの場合）
                .Set04 = 999                   '項目最大値（Integerの場合）
                .Set05 = 0                      '入力チェック
                .Set06 = 1                      '親項目数
                .Set07 = 6                      '子項目数
                .Set08 = "911 , "          '属性設定（decimal xx , x ）　子項目｛設定桁数,小数点以下桁数　｝複数設定可

            End With
        Next


        ' The single discount field follows the unit-price rules.
        For CLRCntA = 0 To 0
            With SetDtC(CLRCntA)
                .Set01 = 1                      '項目属性チェックフラグ
                .Set02 = 11                     '項目属性
                .Set03 = -999999999             '項目最小値（Integerの場合）
                .Set04 = 999999999              '項目最大値（Integerの場合）
                .Set05 = 0                      '入力チェック
                .Set06 = 1                      '親項目数
                .Set07 = 6                      '子項目数
                .Set08 = "911 , "          '属性設定（decimal xx , x ）　子項目｛設定桁数,小数点以下桁数　｝複数設定可

            End With
        Next

        '17/03/30 AddStart
        ctlInpMsg = New System.Collections.Hashtable
        '小計欄の表示
        ctlInpMsg.Add("TxtDtC00", "小計値引を入力して下さい。")


        ' Keys are the control name plus a two-digit row number. For example, i = 3 adds
        ' "TxtDat03", "TxtDtA03" and "TxtDtB03". Hashtable.Add throws on a duplicate key, which is
        ' why the table is recreated just above on every call.
        For i As Integer = 0 To MAXTBL
            MsgStr = i.ToString("D2")
            ctlInpMsg.Add(String.Format("TxtDat{0}", MsgStr), "立替金項目を入力して下さい。")      '該当データ
            ctlInpMsg.Add(String.Format("TxtDtA{0}", MsgStr), "単価を入力して下さい。")
            ctlInpMsg.Add(String.Format("TxtDtB{0}", MsgStr), "数量を入力して下さい。")

        Next
        '17/03/30 AddEnd

        'ワークの初期値設定
        With VSBar1
            ' Value is added to a display row index to reach the work arrays, so the top visible
            ' row shows work row VSBar1.Value. Because LargeChange is 15, the user can scroll only
            ' as far as MAXGYO − 14.
            .Maximum = MAXGYO                   '最大値
            .Minimum = 0                        '最小値
            .LargeChange = 15                   'スクロールスピード設定
            .SmallChange = 1                    'スクロールスピード設定
        End With

        ' Form_KeyDown maps F1 to CmdFky(0), F3 to CmdFky(2) and F10 to CmdFky(9). When AccKbn is
        ' nonzero, the update buttons get blank captions. The leading vbCrLf pushes each caption
        ' onto a second line of the button.
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 0 Then
            CmdFky(0).Text = vbCrLf & "更新･基本"
            CmdFky(1).Text = vbCrLf & ""
            CmdFky(2).Text = vbCrLf & "更　新"
            CmdFky(9).Text = vbCrLf & "値引調整"
        Else
            CmdFky(0).Text = vbCrLf & ""
            CmdFky(1).Text = vbCrLf & ""
            CmdFky(2).Text = vbCrLf & ""
            CmdFky(9).Text = vbCrLf & ""
        End If


        CmdFky(3).Text = vbCrLf & "照　会"
        CmdFky(4).Text = vbCrLf & ""
        CmdFky(5).Text = vbCrLf & ""
        CmdFky(6).Text = vbCrLf & "前画面"
        CmdFky(7).Text = vbCrLf & ""
        CmdFky(8).Text = vbCrLf & "取　消"
        CmdFky(10).Text = vbCrLf & ""
        ' CmdFky(MAXFKY) is also the button that the Escape key clicks in Form_KeyDown.
        CmdFky(MAXFKY).Text = vbCrLf & "基本へ"

        'ツールチップ設定
        ToolTip1.IsBalloon = False                                              '四角ツールチップ形式

        ToolTip1.SetToolTip(CmdFky(0), "更新して基本事項画面に戻ります")           'ツールチップヘルプ
        ToolTip1.SetToolTip(CmdFky(2), "更新します")                               'ツールチップヘルプ
        ToolTip1.SetToolTip(CmdFky(6), "更新して書類作成画面に戻ります")             'ツールチップヘルプ
        ToolTip1.SetToolTip(CmdFky(8), "編集した内容を取り消します")             'ツールチップヘルプ
        ToolTip1.SetToolTip(CmdFky(MAXFKY), "更新せず基本事項画面に戻ります")             'ツールチップヘルプ

        'FocusのTabStop設定及びTabIndex設定
        Dim SetFocus As Integer = 0

        ' TabIndex is numbered consecutively, row by row: row 0 gets Dat = 0, DtA = 1, DtB = 2,
        ' and row 1 continues with 3, 4, 5. After the rows come DtC, TxtPre, the function buttons,
        ' TxtNxt and TxtKak. TabStop is set False so that Tab and Enter move focus only through
        ' Form_KeyDown and SET_CSR.
        For CLRCntA = 0 To MAXTBL
            TxtDat(CLRCntA).TabIndex = SetFocus
            SetFocus = SetFocus + 1                                             'Focus順序設定
            TxtDat(CLRCntA).TabStop = False                                     'TABSTOP

            TxtDtA(CLRCntA).TabIndex = SetFocus
            SetFocus = SetFocus + 1                                             'Focus順序設定
            TxtDtA(CLRCntA).TabStop = False                                     'TABSTOP

            TxtDtB(CLRCntA).TabIndex = SetFocus
            SetFocus = SetFocus + 1                                             'Focus順序設定
            TxtDtB(CLRCntA).TabStop = False                                     'TABSTOP

        Next

        For CLRCntA = 0 To 0
            TxtDtC(CLRCntA).TabIndex = SetFocus
            SetFocus = SetFocus + 1                                             'Focus順序設定
            TxtDtC(CLRCntA).TabStop = False                                     'TABSTOP
        Next

        '前年度
        TxtPre.TabIndex = SetFocus
        SetFocus = SetFocus + 1                                                 'Focus順序設定
        TxtPre.TabStop = False                                                  'TABSTOP

        For CLRCntA = 0 To MAXFKY
            CmdFky(CLRCntA).TabIndex = SetFocus
            SetFocus = SetFocus + 1                                             'Focus順序設定
            CmdFky(CLRCntA).TabStop = False                                     'TABSTOP
            '--ファンクションキーの文字列長対応------------------
            CmdFky(CLRCntA).Font = New Drawing.Font(CmdFky(CLRCntA).Font.FontFamily, 10)
        Next

        '次年度
        TxtNxt.TabIndex = SetFocus
        SetFocus = SetFocus + 1                                                 'Focus順序設定
        TxtNxt.TabStop = False                                                  'TABSTOP

        '確定
        TxtKak.TabIndex = SetFocus
        ' TxtKak is the only control in this sequence whose TabStop is left unchanged.
        SetFocus = SetFocus + 1                                                 'Focus順序設定

        Exit Sub
    End Sub

    '==========================================================================
    'プロシージャ　　 CLR_SUB
    '           ユーザー定義関数
    '　機能　：　画面クリア用
    '　引数　：　SW 0:初期表示、それ以外
    '==========================================================================
    Private Sub CLR_SUB(ByVal SW As Integer)

        ' When SW is 2, quantity work entries 0–1 and quantity boxes on display rows 0–1 keep
        ' their values and enabled state. For example, Cnt = 1 is skipped and Cnt = 2 is cleared.
        ' Every other SW value clears all rows.
        Dim Cnt As Integer = 0                          'カウンター

        '表示用配列初期化
        For Cnt = 0 To MAXGYO
            WrkDat(Cnt) = ""
            WrkDtA(Cnt) = 0                             '0埋め
            If SW <> 2 Or (SW = 2 And Cnt > 1) Then    'ヘッダー部と小計行以外クリア
                WrkDtB(Cnt) = 0                         '0埋め
            End If
        Next

        For Cnt = 0 To MAXTBL
            TxtDat(Cnt).Text = ""                       '初期化
            TxtDat(Cnt).Enabled = False                 '初期化

            TxtDtA(Cnt).Text = ""                       '初期化
            TxtDtA(Cnt).Enabled = False                 '初期化

            If SW <> 2 Or (SW = 2 And Cnt > 1) Then    'ヘッダー部と小計行以外クリア
                TxtDtB(Cnt).Text = ""                   '初期化
                TxtDtB(Cnt).Enabled = False             '初期化
            End If

        Next

        For Cnt = 0 To 0
            WrkDtC(Cnt) = 0                             '0埋め

            TxtDtC(Cnt).Text = ""                       '初期化
            TxtDtC(Cnt).Enabled = False                 '初期化
        Next

        ' Both message labels are emptied, including the validation message that DatSetFnc writes.
        LblMsg(0).Text = ""                             '初期化
        '   17/03/30 UpdStart
        LblMsg(1).Text = ""
        ' AddEnd
        VSBar1.Value = 0

        ' Only SW values of 0 or less rebuild the header labels, disable TxtPre, TxtNxt and
        ' TxtKak, and reset SyrKbn. The scrollbar returns to the top for every SW.
        If SW <= 0 Then

            For Cnt = 0 To 2
                LblDsp(Cnt).Text = ""
            Next

            ' The first header shows both keys joined with a hyphen, for example "2023-00055".
            LblDsp(0).Text = JikenKey0 & "-" & JikenKey1

            '2017.02.27
            LblDsp(1).Text = RyoukinControl1.IraiName

            '2017.02.27
            LblDsp(2).Text = RyoukinControl1.TiikiName

            TxtPre.Enabled = False                      '前年度
            TxtNxt.Enabled = False                      '次年度
            TxtKak.Enabled = False                      '確定

            SyrKbn = 0                                  '処理区分初期化
        End If

    End Sub

#End Region

#Region "キー制御"
    '==========================================================================
    'プロシージャ　　 Form_KeyPress
    '           特別なFormイベント処理
    '　機能　：　フォームのキープレス時処理
    '==========================================================================

    Private Sub Form_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Dim MsgStr As String
        Dim PicType As Integer
        Dim MojiLen As Integer
        On Error Resume Next
        ' An empty FcsNam means no entry field has been recorded as focused, so the key is passed
        ' through without any checks.
        If FcsNam = "" Then Exit Sub

        'DropDownList以外(オートコンプリートはデリート・バックスペースキーを無効にする)
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Enter and Tab are swallowed here because Form_KeyDown has already used them to move
            ' focus.
            If e.KeyChar = vbCr Then
                e.Handled = True                        'リターンキー無効
            ElseIf e.KeyChar = vbTab Then
                e.Handled = True                        'タブキー無効
            ElseIf e.KeyChar = vbBack Then
                Exit Sub                                'バックスペース時はチェックしない
            Else
                ' This first check is a byte count against the box's MaxLength, with selected text
                ' counted as about to be replaced. For example, MaxLength 6 with "12345" and no
                ' selection gives 5 < 6, so the key is allowed. With "123456", 6 >= 6, so the key
                ' beeps and is rejected.
                MojiLen = CType(Me.ActiveControl, TextBox).MaxLength    '175、176PG

                If System.Text.Encoding.Default.GetByteCount(CType(Me.ActiveControl, TextBox).Text) - CType(Me.ActiveControl, TextBox).SelectionLength >= MojiLen Then
                    Beep()
                    e.Handled = True
                    Exit Sub
                End If

                MsgStr = CStr(e.KeyChar)

                ' FcsNam is compared in upper case here, but SET_CSR and DatSetFnc match the
                ' mixed-case forms. MojiLen is then replaced by the row rule's Set06 before the
                ' per-character check. The KAK field rejects all typing.
                Select Case UCase(FcsNam)
                    Case "DAT"
                        PicType = SetDat(FcsInd).Set01
                        MojiLen = SetDat(FcsInd).Set06

                    Case "DTA"
                        PicType = SetDtA(FcsInd).Set01
                        MojiLen = SetDtA(FcsInd).Set06

                    Case "DTB"
                        PicType = SetDtB(FcsInd).Set01
                        MojiLen = SetDtB(FcsInd).Set06

                    Case "DTC"
                        PicType = SetDtC(FcsInd).Set01
                        MojiLen = SetDtC(FcsInd).Set06

                    Case "KAK"
                        e.Handled = True
                        Exit Sub
                End Select

                ' ChkKpsSub makes the final accept-or-reject decision for the key using PicType,
                ' the length and the character. It reports its decision through e.
                PELROTEC.ZALBEFENStart.TxtObj.ChkKpsSub(Me.ActiveControl, PicType, MojiLen, MsgStr, e)
            End If
        Else
            ' When the active control is not a TextBox, every character is marked handled, so
            ' nothing is typed into it through this path.
            e.Handled = True
        End If
    End Sub


    '===================================================================================================
    'プロシージャ　　 Form_KeyDown
    '　機能　：　フォームのキーダウン時処理(メイン)    TAB=9 Enter=13 '↑ｷｰ=38 '↓ｷｰ=40
    '===================================================================================================

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Any key press clears the previous validation message.
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""

        'DropDownList以外(オートコンプリートはデリート・バックスペースキーを無効にする)
        If TypeOf Me.ActiveControl Is ComboBox Then
            ' For a ComboBox only Tab and Enter navigate, leaving the arrow keys to the ComboBox
            ' itself.
            If (e.KeyCode = 9 And e.Shift = True) Or (e.KeyCode = 13 And e.Shift = True) Then       '↑ｷｰ 
                Call CSR_BACK()
            End If
            If (e.KeyCode = 9 And e.Shift = False) Or (e.KeyCode = 13 And e.Shift = False) Then     '↓ｷｰ 
                Call CSR_NEXT()
            End If
        Else
            ' Up arrow, Shift+Tab and Shift+Enter move back. Down arrow, Tab and Enter move
            ' forward; moving forward first validates the field through CSR_NEXT.
            If (e.KeyCode = 38) Or (e.KeyCode = 9 And e.Shift = True) Or (e.KeyCode = 13 And e.Shift = True) Then                                 '↑ｷｰ 
                Call CSR_BACK()
            End If
            If (e.KeyCode = 40) Or ((e.KeyCode = 9) And e.Shift = False) Or ((e.KeyCode = 13) And e.Shift = False) Then   '↓ｷｰ 
                Call CSR_NEXT()
            End If
        End If

        ' Key codes 112–123 are F1–F12 and map to CmdFky(0)–CmdFky(11); for example, F3 (114)
        ' clicks CmdFky(2). A disabled button is skipped, and the key then falls through to the
        ' Escape check.
        If e.KeyCode >= 112 And e.KeyCode <= 123 Then   'Function key F1～F12
            If CmdFky(CInt(e.KeyCode) - 112).Enabled Then
                CmdFky(CInt(e.KeyCode) - 112).PerformClick()        'EXECUTE!!
                Exit Sub
            End If
        End If

        If e.KeyCode = Keys.Escape Then
            CmdFky(MAXFKY).PerformClick()       'ＥＳＣ＝戻る
            Exit Sub
        End If
    End Sub

#End Region

#Region "カーソル制御"

    '==========================================================================
    'プロシージャ　　 CSR_BACK
    '           ユーザー定義関数
    '　機能　：　カーソル制御（戻る時）
    '==========================================================================
    Private Sub CSR_BACK()

        ' Moving back does not validate, so text edited in the current field is not copied into
        ' the work arrays.
        CSR_CTL = 1
        SET_CSR()
    End Sub

    '==========================================================================
    'プロシージャ　　 CSR_NEXT
    '           ユーザー定義関数
    '　機能　：　カーソル制御（進む時）
    '==========================================================================
    Private Sub CSR_NEXT()

        ' Focus moves forward only when DatSetFnc returns 0. On an error, focus stays put and
        ' LblMsg(1) shows the reason.
        CSR_CTL = 2
        If DatSetFnc() = 0 Then
            Call SET_CSR()
        End If
    End Sub

    '==========================================================================
    'プロシージャ　　 SET_CSR
    '           ユーザー定義関数
    '　機能　：　カーソル置き場所制御
    '==========================================================================
    Private Sub SET_CSR()

        Dim TxtIdx As Integer = 0          '行位置

        ' The field being left has its TabStop set False before focus moves elsewhere.
        Me.ActiveControl.TabStop = False   '前のコントロールのTABSTOP

        ' CSR_CTL 1 means back and 2 means forward; 3 and 4 are passed to GYO_FB; any other value
        ' refocuses the current field.
        Select Case FcsNam
            Case "Dat"
                Select Case CSR_CTL
                    Case 1  '戻る
                        ' Going back from the first row's item hands over to GYO_FB(3). From any
                        ' later row, focus moves to the previous row's quantity.
                        TxtIdx = FcsInd         'FCS配列Indexのコピー
                        If TxtIdx = 0 Then
                            Call GYO_FB(3)      '行決定取消し
                        Else
                            PELROTEC.BSCSHR.Focus_Set(TxtDtB(TxtIdx - 1))
                        End If
                    Case 2  '進む
                        PELROTEC.BSCSHR.Focus_Set(TxtDtA(FcsInd))
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtDat(FcsInd))

                End Select

            Case "DtA"
                Select Case CSR_CTL
                    Case 1  '戻る
                        ' Going back from a unit price returns to the item on the same row. Only
                        ' row 0 goes to GYO_FB(3).
                        TxtIdx = FcsInd         'FCS配列Indexのコピー
                        If TxtIdx = 0 Then
                            Call GYO_FB(3)      '行決定取消し
                        Else
                            PELROTEC.BSCSHR.Focus_Set(TxtDat(FcsInd))
                        End If
                    Case 2  '進む
                        PELROTEC.BSCSHR.Focus_Set(TxtDtB(FcsInd))
                    Case 3, 4   '戻る、進む
                        Call GYO_FB(CSR_CTL)
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtDtA(FcsInd))
                End Select

            ' Going back from a quantity moves up the quantity column rather than to the same
            ' row's unit price.
            Case "DtB"
                Select Case CSR_CTL
                    Case 1  '戻る
                        TxtIdx = FcsInd         'FCS配列Indexのコピー
                        If TxtIdx = 0 Then
                            Call GYO_FB(3)      '行決定取消し
                        Else
                            PELROTEC.BSCSHR.Focus_Set(TxtDtB(TxtIdx - 1))
                        End If

                    Case 2
                        TxtIdx = FcsInd         'FCS配列Indexのコピー

                        ' Going forward from the last visible row's quantity always goes to
                        ' GYO_FB(4), without checking the next work row.
                        If TxtIdx = MAXTBL Then     '（最終行の場合は次項へ）
                            Call GYO_FB(4)          '行決定
                            Exit Select
                        End If

                        ' The next work row is looked up with the scroll offset applied. For
                        ' example, VSBar1.Value 10 and row 2 check WrkDat(13). An empty item there
                        ' sends focus to the discount field; otherwise focus moves down to the
                        ' next quantity.
                        If Trim(WrkDat(TxtIdx + VSBar1.Value + 1)) = "" Then    '次行が未入力の場合は摘要へ
                            PELROTEC.BSCSHR.Focus_Set(TxtDtC(0))
                            Exit Select
                        End If

                        PELROTEC.BSCSHR.Focus_Set(TxtDtB(TxtIdx + 1))

                    Case 3
                        Call GYO_FB(3)      '行決定取消し

                    Case 4
                        Call GYO_FB(4)      '行決定

                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtDtB(FcsInd))

                End Select

            Case "DtC"
                Select Case CSR_CTL
                    Case 1
                        TxtIdx = FcsInd         'FCS配列Indexのコピー

                        ' Going back from the discount field scans visible rows from MAXTBL down
                        ' to 1 for the last row whose work item is non-empty. Focus goes to that
                        ' row's quantity, or to row 0's quantity if none is found.
                        If TxtIdx = 0 Then          '最終行待機に戻る
                            For i As Integer = MAXTBL To 1 Step -1
                                If Trim(WrkDat(i + VSBar1.Value)) <> "" Then
                                    PELROTEC.BSCSHR.Focus_Set(TxtDtB(i))
                                    Exit Sub
                                End If
                            Next
                            PELROTEC.BSCSHR.Focus_Set(TxtDtB(0))
                            Exit Select

                        End If

                        PELROTEC.BSCSHR.Focus_Set(TxtDtC(TxtIdx - 1))
                    Case 2

                        TxtIdx = FcsInd         'FCS配列Indexのコピー

                        ' Going forward from the single discount field moves to TxtKak.
                        If TxtIdx = 0 Then       '（最終項目の時は次画面待機）
                            PELROTEC.BSCSHR.Focus_Set(TxtKak)
                            Exit Select
                        End If

                        PELROTEC.BSCSHR.Focus_Set(TxtDtC(TxtIdx + 1))
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(TxtDtC(FcsInd))
                End Select
            ' From TxtKak or a button, going back returns to the discount field; any other
            ' direction moves to CmdFky(0).
            Case "Kak", "Cmd"
                Select Case CSR_CTL
                    Case 1
                        PELROTEC.BSCSHR.Focus_Set(TxtDtC(0))
                    Case Else
                        PELROTEC.BSCSHR.Focus_Set(CmdFky(0))
                End Select
            Case Else
        End Select

        ' The reset makes a later SET_CSR call without a direction fall into each Case Else and
        ' simply refocus the current field.
        CSR_CTL = 0                                 'リセット

    End Sub
#End Region

#Region "データセット"

    '===================================================================================================
    'プロシージャ　　 DatSetFnc
    '　機能　：　①属性チェック
    ' 　　　　　②表示変換
    ' 　　　　　③表示用→ワーク
    '===================================================================================================
    Private Function DatSetFnc() As Integer

        Dim MsgStr As String = ""       'メッセージ
        Dim TxtFcsInd As Integer = 0    '行
        Dim TxtFcsNam As String = ""    '行
        Dim ErrChk As Integer = 0       'エラーチェック

        ' The function returns 0 unless the move is forward and ChkDatFnc reports a problem. A
        ' check failure during any other move is therefore ignored.
        DatSetFnc = 0

        LblMsg(1).Text = ""
        '----------- 2017.3.30 -------------

        TxtFcsInd = FcsInd                              '行
        ' FcsNam and FcsInd are saved here and restored at the end, so SET_CSR acts on the field
        ' that was validated even if a call in between changes them.
        TxtFcsNam = FcsNam

        Select Case FcsNam
            Case "Dat"
                ' ChkDatFnc receives the text box, the whole rule array for its column and the row
                ' index. A result of 0 means OK, 1 means bad input and 2 means the value is over
                ' its limit.
                ErrChk = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)         '属性チェック*************'
            Case "DtA"
                ErrChk = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtA(FcsInd), SetDtA, FcsInd)         '属性チェック*************'
            Case "DtB"
                ErrChk = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtB(FcsInd), SetDtB, FcsInd)         '属性チェック*************'
            Case "DtC"
                ErrChk = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtC(FcsInd), SetDtC, FcsInd)         '属性チェック*************'

        End Select

        If CSR_CTL = 2 Then

            Select Case ErrChk
                Case 0
                    DatSetFnc = 0 '0:入力ＯＫ 1:入力ＮＧ -1:設定ＮＧ
                    ' Only valid input is copied from the text box into the work array (SW = 2),
                    ' at the scroll-adjusted row.
                    Call TxtSetSub(FcsNam, FcsInd, 2)

                Case 1
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"

                Case 2                                                                                                              '1030
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"

                Case -1
                    DatSetFnc = 1
                    LblMsg(1).Text = MsgStr
                Case Else
            End Select
        End If

        ' The focused field's text is reselected whether the check passed or failed.
        Select Case FcsNam
            Case "Dat"
                PELROTEC.BSCSHR.Sel_Set(TxtDat(FcsInd))
            Case "DtA"
                PELROTEC.BSCSHR.Sel_Set(TxtDtA(FcsInd))
            Case "DtB"
                PELROTEC.BSCSHR.Sel_Set(TxtDtB(FcsInd))
            Case "DtC"
                PELROTEC.BSCSHR.Sel_Set(TxtDtC(FcsInd))
        End Select

        FcsNam = TxtFcsNam
        FcsInd = TxtFcsInd

    End Function
    '==========================================================================
    'プロシージャ　　 TxtSetSub
    '           ユーザー定義関数
    '　機能　：　金額用　入力値取得用　変換処理
    '　引数　：　FNam          :更新対象コントロール名
    '           FInd          :対象コントロール（リストboxの場合、値位置）
    '           SW：　0＝Default  1=ﾜｰｸ→表示用    2=表示用→ﾜｰｸ    3=処理なし
    '==========================================================================
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)

        ' SetVal is an Object because it holds text from a box in one direction and a converted
        ' work value in the other.
        Dim SetVal As Object = ""
        Dim SetFmt As String = ""

        ' The format comes from the row's Set08 rule. An unrecognized FNam leaves SetFmt empty and
        ' SetVal unchanged.
        Select Case FNam
            Case "Dat"
                SetFmt = SetDat(FInd).Set08
            Case "DtA"
                SetFmt = SetDtA(FInd).Set08
            Case "DtB"
                SetFmt = SetDtB(FInd).Set08

            Case "DtC"
                SetFmt = SetDtC(FInd).Set08
            Case Else
        End Select

        ' SW 0 and 1 read the work array at FInd + VSBar1.Value; for example, FInd 2 with a scroll
        ' of 10 reads WrkDtA(12). The discount field is read at FInd with no offset. TxtDspSub
        ' also receives SW.
        Select Case SW
            Case 0, 1       'ﾜｰｸ→表示変換
                Select Case FNam
                    Case "Dat"
                        SetVal = WrkDat(FInd + VSBar1.Value)

                    Case "DtA"
                        SetVal = WrkDtA(FInd + VSBar1.Value)
                    Case "DtB"
                        SetVal = WrkDtB(FInd + VSBar1.Value)
                    Case "DtC"
                        SetVal = WrkDtC(FInd)

                End Select
                SetVal = PELROTEC.ZALBEFENStart.TxtObj.TxtDspSub(SetVal, SetFmt, SW)        '2017.5.31

            ' SW 2 reads the text box and converts it with TxtBufSub. The result is written back
            ' to the work array at the same scroll-adjusted index.
            Case 2          '表示用→ﾜｰｸ変換
                Select Case FNam
                    Case "Dat"
                        SetVal = TxtDat(FInd).Text

                    Case "DtA"
                        SetVal = TxtDtA(FInd).Text
                    Case "DtB"
                        SetVal = TxtDtB(FInd).Text
                    Case "DtC"
                        SetVal = TxtDtC(FInd).Text

                End Select

                SetVal = PELROTEC.ZALBEFENStart.TxtObj.TxtBufSub(SetVal, SetFmt)        '2017.5.31
            ' SW 3 matches no branch in either Select, so nothing is read or written.
            Case 3
            Case Else
        End Select
        Select Case SW
            Case 0, 1       '表示用へセット
                Select Case FNam
                    Case "Dat"
                        TxtDat(FInd).Text = SetVal

                    Case "DtA"
                        TxtDtA(FInd).Text = SetVal
                    Case "DtB"
                        TxtDtB(FInd).Text = SetVal
                    Case "DtC"
                        TxtDtC(FInd).Text = SetVal
                End Select
            Case 2          'ﾜｰｸへセット
                Select Case FNam
                    Case "Dat"
                        WrkDat(FInd + VSBar1.Value) = SetVal

                    Case "DtA"
                        WrkDtA(FInd + VSBar1.Value) = SetVal
                    Case "DtB"
                        WrkDtB(FInd + VSBar1.Value) = SetVal
                    Case "DtC"
                        WrkDtC(FInd) = SetVal

                End Select

            Case Else
        End Select

        ' Only SW 1 calls LblSetSub after filling the display; SW 0 fills the box without it.
        If SW = 1 Then                                                                                      '1030
            Call LblSetSub(FNam, FInd)                                                                      '1030
        End If                                                                                              '1030
    End Sub
#End Region

End Class
