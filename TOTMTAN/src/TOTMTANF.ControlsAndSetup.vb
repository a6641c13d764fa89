' Sets up and drives a data-entry form for a table of up to 30 unit prices under a two-way fee
' category (0 land, 1 building), chosen by a key box or a combo. Form_Load parses the command
' line, wires shared handlers through SetEvent and checks the launcher. IntSetSub then builds
' field definitions, prompts, combo data and tab order, after which CLR_SUB resets the screen and
' DAT_GET reads stored data. Focus state lives in the shared FcsNam/FcsInd pair: the Enter and
' Leave handlers derive it from control names, and the keyboard handlers read it. CSR_CTL tells
' SET_CSR which way to move, and only forward moves pass through DatSetFnc validation.
Imports PELROTEC
Imports PELROTEC.BSCSHR
Imports PELROTEC.MOD_MSTCL
Imports PELROTEC.MOD_SYSCL
Imports PELROTEC.BSCJPN

Partial Public Class TOTMTANF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MAXDAT 29 gives 30 data rows, indices 0 to 29. Every per-row array, every row control loop
    ''' and the price-name table in CLR_SUB use this bound.
    ''' </summary>
    Private Const MAXDAT As Integer = 29
    ''' <summary>
    ''' MAXFKY 11 gives 12 function buttons, CmdFky0 to CmdFky11, matched one to one with F1 to F12
    ''' in Form_KeyDown.
    ''' </summary>
    Private Const MAXFKY As Integer = 11

    ''' <summary>
    ''' Declared with one slot but re-dimensioned to MAXKEY in IntSetSub. CLR_SUB reads slot 0 as
    ''' the fee category that picks which price names are loaded.
    ''' </summary>
    Private WrkKey(0) As Object       '入力項目値退避用
    ''' <summary>
    ''' Per-row entry values, set to zero by CLR_SUB.
    ''' </summary>
    Private WrkDat(MAXDAT) As Object

    Private HsuKbn(MAXDAT) As Object  '半手区分
    ''' <summary>
    ''' TnkKbn, TnkCd and TnkNam are parallel by row index: row n's group code, number and name sit
    ''' in slot n of each array, and every CLR_SUB call rebuilds them.
    ''' </summary>
    Private TnkKbn(MAXDAT) As Object  '単価番号区分
    Private TnkCd(MAXDAT) As Object   '単価番号
    Private TnkNam(MAXDAT) As Object  '単価名称

    Public Sub New()
        InitializeComponent()
    End Sub

    '-----------------------------------------------------------------------
    '機能：コントロールに共通イベントを追加するSUB
    '引数：CtrlColl  - Formまたコントロール
    '戻値：なし
    '-----------------------------------------------------------------------
    Private Sub SetEvent(ByVal CtrlColl As Control)
        '画面サイズをチェック
        '--------------------------------------------------------------
        Dim sh As Integer = Screen.PrimaryScreen.WorkingArea.Height
        ' Shrinks the form to the primary screen's working height, so the form never exceeds the
        ' usable screen area.
        If sh < Me.Height Then
            Me.Height = sh
        End If
        For Each ctrl As Control In GetAllControls(CtrlColl)
            ' Only text boxes with names longer than six characters get the shared handlers.
            ' CtrlEnterEvent and CtrlTextLeaveEvent read a three-letter group from positions 3 to
            ' 5 and an index from position 6 onward, so a shorter name could not be parsed.
            If TypeOf ctrl Is TextBox And Len(ctrl.Name) > 6 Then
                With DirectCast(ctrl, TextBox)
                    AddHandler .Enter, AddressOf CtrlEnterEvent
                    AddHandler .MouseDown, AddressOf CtrlTextMouseDownEvent
                    AddHandler .Leave, AddressOf CtrlTextLeaveEvent
                End With
            End If
        Next

        For w_Idx As Integer = 0 To MAXDAT
            ' Clicking either the background label or the data label of a row routes to
            ' LblBak_Click. That handler reads the last two characters of the sender's name, so
            ' both label families must carry two-digit suffixes.
            AddHandler LblBak(w_Idx).Click, AddressOf LblBak_Click
            AddHandler LblDat(w_Idx).Click, AddressOf LblBak_Click
        Next
        For w_Idx As Integer = 0 To MAXFKY
            ' A button and its caption label share one click handler, so clicking either one acts
            ' the same.
            AddHandler CmdFky(w_Idx).Click, AddressOf CmdFky_Click
            AddHandler LblFky(w_Idx).Click, AddressOf CmdFky_Click
            AddHandler CmdFky(w_Idx).Enter, AddressOf CmdFky_Enter
            AddHandler CmdFky(w_Idx).Leave, AddressOf CmdFky_Leave
        Next
        AddHandler CmbDat(0).Enter, AddressOf CmbDat_Enter
        AddHandler CmbDat(0).Leave, AddressOf CmbDat_Leave
        AddHandler CmbDat(0).SelectedIndexChanged, AddressOf CmbDat_SelectedIndexChanged
        AddHandler TxtPre.Enter, AddressOf TxtPre_Enter
        AddHandler TxtNxt.Enter, AddressOf TxtNxt_Enter
        AddHandler TxtKak.Enter, AddressOf TxtKak_Enter

    End Sub

    Private Function GetAllControls(ByVal top As Control) As Control()
        Try
            Dim list = New ArrayList()
            ' Walks depth-first, adding each child before its own descendants. The result
            ' therefore holds every nested control, not just direct children, which lets SetEvent
            ' reach text boxes inside panels.
            For Each ctrl As Control In top.Controls
                list.Add(ctrl)
                list.AddRange(GetAllControls(ctrl))
            Next
            Return DirectCast(list.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    '------------------------------------------------------------------------------------------------------------
    ' 機能 : コントロールフォーカスＩＮイベント
    ' 引数 :  sender	：フォーカスを受けたテキストボックス
    '         e		：イベント引数
    '------------------------------------------------------------------------------------------------------------
    Private Sub CtrlEnterEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf sender Is TextBox Then
            Dim txt As TextBox = DirectCast(sender, TextBox)

            ' The name "TxtDat05" gives FcsNam "Dat" and FcsInd 5, and "TxtKey00" gives "Key" and
            ' 0. Form_KeyPress uses this shared pair to pick the field definition to apply.
            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            ' Highlights the focused box; CtrlTextLeaveEvent restores white.
            sender.BackColor = Color.FromArgb(&HFF, &HFF, &H90)

            ' The prompt comes from the ctlInpMsg table built in IntSetSub, keyed by control name.
            LblMsg(0).Text = ctlInpMsg(sender.name)

            ' TxtSetSub is called with 0 on entry and with 1 on leave, bracketing the editing of
            ' the field.
            Call TxtSetSub(FcsNam, FcsInd, 0)       ' テキストボックス入力モード変更
            DirectCast(sender, TextBox).SelectAll() ' 全選択

            ' Tag marks that focus has just arrived. CtrlTextMouseDownEvent uses it so that the
            ' first mouse press after entry re-selects the whole text, while later presses place
            ' the caret normally.
            txt.Tag = True

            Call FNC_SET()
        End If
    End Sub

    Private Sub CtrlTextMouseDownEvent(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf sender Is TextBox Then
            Dim txt As TextBox = DirectCast(sender, TextBox)
            If CBool(txt.Tag) Then
                DirectCast(sender, TextBox).SelectAll() ' 全選択
                ' Clearing the flag means only the first press after focus selects all.
                txt.Tag = False
            End If
        End If

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' 機能 : コントロールフォーカスＯＦＦイベント
    ' 引数 :  sender	：フォーカスを失ったテキストボックス
    '         e		：イベント引数
    '------------------------------------------------------------------------------------------------------------
    Private Sub CtrlTextLeaveEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf sender Is TextBox Then
            FcsNam = sender.name.ToString.Substring(3, 3)
            ' Recomputes the focus pair from the leaving box's own name before calling TxtSetSub
            ' with mode 1.
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.White
            Call TxtSetSub(FcsNam, FcsInd, 1)       ' テキストボックス入力モード変更
        End If
    End Sub

    Private Sub LblBak_Click(sender As Object, e As EventArgs)
        ' "LblDat07" or "LblBak07" both give row 7. Clicks on a row whose text box is disabled are
        ' ignored.
        Dim lngIdx As Integer = Integer.Parse(Strings.Right(sender.name, 2))
        If TxtDat(lngIdx).Enabled Then
            FcsNam = "Dat"
            FcsInd = lngIdx
            ' CSR_CTL is 0 for this direct jump, against 1 in CSR_BACK and 2 in CSR_NEXT. SET_CSR
            ' reads it together with FcsNam and FcsInd.
            CSR_CTL = 0
            Call SET_CSR()
        End If
    End Sub


    Private Function TxtKey(ByVal index As Integer) As TextBox
        ' Looks a control up by name within its panel, so index 3 becomes "TxtKey03". The panel
        ' matters: key boxes and the combo live under PnlTop, and the row controls under PnlBody.
        Return DirectCast(Me.PnlTop.Controls("TxtKey" & Format(index, "00")), TextBox)
    End Function

    Private Function LblDsp(ByVal index As Integer) As Label
        Return DirectCast(Me.PnlBody.Controls("LblDsp" & Format(index, "00")), Label)
    End Function
    Private Function TxtDat(ByVal index As Integer) As TextBox
        Return DirectCast(Me.PnlBody.Controls("TxtDat" & Format(index, "00")), TextBox)
    End Function
    Private Function CmbDat(ByVal index As Integer) As ComboBox
        Return DirectCast(Me.PnlTop.Controls("CmbDat" & Format(index, "00")), ComboBox)
    End Function

    Private Function LblDat(ByVal index As Integer) As Label
        Return DirectCast(Me.PnlBody.Controls("LblDat" & Format(index, "00")), Label)
    End Function

    Private Function CmdFky(ByVal index As Integer) As Button
        ' Function-key controls use the bare number, so index 11 is "CmdFky11" and index 3 is
        ' "CmdFky3", unlike the two-digit row controls.
        Return DirectCast(Me.Panel1.Controls("CmdFky" & index.ToString), Button)
    End Function
    Private Function LblFky(ByVal index As Integer) As Label
        Return DirectCast(Me.Panel1.Controls("LblFky" & index.ToString), Label)
    End Function
    Private Function LblMsg(ByVal index As Integer) As Label
        Return DirectCast(Me.Panel1.Controls("LblMsg" & index.ToString), Label)
    End Function

    Private Function LblBak(ByVal index As Integer) As Label
        Return DirectCast(Me.PnlBody.Controls("LblBak" & Format(index, "00")), Label)
    End Function


    '-------------------------------------------------------------------------------
    '　機能：初期処理
    '　引数：
    '　戻値：
    '-------------------------------------------------------------------------------
    Private Sub Form_Load(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles MyBase.Load

        ' The command line is parsed first because the launcher check below reads ExeArgument,
        ' which is filled from it.
        Call ZALBEFENStart.ArgsGenerate(System.Environment.CommandLine)
        Call SetEvent(Me)       ' コントロールイベントセット

        '画面初期化
        If ZALBEFENStart.PG_StartUp(0) <> 0 Then
            ' End_Sub closes the form, and End then stops the program outright so nothing after it
            ' runs.
            Call End_Sub()      ' プログラム終了
            End
        End If

        ' ***** 共通項目をセットする *****
        Call IntSetSub()        ' 項目定義体・項目退避変数に値をセット

        Dim ExeName As String
        ExeName = ZALBEFENStart.ExeArgument.ExeName.Trim()
        ' An empty launcher name is accepted only in debug mode. Outside debug mode only WELDETIA
        ' may launch this screen, and RUNEXENM is set only in that case.
        If ExeName.Equals("") Then
            If Not ZALBEFENStart.appSettings.DebugMode Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                Call End_Sub()      ' プログラム終了
                End
            End If
        ElseIf ExeName = "WELDETIA" Then
            Me.RUNEXENM = ExeName
        ElseIf Not ZALBEFENStart.appSettings.DebugMode Then
            MsgBox("このプログラムは正しく起動されていません。")
            Call End_Sub()      ' プログラム終了
            End
        Else
            ' In debug mode with an unrecognised launcher, the program name is fixed to "TOTMTAN"
            ' and RUNEXENM stays unset.
            ZALBEFENStart.ExeArgument.PgName = "TOTMTAN"
        End If

        ' IntSetSub must have run before this call, because it sizes WrkKey and WrkDat, which
        ' CLR_SUB reads and writes.
        Call CLR_SUB(0)             ' 変数クリア
        ' CLR_SUB writes zeros into every row, so loading stored data must follow it.
        Call DAT_GET()              ' 登録井ファイル読込
        '-----終了処理------
        Me.ActiveControl = Me.TxtDat(0)
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：終了処理
    '　引数：
    '　戻値：
    '-------------------------------------------------------------------------------
    Private Sub Form_FormClosing(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                              Handles MyBase.FormClosing

        ' Passes the launcher name to the shared closing routine before the work arrays are
        ' released; the name is empty unless the accepted launcher started the form.
        Call ZALBEFENStart.FormClosingFunc(Me, Me.RUNEXENM)

        SetKey = Nothing
        WrkKey = Nothing
        SetDat = Nothing
        WrkDat = Nothing

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：プログラムを終了する
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub End_Sub()

        Me.Close()

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：初期処理設定関数
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub IntSetSub()

        Dim idx As Integer
        Dim W_Dt As DataTable
        Dim W_dr As DataRow
        Dim W_TabIdx As Integer

        '各変数の設定と初期化''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        SetKey = Nothing
        WrkKey = Nothing
        SetDat = Nothing
        WrkDat = Nothing

        ' Every call rebuilds the definitions from scratch, with keys sized by MAXKEY and rows by
        ' MAXDAT.
        ReDim SetKey(MAXKEY)
        ReDim WrkKey(MAXKEY)
        ReDim SetDat(MAXDAT)
        ReDim WrkDat(MAXDAT)


        '----------------------------------------------------------------------------
        '　入力条件設定  
        '----------------------------------------------------------------------------
        For idx = 0 To MAXKEY
            With SetKey(idx)
                ' Only key 0 receives a definition; the other key slots keep their defaults.
                If idx = 0 Then
                    .Set01 = 1 : .Set02 = 1 : .Set03 = 0 : .Set04 = 1
                    .Set05 = 0 : .Set06 = 0 : .Set07 = 8 : .Set08 = "001 1 "
                End If
            End With
        Next

        '-----------------------------------------------------------------------
        '　 項目ワークの中身の設定
        '-----------------------------------------------------------------------
        For idx = 0 To MAXDAT
            With SetDat(idx)
                ' All 30 rows share one definition. Set01 and Set06 are the values Form_KeyPress
                ' passes to ChkKpsSub for the character check.
                .Set01 = 1 : .Set02 = 8 : .Set03 = 0 : .Set04 = 99999999
                .Set05 = 0 : .Set06 = 0 : .Set07 = 6 : .Set08 = "Z10 , "
            End With
        Next

        ' A fresh table is created on each call, so Add never meets a duplicate key. The row loop
        ' below adds TxtDat00 through TxtDat29, using "D2" padding to match the control names.
        ctlInpMsg = New Hashtable
        ctlInpMsg.Add("TxtKey00", "報酬区分を入力してください。(0:土地(旅費含む)、1:建物)")
        ctlInpMsg.Add("CmbDat00", "報酬区分を選択してください。(0:土地(旅費含む)、1:建物)")

        Dim ctlInd As String = ""
        For idx = 0 To MAXDAT
            ctlInd = idx.ToString("D2")
            ctlInpMsg.Add(String.Format("TxtDat{0}", ctlInd), "単価を入力して下さい。")
        Next

        W_Dt = New DataTable
        W_Dt.Columns.Add("SKB000", GetType(String))
        W_Dt.Columns.Add("SKB001", GetType(String))
        W_dr = W_Dt.NewRow
        W_dr("SKB000") = "0"
        W_dr("SKB001") = "土地"
        W_Dt.Rows.Add(W_dr)
        W_dr = W_Dt.NewRow
        W_dr("SKB000") = "1"
        W_dr("SKB001") = "建物"
        W_Dt.Rows.Add(W_dr)
        W_Dt.AcceptChanges()

        ' The combo is bound to a copy, so it owns its own table. The value "0" or "1" is the
        ' category code, and the text is what is shown.
        CmbDat(0).DataSource = W_Dt.Copy
        CmbDat(0).ValueMember = "SKB000"
        CmbDat(0).DisplayMember = "SKB001"

        '------------------------------------------------------------------------
        '　 業務処理設定
        '------------------------------------------------------------------------
        'ファンクションキーの設定
        If ZALBEFENStart.ExeArgument.AccKbn = 0 Then
            ' F1 shows its caption only when AccKbn is 0; F2 stays blank in both branches.
            CmdFky(0).Text = vbCrLf + "更　新"
            CmdFky(1).Text = vbCrLf + ""     '確　定
        Else
            CmdFky(0).Text = vbCrLf + ""     '更　新
            CmdFky(1).Text = vbCrLf + ""     '確　定
        End If
        CmdFky(2).Text = vbCrLf + ""
        CmdFky(3).Text = vbCrLf + ""
        CmdFky(4).Text = vbCrLf + ""
        CmdFky(5).Text = vbCrLf + ""
        CmdFky(6).Text = vbCrLf + ""
        CmdFky(7).Text = vbCrLf + ""
        CmdFky(8).Text = vbCrLf + "取　消"    '取　消
        CmdFky(9).Text = vbCrLf + ""
        CmdFky(10).Text = vbCrLf + ""
        ' Each caption begins with a line break, so its text sits on the button's second line.
        ' Only F1 (conditionally), F9 and F12 carry text.
        CmdFky(MAXFKY).Text = vbCrLf + "終　了"    '終　了

        '----------------------------------------------------------------------------
        '　  テキスト名
        '----------------------------------------------------------------------------
        W_TabIdx = 0
        ' TabIndex is numbered consecutively across keys, rows, TxtPre, the function buttons,
        ' TxtNxt and TxtKak. If MAXKEY were 0, key 0 would get 0, the rows 1 to 30, TxtPre 31, the
        ' buttons 32 to 43, TxtNxt 44 and TxtKak 45.
        For idx = 0 To MAXKEY
            TxtKey(idx).TabIndex = W_TabIdx
            W_TabIdx = W_TabIdx + 1
            ' TabStop is turned off for every control except TxtKak, so the Tab key does not move
            ' focus on its own. Form_KeyDown turns Tab and Enter into CSR_NEXT and CSR_BACK
            ' instead.
            TxtKey(idx).TabStop = False
        Next

        For idx = 0 To MAXDAT
            TxtDat(idx).TabIndex = W_TabIdx
            W_TabIdx = W_TabIdx + 1
            TxtDat(idx).TabStop = False
        Next

        TxtPre.TabIndex = W_TabIdx
        W_TabIdx = W_TabIdx + 1
        TxtPre.TabStop = False

        For idx = 0 To MAXFKY
            CmdFky(idx).TabIndex = W_TabIdx
            W_TabIdx = W_TabIdx + 1
            CmdFky(idx).TabStop = False
            ' Keeps each button's font family but sets the size to 10.
            CmdFky(idx).Font = New Font(CmdFky(idx).Font.FontFamily, 10.0!)
        Next
        TxtNxt.TabIndex = W_TabIdx
        W_TabIdx = W_TabIdx + 1
        TxtNxt.TabStop = False

        TxtKak.TabIndex = W_TabIdx
        W_TabIdx = W_TabIdx + 1

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：項目退避変数等のクリア
    '　引数：  SW          - 0:All  1:Key以外
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub CLR_SUB(ByVal SW As Integer)

        Dim idx As Integer

        '-------------------------------------------------------------------------------
        '　 表示テキスト・退避変数等のクリア
        '-------------------------------------------------------------------------------
        For idx = 0 To MAXDAT
            WrkDat(idx) = 0
            ' Rows are cleared to "0" and disabled, and LblBak_Click ignores clicks on disabled
            ' rows.
            TxtDat(idx).Text = "0"
            TxtDat(idx).Enabled = False
            LblDat(idx).Text = ""
        Next

        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        ' The arrays are re-created so that names left over from the other category do not
        ' survive.
        ReDim TnkKbn(MAXDAT)     '単価区分  
        ReDim TnkCd(MAXDAT)      '単価番号
        ReDim TnkNam(MAXDAT)     '単価名称

        For idx = 0 To MAXDAT
            TnkKbn(idx) = ""
            TnkCd(idx) = ""
            TnkNam(idx) = ""
        Next

        TnkNam(0) = "登 記 事 項 ①"
        ' Rows 0 to 11 are common to both categories: group "0", with numbers "01" to "12".
        TnkKbn(0) = "0" : TnkCd(0) = "01"
        TnkNam(1) = "登 記 事 項 ②"
        TnkKbn(1) = "0" : TnkCd(1) = "02"
        TnkNam(2) = "地 図 類 ①"
        TnkKbn(2) = "0" : TnkCd(2) = "03"
        TnkNam(3) = "地 図 類 ②"
        TnkKbn(3) = "0" : TnkCd(3) = "04"
        TnkNam(4) = "図 面 類 ①"
        TnkKbn(4) = "0" : TnkCd(4) = "05"
        TnkNam(5) = "図 面 類 ②"
        TnkKbn(5) = "0" : TnkCd(5) = "06"
        TnkNam(6) = "官公署公簿類"
        TnkKbn(6) = "0" : TnkCd(6) = "07"
        TnkNam(7) = "疎 明 書 面"
        TnkKbn(7) = "0" : TnkCd(7) = "08"
        TnkNam(8) = "基本三角点等成果類"
        TnkKbn(8) = "0" : TnkCd(8) = "09"
        TnkNam(9) = "事 前 調 整"
        TnkKbn(9) = "0" : TnkCd(9) = "10"
        TnkNam(10) = "基本三角点等現地踏査"
        TnkKbn(10) = "0" : TnkCd(10) = "11"
        TnkNam(11) = "受託内容･申請者本人確認"
        TnkKbn(11) = "0" : TnkCd(11) = "12"

        Dim sIdx As Integer = 0

        ' The category is taken from WrkKey(0) as it stands on entry, before the SW branch below
        ' resets it.
        If Val(WrkKey(0)) = 0 Then
            ' For land, sIdx starts at 11 and is incremented before each entry. The entries fill
            ' rows 12 through 29, exactly up to MAXDAT, in groups "1" to "5" and "9".
            sIdx = 11
            sIdx += 1
            TnkNam(sIdx) = "画地調整(分筆型)基本" : TnkKbn(sIdx) = "1" : TnkCd(sIdx) = "01"
            sIdx += 1
            TnkNam(sIdx) = "画地調整(分筆型)加算１区画" : TnkKbn(sIdx) = "1" : TnkCd(sIdx) = "02"
            sIdx += 1
            TnkNam(sIdx) = "画地調整　基本" : TnkKbn(sIdx) = "1" : TnkCd(sIdx) = "03"
            sIdx += 1
            TnkNam(sIdx) = "画地調整　加算１区画" : TnkKbn(sIdx) = "1" : TnkCd(sIdx) = "04"
            sIdx += 1
            TnkNam(sIdx) = "登記基準点測量" : TnkKbn(sIdx) = "2" : TnkCd(sIdx) = "01"
            sIdx += 1
            TnkNam(sIdx) = "多角点測量" : TnkKbn(sIdx) = "2" : TnkCd(sIdx) = "02"
            sIdx += 1
            TnkNam(sIdx) = "復元測量" : TnkKbn(sIdx) = "2" : TnkCd(sIdx) = "03"
            sIdx += 1
            TnkNam(sIdx) = "民有地　Ａ．立会確認" : TnkKbn(sIdx) = "3" : TnkCd(sIdx) = "01"
            sIdx += 1
            TnkNam(sIdx) = "民有地　Ｂ．測距検索" : TnkKbn(sIdx) = "3" : TnkCd(sIdx) = "02"
            sIdx += 1
            TnkNam(sIdx) = "民有地　Ｃ．特殊作業" : TnkKbn(sIdx) = "3" : TnkCd(sIdx) = "03"
            sIdx += 1
            TnkNam(sIdx) = "民有地　連絡調整・立会" : TnkKbn(sIdx) = "3" : TnkCd(sIdx) = "04"
            sIdx += 1
            TnkNam(sIdx) = "公共用地　Ａランク" : TnkKbn(sIdx) = "4" : TnkCd(sIdx) = "01"
            sIdx += 1
            TnkNam(sIdx) = "公共用地　Ｂランク" : TnkKbn(sIdx) = "4" : TnkCd(sIdx) = "02"
            sIdx += 1
            TnkNam(sIdx) = "公共用地　Ｃランク" : TnkKbn(sIdx) = "4" : TnkCd(sIdx) = "03"
            sIdx += 1
            TnkNam(sIdx) = "境界点測設" : TnkKbn(sIdx) = "5" : TnkCd(sIdx) = "01"
            sIdx += 1
            TnkNam(sIdx) = "境界標埋設" : TnkKbn(sIdx) = "5" : TnkCd(sIdx) = "02"
            sIdx += 1
            TnkNam(sIdx) = "引照点測量" : TnkKbn(sIdx) = "5" : TnkCd(sIdx) = "03"
            sIdx += 1
            TnkNam(sIdx) = "旅費" : TnkKbn(sIdx) = "9" : TnkCd(sIdx) = "01"
        Else
            ' For a building, the entries go into rows 16 to 18, in group "2". Rows 12 to 15 and
            ' 19 to 29 keep empty names and codes.
            sIdx = 15
            sIdx += 1
            TnkNam(sIdx) = "境界調査　Ａ．立会確認" : TnkKbn(sIdx) = "2" : TnkCd(sIdx) = "01"
            sIdx += 1
            TnkNam(sIdx) = "境界調査　Ｂ．測距検索" : TnkKbn(sIdx) = "2" : TnkCd(sIdx) = "02"
            sIdx += 1
            TnkNam(sIdx) = "境界調査　Ｃ．特殊作業" : TnkKbn(sIdx) = "2" : TnkCd(sIdx) = "03"
        End If

        ' SW 0 or below also resets the keys, re-enables them along with the combo, and disables
        ' TxtPre, TxtNxt and TxtKak. SW 1 leaves the keys as entered.
        If SW <= 0 Then
            For idx = 0 To MAXKEY
                WrkKey(idx) = 0
                TxtKey(idx).Text = "0"
                TxtKey(idx).Enabled = True
            Next
            CmbDat(0).Enabled = True

            TxtPre.Enabled = False
            TxtNxt.Enabled = False
            TxtKak.Enabled = False
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：全てのキー入力をコントロールする   
    '　引数：KeyAscii      - 押されたキーコード
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub Form_KeyPress(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                           Handles MyBase.KeyPress

        ' Any run-time error in this handler resumes with the next statement instead of being
        ' raised.
        On Error Resume Next

        Dim WrkPic As Integer
        Dim WrkMod As Integer

        ' No focus field recorded yet means there is no definition to check against, so the key
        ' passes unchecked.
        If FcsNam = "" Then Exit Sub
        If ActiveControl Is Nothing Then Exit Sub

        '-----------------------------------------------------------------------
        '　 入力項目によるキーコントロール
        '-----------------------------------------------------------------------
        '入力チェック
        If TypeOf Me.ActiveControl Is TextBox Then

            ' Enter and Tab are swallowed here because Form_KeyDown already handles navigation for
            ' them.
            If e.KeyChar = ChrW(Keys.Enter) Then
                e.Handled = True
            ElseIf e.KeyChar = ChrW(Keys.Tab) Then
                e.Handled = True
            ElseIf e.KeyChar = ChrW(Keys.Back) Then
                Exit Sub
            ElseIf System.Text.Encoding.Default.GetByteCount(DirectCast(Me.ActiveControl, TextBox).Text) - DirectCast(Me.ActiveControl, TextBox).SelectionLength >= DirectCast(Me.ActiveControl, TextBox).MaxLength Then
                Beep() : e.Handled = True
            Else
                Dim WSTR As String
                WSTR = e.KeyChar
                Select Case FcsNam
                    Case "Key"
                        WrkPic = SetKey(FcsInd).Set01
                        WrkMod = SetKey(FcsInd).Set06
                    Case "Dat"
                        WrkPic = SetDat(FcsInd).Set01
                        WrkMod = SetDat(FcsInd).Set06
                    Case "Kak"
                        ' Characters typed into the Kak field are marked handled.
                        e.Handled = True
                    Case Else
                        Exit Sub
                End Select
                ' ChkKpsSub decides whether the character fits the field, using the pic and mode
                ' values from its definition. When a non-text control such as the combo has focus,
                ' the Else branch marks every typed key handled.
                Call ZALBEFENStart.TxtObj.ChkKpsSub(DirectCast(Me.ActiveControl, TextBox), WrkPic, WrkMod, WSTR, e)
            End If
        Else : e.Handled = True
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：   全てのキー入力をコントロールする ( KeyUP & KeyDOWN )
    '-------------------------------------------------------------------------------
    Private Sub Form_KeyDown(ByVal sender As Object, _
                             ByVal e As System.Windows.Forms.KeyEventArgs) _
                           Handles MyBase.KeyDown

        ' In a grid, Enter resets everything and returns focus to key 0. Down skips all other
        ' handling so the grid can move its own selection.
        If TypeOf Me.ActiveControl Is DataGridView Then
            If e.KeyCode = Keys.Enter Then
                Call CLR_SUB(0)
                FcsInd = 0 : FcsNam = "Key"
                CSR_CTL = 0
                Call SET_CSR()
                e.Handled = True : Exit Sub
            ElseIf e.KeyCode = Keys.Down Then
                GoTo Form_KeyDown1
            End If
        End If
        ' Any other key press clears the second message line.
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""

        ' For the combo, Up and Down are not navigation keys, so they change the selection; Space
        ' toggles the list.
        If TypeOf Me.ActiveControl Is ComboBox Then
            If (e.KeyCode = Keys.Tab And e.Shift) _
            Or (e.KeyCode = Keys.Enter And e.Shift) Then
                Call CSR_BACK()
            End If
            If (e.KeyCode = Keys.Tab And Not e.Shift) _
            Or (e.KeyCode = Keys.Enter And Not e.Shift) Then
                Call CSR_NEXT()
            End If
            If e.KeyCode = Keys.Space Then
                DirectCast(Me.ActiveControl, ComboBox).DroppedDown = Not DirectCast(Me.ActiveControl, ComboBox).DroppedDown
            End If
        Else
            If e.KeyCode = Keys.Up _
            Or (e.KeyCode = Keys.Tab And e.Shift) _
            Or (e.KeyCode = Keys.Enter And e.Shift) Then
                Call CSR_BACK()
            End If
            If e.KeyCode = Keys.Down _
            Or (e.KeyCode = Keys.Tab And Not e.Shift) _
            Or (e.KeyCode = Keys.Enter And Not e.Shift) Then
                Call CSR_NEXT()
            End If
        End If

        ' ********* ファンクションキー制御 *********
        'ファンクションキー(F1 ... F12)は 112 ... 123 のキーコードを持つ
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            ' F1 maps to CmdFky(0) and F12 to CmdFky(11), so F9 gives index 8, the cancel key.
            ' Disabled buttons are ignored.
            If CmdFky(e.KeyCode - Keys.F1).Enabled = True Then
                CmdFky(e.KeyCode - Keys.F1).PerformClick()
            End If
        End If

        'エスケープキー
        If e.KeyCode = Keys.Escape Then
            ' Escape clicks the last button, the exit key.
            CmdFky(MAXFKY).PerformClick()
        End If

Form_KeyDown1:
        Exit Sub

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：前項目へ遷移する
    '-------------------------------------------------------------------------------
    Private Sub CSR_BACK()

        ' Moving back sets direction 1 and skips validation, so the user can always return to
        ' earlier fields.
        CSR_CTL = 1

        Call SET_CSR()        '項目遷移

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：次項目へ遷移する
    '-------------------------------------------------------------------------------
    Private Sub CSR_NEXT()

        Dim W_CHK As Integer
        CSR_CTL = 2

        ' Moving forward first runs DatSetFnc; a nonzero result keeps focus on the current field.
        W_CHK = DatSetFnc()

        If W_CHK = 0 Then
            Call SET_CSR()        '項目遷移
        End If

    End Sub


End Class
