' Sets up the entry form for print settings and handles its keyboard input. On load it reads its
' start arguments and accepts only known callers, or any start in debug mode. It then sizes and
' fills the shared arrays in IntSetSub and clears the screen in CLR_SUB. If a parameter string was
' passed, it also fills the year-month and reception number from that string and loads the
' matching record. SetDat, DataValues, SetTbl and the seven per-row Table arrays are shared by
' every method here: they are Nothing until IntSetSub runs and go back to Nothing on close. Key
' events check typed characters against SetDat/SetTbl settings and move the cursor through
' Csr_Back and CSR_NEXT.
Imports PELROTEC
Imports PELROTEC.BSCSHR

Partial Public Class TOTPSEIF
    Inherits System.Windows.Forms.Form

    '変数定義

    'フォーム初期処理
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'コマンドライン引数とアセンブリ情報を解析してアプリケーション情報を設定
        ZALBEFENStart.ArgsGenerate(Environment.CommandLine)

        'イベント定義
        SetEvent(Me)

        '環境変数設定
        Dim nReturn As Integer = ZALBEFENStart.PG_StartUp(0)
        ' Any non-zero result from the start-up call aborts the form before any controls or arrays
        ' are prepared.
        If nReturn <> 0 Then
            ' End_Sub closes the form, which runs Form_FormClosing first; End then stops the whole
            ' program at once, so no later line of Form_Load runs.
            End_Sub()
            End
        End If

        'コンボボックスのイベント定義
        For ii As Integer = 0 To MAXTBL
            ' These handlers are attached before IntSetSub binds and selects the row combo boxes,
            ' so they can already fire during that setup.
            AddHandler Me.CmbTbA(ii).Enter, AddressOf CmbTbA_Enter
            AddHandler Me.CmbTbA(ii).Leave, AddressOf CmbTbA_Leave
            AddHandler Me.CmbTbA(ii).SelectedIndexChanged, AddressOf CmbTbA_SelectedIndexChanged
            AddHandler Me.CmbTbD(ii).Enter, AddressOf CmbTbD_Enter
            AddHandler Me.CmbTbD(ii).Leave, AddressOf CmbTbD_Leave
            AddHandler Me.CmbTbD(ii).SelectedIndexChanged, AddressOf CmbTbD_SelectedIndexChanged
        Next

        ' An empty program name after trimming means no caller name was passed on the command
        ' line.
        Dim WrkRunEx As String = ZALBEFENStart.ExeArgument.ExeName.Trim
        If (WrkRunEx.Equals("") = True) Then
            ' In debug mode a start without a caller still works, and the program name is filled
            ' in by hand.
            If ZALBEFENStart.appSettings.DebugMode Then
                ZALBEFENStart.ExeArgument.PgName = "TOTPSEI"
            Else
                ' Outside debug mode the user is told the program was not started correctly, and
                ' the process ends.
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                End_Sub()
                End
            End If
        Else
            ' Only a start from WELDETIA or TOTJB01 keeps the caller name in RUNEXENM. A debug-mode
            ' start leaves it unset, and it is still passed to FormClosingFunc on close.
            If WrkRunEx = "WELDETIA" OrElse WrkRunEx = "TOTJB01" Then
                ' RUNEXENM is later handed to FormClosingFunc when the form closes.
                RUNEXENM = WrkRunEx
            Else
                ' Any other caller name is refused unless debug mode is on.
                If ZALBEFENStart.appSettings.DebugMode = False Then
                    MsgBox("このプログラムは正しく起動されていません。")
                    End_Sub()
                    End
                Else
                    ' Debug mode accepts an unknown caller but still sets the program name, as in
                    ' the empty-name case.
                    ZALBEFENStart.ExeArgument.PgName = "TOTPSEI"
                End If
            End If
        End If

        '初期値設定
        Call IntSetSub()
        ' CLR_SUB writes into the arrays that IntSetSub has just created, so this order is
        ' required; with SW = 0 it also clears the year-month and reception number.
        Call CLR_SUB(0)

        '会社、拠点名称設定
        BSCSHR.PrtKbn = ZALBEFENStart.MSTKAI.KAI039
        ' The company setting KAI039 is kept in BSCSHR.PrtKbn and also picks the shading
        ' color of the header label.
        Me.LblDsp(0).BackColor = ZalbefenToti.Get_ShadedColor(BSCSHR.PrtKbn)

        'チェックボックスリストの生成
        Call Create_CHKLSTBOX()

        'Split_Call対応
        'パラメータで起動された場合は、セット＆実行
        If Trim(ZALBEFENStart.ExeArgument.SendCode1) <> "" Then

            ' The parameter string is split by position. For "123456789", characters 1–4 give
            ' "1234" as the year-month and characters 5–9 give "56789" as the reception number.
            DataValues(0) = Mid(ZALBEFENStart.ExeArgument.SendCode1, 1, 4)                      '処理年月
            ' Each write to DataValues is followed by TxtSetSub for the same index.
            Call TxtSetSub("Dat", 0, 1)

            'Split_Call対応
            DataValues(1) = Mid(ZALBEFENStart.ExeArgument.SendCode1, 5, 5)                      '受付No
            ' A parameter shorter than nine characters leaves this part short or empty, because
            ' Mid does not fail on a short string.
            Call TxtSetSub("Dat", 1, 1)

            'ファンクション実行
            Call DAT_GET(DataValues(1))
            ' Both lookups use the reception number taken from the parameter, in this order.
            Call HsuDat_Get(DataValues(1))

        Else
            ' Without a parameter, the year-month field starts from the company setting SyrNendo.
            DataValues(0) = ZALBEFENStart.MSTKAI.SyrNendo
            Call TxtSetSub("Dat", 0, 1)
        End If

        ' Field 2 is set to the number 1 here, after CLR_SUB has already set it to the string "1".
        DataValues(2) = 1
        Call TxtSetSub("Dat", 2, 1)

        '初期表示フォーカス
        Me.ActiveControl = TxtDat(0)

    End Sub
    ''' <summary>
    ''' Runs for every close, including the close from End_Sub before an early End.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        '(2)オブジェクトの解放
        ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)
        ' After FormClosingFunc runs, the shared arrays are released; any later use of them must
        ' go through IntSetSub again.
        SetDat = Nothing
        DataValues = Nothing
        SetTbl = Nothing
        TableIntValuesA = Nothing
        TableNameValuesB = Nothing
        TableHonorificValuesC = Nothing
        TableIntValuesD = Nothing
        TableNameValuesE = Nothing
        TableHonorificValuesF = Nothing
        TableSplitRatioValues = Nothing
    End Sub
    '終了処理
    Private Sub End_Sub()
        ' Closing raises FormClosing, which does the cleanup.
        Me.Close()
    End Sub
    '定数設定処理
    Private Sub IntSetSub()
        ' The arrays are set to Nothing first, so repeated calls start from fresh arrays.
        SetDat = Nothing
        DataValues = Nothing
        SetTbl = Nothing
        TableIntValuesA = Nothing
        TableNameValuesB = Nothing
        TableHonorificValuesC = Nothing
        TableIntValuesD = Nothing
        TableNameValuesE = Nothing
        TableHonorificValuesF = Nothing
        TableSplitRatioValues = Nothing

        ' Each array gets upper bound MAXDAT or MAXTBL, which gives MAXDAT+1 and MAXTBL+1 slots,
        ' matching the 0-to-MAX loops used throughout the form.
        ReDim SetDat(MAXDAT)                              '入力項目数
        ReDim DataValues(MAXDAT)
        ReDim SetTbl(MAXTBL)
        ReDim TableIntValuesA(MAXTBL)
        ReDim TableNameValuesB(MAXTBL)
        ReDim TableHonorificValuesC(MAXTBL)
        ReDim TableIntValuesD(MAXTBL)
        ReDim TableNameValuesE(MAXTBL)
        ReDim TableHonorificValuesF(MAXTBL)
        ReDim TableSplitRatioValues(MAXTBL)

        ' Only indexes 0 to 4 get settings. Any higher index up to MAXDAT keeps default values.
        For ii As Integer = 0 To MAXDAT
            With SetDat(ii)
                ' Set01 and Set06 of each entry are passed to ChkKpsSub by Form_KeyPress when the
                ' matching TxtDat box has focus.
                Select Case ii
                    Case 0
                        .Set01 = 1
                        .Set02 = 4
                        .Set03 = 0
                        .Set04 = 9999
                        .Set05 = 1
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "004 1 "
                    Case 1
                        .Set01 = 1
                        .Set02 = 5
                        .Set03 = 0
                        .Set04 = 99999
                        .Set05 = 1
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "005 1 "
                    Case 2
                        .Set01 = 1
                        .Set02 = 1
                        .Set03 = 1
                        .Set04 = 4
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "901   "
                    Case 3
                        .Set01 = 1
                        .Set02 = 8
                        .Set03 = 0
                        .Set04 = 99991231
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 8
                        .Set08 = "408 0/"
                    Case 4
                        .Set01 = 1
                        .Set02 = 3
                        .Set03 = 1
                        .Set04 = 999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "903   "
                End Select
            End With
        Next

        'テーブル項目設定
        With SetTbl(0)
            ' SetTbl(0) drives key checks for both the TbA and TbD columns.
            .Set01 = 1
            .Set02 = 1
            .Set03 = 0
            .Set04 = 1
            .Set05 = 0
            .Set06 = 1
            .Set07 = 6
            .Set08 = "901 1 "
        End With
        'テーブルＡ項目設定
        With SetTbl(1)
            ' SetTbl(1) is shared by the TbB and TbE columns.
            .Set01 = 0
            .Set02 = 44
            .Set03 = 0
            .Set04 = 0
            .Set05 = 0
            .Set06 = 0
            .Set07 = 8
            .Set08 = "X44   "
        End With
        'テーブルＢ項目設定
        With SetTbl(2)
            ' SetTbl(2) is shared by the TbC and TbF columns.
            .Set01 = 0
            .Set02 = 4
            .Set03 = 0
            .Set04 = 0
            .Set05 = 0
            .Set06 = 0
            .Set07 = 8
            .Set08 = "X04   "
        End With
        'テーブルＣ項目設定
        With SetTbl(3)
            ' SetTbl(3) is used only by the TbG column.
            .Set01 = 1
            .Set02 = 3
            .Set03 = 0
            .Set04 = 100
            .Set05 = 0
            .Set06 = 1
            .Set07 = 6
            .Set08 = "Z03   "
        End With

        ' A new Hashtable is made on each call, because Hashtable.Add throws on a duplicate key
        ' and a second call would otherwise fail.
        ctlInpMsg = New Hashtable
        With ctlInpMsg
            .Add("TxtDat00", "処理年月を入力して下さい。")
            .Add("TxtDat01", "受付番号を入力して下さい。")
            .Add("TxtDat02", "印刷区分を入力して下さい。")
            .Add("TxtDat03", "印刷日付を入力して下さい。")
            .Add("TxtDat04", "発行部数を入力して下さい。")
            .Add("CmbDat00", "印刷区分を選択してください。")
            .Add("ChkBox00", "再発行印字区分を指定して下さい。")
            .Add("ChkBox01", "印刷用紙を指定して下さい。（通常はＡ４）")
            .Add("ChkBox02", "控印字区分を指定して下さい。")
            .Add("ChkBox03", "受託日印字区分を指定して下さい。")

            Dim WrkTbNo As String
            For ii As Integer = 0 To MAXTBL
                ' Row numbers are padded to two digits, so row 3 gives keys such as "TxtTbA03".
                WrkTbNo = ii.ToString("00")
                .Add(String.Format("TxtTbA{0}", WrkTbNo), "依頼者氏名(下段)印刷時の横位置を入力して下さい。（0:左詰め、1:右詰め）")
                .Add(String.Format("TxtTbB{0}", WrkTbNo), "依頼者氏名(下段)を入力して下さい。")
                .Add(String.Format("TxtTbC{0}", WrkTbNo), "敬称(下段)を入力して下さい。")
                .Add(String.Format("TxtTbD{0}", WrkTbNo), "依頼者氏名(上段)印刷時の横位置を入力して下さい。（0:左詰め、1:右詰め）")
                .Add(String.Format("TxtTbE{0}", WrkTbNo), "依頼者氏名(上段)を入力して下さい。")
                .Add(String.Format("TxtTbF{0}", WrkTbNo), "敬称(上段)を入力して下さい。")
                .Add(String.Format("TxtTbG{0}", WrkTbNo), "分割発行する場合に分割割合(％)を入力して下さい。")
                .Add(String.Format("CmbTbA{0}", WrkTbNo), "依頼者氏名(下段)印刷時の横位置を選択して下さい。（0:左詰め、1:右詰め）")
                .Add(String.Format("CmbTbD{0}", WrkTbNo), "依頼者氏名(上段)印刷時の横位置を選択して下さい。（0:左詰め、1:右詰め）")
            Next
        End With

        'ファンクションボタンカラーセット
        For ii As Integer = 0 To 7
            ' Each function button gets a shade chosen by its own index 0–7.
            Me.BtnDat(ii).BackColor = ZalbefenToti.Get_ShadedColor(ii)
        Next

        '印刷区分選択コンボボックスのアイテムを設定
        Dim dt As New DataTable
        ' The table has a code column (SKB000) and a caption column (SKB001). The four codes 1–4
        ' stand for the fee calculation statement, invoice, receipt and estimate.
        dt.Columns.Add("SKB000", GetType(String))
        dt.Columns.Add("SKB001", GetType(String))
        Dim row As DataRow
        row = dt.NewRow
        row("SKB000") = "1"
        row("SKB001") = "報酬額計算書"
        dt.Rows.Add(row)
        row = dt.NewRow
        row("SKB000") = "2"
        row("SKB001") = "請　求　書"
        dt.Rows.Add(row)
        row = dt.NewRow
        row("SKB000") = "3"
        row("SKB001") = "領　収　証"
        dt.Rows.Add(row)
        row = dt.NewRow
        row("SKB000") = "4"
        row("SKB001") = "見　積　書"
        dt.Rows.Add(row)
        dt.AcceptChanges()

        ' The combo box is bound to a copy of the table, so the local table can be replaced below
        ' without affecting this binding.
        Me.CmbDat(0).DataSource = dt.Copy
        Me.CmbDat(0).ValueMember = "SKB000"
        Me.CmbDat(0).DisplayMember = "SKB001"
        Me.CmbDat(0).SelectedIndex = "0"

        '位置区分コンボボックスのアイテムを設定
        dt = New DataTable
        dt.Columns.Add("SKB000", GetType(String))
        dt.Columns.Add("SKB001", GetType(String))
        row = dt.NewRow
        row("SKB000") = "0"
        row("SKB001") = "左詰め"
        dt.Rows.Add(row)
        row = dt.NewRow
        row("SKB000") = "1"
        row("SKB001") = "右詰め"
        dt.Rows.Add(row)
        dt.AcceptChanges()
        For ii As Integer = 0 To MAXTBL
            ' Each combo box gets its own copy. Combos bound to one shared table would share a
            ' currency position, and picking a value in one row would move all of them.
            Me.CmbTbA(ii).DataSource = dt.Copy
            Me.CmbTbA(ii).ValueMember = "SKB000"
            Me.CmbTbA(ii).DisplayMember = "SKB001"
            ' Every row starts on code "0", the first item.
            Me.CmbTbA(ii).SelectedIndex = "0"

            Me.CmbTbD(ii).DataSource = dt.Copy
            Me.CmbTbD(ii).ValueMember = "SKB000"
            Me.CmbTbD(ii).DisplayMember = "SKB001"
            Me.CmbTbD(ii).SelectedIndex = "0"
        Next

        ' Captions start with a line break so the text sits on the second line of the button;
        ' CmdFky(2) is left blank.
        CmdFky(0).Text = vbCrLf & "印　刷"
        CmdFky(1).Text = vbCrLf & "ﾌﾟﾚﾋﾞｭｰ"
        CmdFky(2).Text = vbCrLf
        CmdFky(3).Text = vbCrLf & "照　会"
        CmdFky(4).Text = vbCrLf & "行削除"
        CmdFky(5).Text = vbCrLf & "終　了"

        ' w_index increases by one for each control, in the order the screen is filled. CmbDat(0)
        ' gets 0, TxtDat(0..MAXDAT) get 1 to MAXDAT+1, and each table row then takes nine numbers.
        Dim w_index As Integer = 0
        CmbDat(0).TabIndex = w_index : w_index += 1
        ' TabStop is turned off, so the system Tab order skips these controls. Focus moves only
        ' through Csr_Back and CSR_NEXT.
        CmbDat(0).TabStop = False
        For ii As Integer = 0 To MAXDAT
            TxtDat(ii).TabIndex = w_index : w_index += 1
            TxtDat(ii).TabStop = False
        Next

        For ii As Integer = 0 To MAXTBL
            ' Within a row, the order is position box and combo for the lower name, then name and
            ' title, then the same set for the upper name, then the split ratio.
            TxtTbA(ii).TabIndex = w_index : w_index += 1
            TxtTbA(ii).TabStop = False
            CmbTbA(ii).TabIndex = w_index : w_index += 1
            CmbTbA(ii).TabStop = False
            TxtTbB(ii).TabIndex = w_index : w_index += 1
            TxtTbB(ii).TabStop = False
            TxtTbC(ii).TabIndex = w_index : w_index += 1
            TxtTbC(ii).TabStop = False
            TxtTbD(ii).TabIndex = w_index : w_index += 1
            TxtTbD(ii).TabStop = False
            CmbTbD(ii).TabIndex = w_index : w_index += 1
            CmbTbD(ii).TabStop = False
            TxtTbE(ii).TabIndex = w_index : w_index += 1
            TxtTbE(ii).TabStop = False
            TxtTbF(ii).TabIndex = w_index : w_index += 1
            TxtTbF(ii).TabStop = False
            TxtTbG(ii).TabIndex = w_index : w_index += 1
            TxtTbG(ii).TabStop = False
        Next

        TxtPre.TabIndex = w_index : w_index += 1
        TxtPre.TabStop = False

        For ii As Integer = 0 To MaxFunctionKeyIndex
            CmdFky(ii).TabIndex = w_index : w_index += 1
            CmdFky(ii).TabStop = False
            ' The function-key font keeps its family but is set to size 10.
            CmdFky(ii).Font = New Font(Me.CmdFky(ii).Font.FontFamily, 10)
        Next

        NextTextBox.TabIndex = w_index : w_index += 1
        NextTextBox.TabStop = False
        ' ConfirmTextBox gets the last index, and its TabStop is not changed here.
        ConfirmTextBox.TabIndex = w_index : w_index += 1

    End Sub
    '画面クリア
    Private Sub CLR_SUB(ByVal SW As Integer)
        '項目クリア
        For ii As Integer = 0 To MAXTBL
            ' Each row's values and text boxes are reset together. Numeric columns show "0",
            ' except the split ratio, whose box is left empty although its value is 0.
            TableIntValuesA(ii) = 0
            TxtTbA(ii).Text = "0"
            TableNameValuesB(ii) = ""
            TxtTbB(ii).Text = ""
            TableHonorificValuesC(ii) = ""
            TxtTbC(ii).Text = ""
            TableIntValuesD(ii) = 0
            TxtTbD(ii).Text = "0"
            TableNameValuesE(ii) = ""
            TxtTbE(ii).Text = ""
            TableHonorificValuesF(ii) = ""
            TxtTbF(ii).Text = ""
            TableSplitRatioValues(ii) = 0
            TxtTbG(ii).Text = ""
        Next

        ' Only the first check box stays enabled. The grid and Panel2 are also disabled until
        ' other code enables them.
        ChkBox(0).Enabled = True                 '入力可
        ChkBox(1).Enabled = False                'ガード
        ChkBox(2).Enabled = False                'ガード
        ChkBox(3).Enabled = False                'ガード
        Me.GridView1.Enabled = False
        Me.Panel2.Enabled = False
        ' Fields 2 to MAXDAT are reset on every call, whatever SW is.
        For ii As Integer = 2 To MAXDAT                               '処理年月、受付番号以外
            Select Case ii
                Case 2
                    DataValues(ii) = "1"
                    ' The print-type combo box is kept in step with the reset value "1".
                    CmbDat(0).SelectedValue = DataValues(ii)
                Case 3
                    ' The print date becomes today as eight digits: year, month, day.
                    DataValues(ii) = Format(Now, "yyyyMMdd")                '印刷日付
                Case 4
                    DataValues(ii) = 2
            End Select
            ' TxtSetSub runs for every index in the range, including indexes above 4 that the
            ' Select does not change.
            Call TxtSetSub("Dat", ii, 1)                '項目クリア実行
        Next
        ' When SW is 0 or less, the year-month, reception number, messages and trailing input
        ' boxes are also cleared; when SW is positive they are left as they are.
        If SW <= 0 Then                             'ページ切り替え時クリアしない項目
            For ii As Integer = 0 To 1                              '処理年月、受付番号
                DataValues(ii) = ""                             'ワークもクリア
                TxtDat(ii).Text = ""
            Next
            LblAlert.Visible = False
            LblMsg(0).Text = ""                         '確認メッセージクリア
            LblMsg(1).Text = ""

            Me.TxtPre.Enabled = False
            Me.NextTextBox.Enabled = False
            Me.ConfirmTextBox.Enabled = False

        End If
    End Sub
    'KeyPressイベント *TextBoxに変換*
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' The handler only filters characters. Enter and Tab are swallowed here and handled in
        ' Form_KeyDown.
        Dim intKeta As Integer
        Dim intDot As Integer
        Dim intMaxLength As Integer
        Dim intByteCount As Integer
        Dim strKeyPress As String

        '入力項目チェック
        On Error Resume Next                         'エラーが発生した場合、次の行へ
        ' On Error Resume Next means any failure below skips to the next line. With no focused
        ' field recorded, the key passes through unchanged.
        If FocusName = "" Then Exit Sub
        If TypeOf Me.ActiveControl Is TextBox Then
            If e.KeyChar = ChrW(Keys.Return) Then                         'Enterキー入力
                e.Handled = True
                Exit Sub
            ElseIf e.KeyChar = ChrW(Keys.Tab) Then                     'Tabキー入力
                e.Handled = True
                Exit Sub
            ElseIf e.KeyChar = ChrW(Keys.Back) Then                    'BackSpaceキー入力
            Else
                'ActiveControlをTextBoxへキャスト
                Dim txt As TextBox = CType(Me.ActiveControl, TextBox)

                '文字数が最大入力可能文字数に達している場合はBeep音を鳴らす
                intMaxLength = txt.MaxLength
                ' The length is counted in bytes under Encoding.Default, so a character can count
                ' for more than one. The selected text is subtracted because the key will replace
                ' it. With MaxLength 4, three single-byte characters and no selection, the key is
                ' checked; with four, it beeps.
                intByteCount = System.Text.Encoding.Default.GetByteCount(txt.Text) - txt.SelectionLength

                If intByteCount >= intMaxLength Then
                    Beep()
                    e.Handled = True
                Else
                    '入力キーをチェック
                    strKeyPress = e.KeyChar

                    '項目入力文字のチェック
                    Select Case FocusName
                        ' Each field group picks the settings entry whose Set01 and Set06 are
                        ' passed to ChkKpsSub.
                        Case "Dat"
                            intKeta = SetDat(FocusIndex).Set01
                            intDot = SetDat(FocusIndex).Set06
                        Case "TbA"
                            intKeta = SetTbl(0).Set01
                            intDot = SetTbl(0).Set06
                        Case "TbB"
                            intKeta = SetTbl(1).Set01
                            intDot = SetTbl(1).Set06
                        Case "TbC"
                            intKeta = SetTbl(2).Set01
                            intDot = SetTbl(2).Set06
                        Case "TbD"
                            ' The upper-name columns D/E/F reuse the same settings entries as the
                            ' lower-name columns A/B/C.
                            intKeta = SetTbl(0).Set01
                            intDot = SetTbl(0).Set06
                        Case "TbE"
                            intKeta = SetTbl(1).Set01
                            intDot = SetTbl(1).Set06
                        Case "TbF"
                            intKeta = SetTbl(2).Set01
                            intDot = SetTbl(2).Set06
                        Case "TbG"
                            intKeta = SetTbl(3).Set01
                            intDot = SetTbl(3).Set06
                        Case "Kak"
                            ' For "Kak" the key is marked handled, but ChkKpsSub still runs
                            ' because only Case Else exits.
                            e.Handled = True
                        Case Else
                            Exit Sub
                    End Select

                    ZALBEFENStart.TxtObj.ChkKpsSub(CType(Me.ActiveControl, TextBox), intKeta, intDot, strKeyPress, e)
                End If
            End If
        Else
            ' All typed characters are blocked when focus is not on a text box.
            e.Handled = True
        End If

    End Sub
    'KeyDownイベント
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '次項目処理のため、最終行でのメッセージをクリア
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""

        ' On a combo box, Up and Down are not used for moving focus, so they still change the
        ' selection.
        If TypeOf Me.ActiveControl Is ComboBox Then
            'コンボボックス
            If (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then
                ' Shift+Tab or Shift+Enter moves backward; the same keys without Shift move
                ' forward.
                Call Csr_Back()
            End If
            If (e.KeyCode = Keys.Tab And Not e.Shift) Or (e.KeyCode = Keys.Enter And Not e.Shift) Then
                Call CSR_NEXT()
            End If

            If e.KeyCode = Keys.Space Then
                ' Space opens or closes the drop-down list.
                DirectCast(Me.ActiveControl, ComboBox).DroppedDown = Not DirectCast(Me.ActiveControl, ComboBox).DroppedDown
            End If

        Else
            If e.KeyCode = Keys.Up Or (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then
                Call Csr_Back()
            End If
            If e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Tab And Not e.Shift) Or (e.KeyCode = Keys.Enter And Not e.Shift) Then
                Call CSR_NEXT()
            End If
        End If

        ' Function keys act through the matching button, so both paths run the same click handler.
        ' F12 and Escape both press CmdFky(5).
        If e.KeyCode = Keys.F1 Then
            CmdFky(0).PerformClick()                     '印刷
        End If
        If e.KeyCode = Keys.F2 Then
            CmdFky(1).PerformClick()                     'プレビュー
        End If
        If e.KeyCode = Keys.F4 Then
            CmdFky(3).PerformClick()                     '照会
        End If
        If e.KeyCode = Keys.F5 Then
            CmdFky(4).PerformClick()                     '行削除
        End If
        If e.KeyCode = Keys.F12 Then
            CmdFky(5).PerformClick()                     '終了
        End If
        If e.KeyCode = Keys.Escape Then
            CmdFky(5).PerformClick()                     'ESC
        End If


    End Sub
    'カーソルコントロール
    Private Sub Csr_Back()
        ' CursorControlState is set to 1 before SET_CSR runs; moving back never calls DatSetFnc.
        CursorControlState = 1
        Call SET_CSR()                                   'カーソルセット
        Exit Sub
    End Sub
    Private Sub CSR_NEXT()
        ' Moving forward first sets state 2. The cursor moves only when DatSetFnc returns 0; any
        ' other result leaves focus where it is.
        CursorControlState = 2
        If (DatSetFnc() = 0) Then
            Call SET_CSR()                               'カーソルセット
        End If
    End Sub

End Class
