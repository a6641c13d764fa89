' Sets up and drives a data-entry form that has two numeric input blocks, A with seven fields and
' B with six, plus a confirm box and a row of function-key buttons. Form_Load reads the case key
' from the command line and loads the fee control and the data. IntSetSub builds the per-field
' input rules, and CLR_SUB clears the screen. Each field keeps its value twice: as text in the
' TxtDtA/TxtDtB boxes and as a work value in WrkDtA/WrkDtB. TxtSetSub converts between the two,
' while key handlers, DatSetFnc and SET_CSR validate input and move focus using the shared FcsNam,
' FcsInd and CSR_CTL state.
Imports PELROTEC
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZalbefenToti
Partial Public Class TOTJB03F
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtPre As System.Windows.Forms.TextBox
    Friend WithEvents TxtNxt As System.Windows.Forms.TextBox
    Friend WithEvents TxtKak As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA04 As System.Windows.Forms.TextBox

    '----- 共通 -----
    Private SetDtA() As SetDef                              '設定情報
    ''' <summary>
    ''' One rule entry per B field (indexes 0 to 5), used the same way as SetDtA.
    ''' </summary>
    Private SetDtB() As SetDef                              '設定情報
    Private SyrKbn As Integer                               '処理区分
    ''' <summary>
    ''' Shadowed by the FInd parameter of TxtSetSub, so inside that method the name means the
    ''' parameter.
    ''' </summary>
    Private FInd As Integer                                 'Index
    ''' <summary>
    ''' Set by CSR_BACK, CSR_NEXT or the label clicks just before SET_CSR runs, which resets it to 0
    ''' afterwards. DatSetFnc only stores and reports a value when it is 2.
    ''' </summary>
    Private CSR_CTL As Integer                              '0:処理無し 1:バック 2:ネクスト
    Private RUNEXENM As String                              '呼出し元実行ファイル名   S64
    Private JikenKey0 As String                             '事件キー_0
    Private JikenKey1 As String                             '事件キー_1
    Private JikenKey2 As String                             '事件キー_2
    Private JikenKey3 As String                             '事件キー_3
    Private NENJI_KEY As Integer                            '年次キー
    Private GridWidth As Integer                            '用地調書グリッド幅
    '=================================================
    '   コントロールフォーカス･イベント　START
    '=================================================
    Private Sub CtrlTextLeaveEvent(sender As Object, e As System.EventArgs)
        If TypeOf sender Is System.Windows.Forms.TextBox Then
            ' Control names must follow the pattern Txt + three letters + digits. For example,
            ' "TxtDtA03" gives FcsNam "DtA" and FcsInd 3.
            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.White
            ' Mode 1 reformats the stored work value back into the box and then recalculates
            ' through LblSetSub, so leaving a field discards any unsaved edit.
            TxtSetSub(FcsNam, FcsInd, 1)
        End If
    End Sub

    Private Sub VBar_VisibleChanged(sender As Object, e As System.EventArgs)
        If GridBarSw Then
            If sender.Visible = True Then
                ' When the bar appears, the parent grows 17 pixels beyond GridWidth; when it
                ' hides, the parent returns to GridWidth. Nothing changes unless GridBarSw is set.
                sender.Parent.Width = GridWidth + 17
            Else
                sender.Parent.Width = GridWidth
            End If
        End If
    End Sub


    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ----- 起動時共通処理

        ArgsGenerate(System.Environment.CommandLine)

        SetEvent(Me)
        '
        If PG_StartUp(0) <> 0 Then
            ' Me.Close raises FormClosing, so the shared closing routine still runs before End
            ' terminates the process.
            End_Sub()
            End
        End If
        'コマンドライン引数取得
        Dim tmpArg As String = ExeArgument.ExeName.Trim()
        ' An empty program name is accepted only in debug mode. In that case the return target
        ' falls back to TOTJB01.EXE.
        If tmpArg.Equals("") Then
            'デバック実行（引数指定なし）の場合
            If ZALBEFENStart.appSettings.DebugMode = False Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                End_Sub()
                End
            End If
            RUNEXENM = "TOTJB01.EXE"
        Else
            '引数よりプログラムIDをセット
            If tmpArg.StartsWith("TOTJB") = True Then

                RUNEXENM = "TOTJB01"

                '上記に該当しない場合はシステムエラー
            Else

                'デバック用処理
                If ZALBEFENStart.appSettings.DebugMode = False Then
                    MsgBox("このプログラムは正しく起動されていません。")
                    End_Sub()
                    End
                End If

                ExeArgument.PgName = "TOTJB03"

            End If
        End If
        '

        If ZALBEFENStart.appSettings.DebugMode And ExeArgument.SendCode1 = "" Then
            ' Debug-only default case key, used when no send code was passed. Together these
            ' pieces form ReadCode "008" below.
            JikenKey0 = "2019"

            JikenKey1 = "01112"

            JikenKey2 = "0"
            JikenKey3 = "08"
            NENJI_KEY = 0
        Else
            '----- 事件キー取得 -----
            JikenKey0 = Mid(ExeArgument.SendCode1, 1, 4)    '年度　"2007"
            JikenKey1 = Mid(ExeArgument.SendCode1, 5, 5)    '事業　"SHI93"
            ' For example, "ABCD12345X67" gives "ABCD", "12345", "X" and "67".
            JikenKey2 = Mid(ExeArgument.SendCode1, 10, 1)   '年次
            ' SendCode1 is split into 4, 5, 1 and 2 characters at positions 1, 5, 10 and 11. Mid
            ' returns a shorter or empty piece when the code is shorter than 12 characters.
            JikenKey3 = Mid(ExeArgument.SendCode1, 11, 2)   '年次
            If ExeArgument.SendCode2 <> "" Then
                ' Integer.Parse throws if SendCode2 is not a whole number.
                NENJI_KEY = Integer.Parse(ExeArgument.SendCode2) '公募　
            Else
                NENJI_KEY = 0
            End If

        End If

        '初期値は非表示
        If (NENJI_KEY = 0) Then
            NendoBak.Visible = False
            NendoLbl.Visible = False
        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True
        End If

        '-----  事件選択タブ作成 -----

        JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 0)
        ' IntSetSub must run before CLR_SUB, because it allocates the WrkDtA/WrkDtB arrays that
        ' CLR_SUB zeroes.
        SyrKbn = 0

        '----- 初期処理 -----
        IntSetSub()

        '----- 用地調書スクロールバー作成 -----
        RyoukinControl1.PageNo = 2

        ' The control's keys are set before Dat_Get, and CLR_SUB(0) then reads IraiName and
        ' TiikiName from this control. DAT_GET runs last, on the cleared screen.
        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.ReadCode = JikenKey2 & JikenKey3

        '----- 用地調書データ反映 -----
        RyoukinControl1.Dat_Get(0)

        '----- 画面クリア -----
        CLR_SUB(0)
        '----- データ取得処理 -----
        DAT_GET(JikenKey2, JikenKey3)

        '----- Foucus設定 -----
        Me.ActiveControl = TxtDtA(0)


    End Sub

    '=================================================
    '   イベント - FormClosing
    '=================================================
    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' ----- 終了時処理（共通）

        Call ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)

        ' ----- 終了時処理（画面独自）

        SetDtA = Nothing
        SetDtB = Nothing
        ' The work arrays are dropped here too; IntSetSub re-creates them with ReDim.
        WrkDtA = Nothing
        WrkDtB = Nothing


    End Sub

    '=================================================
    '　サブルーチン - 終了処理
    '=================================================
    Private Sub End_Sub()

        Me.Close()

    End Sub

    '=================================================
    '　サブルーチン - 初期処理
    '=================================================
    Private Sub IntSetSub()


        ' Clears the display arrays as well as the rule arrays before rebuilding the rules.
        SetDtA = Nothing
        DspDtA = Nothing
        SetDtB = Nothing
        DspDtB = Nothing

        ' A covers indexes 0–6 and B covers 0–5. These bounds match every loop in this file.
        ReDim SetDtA(6)
        ReDim SetDtB(5)

        ReDim WrkDtA(6)
        ReDim WrkDtB(5)

        Dim i As Integer
        For i = 0 To 6
            With SetDtA(i)
                ' A3 and A6 (unit price, per the messages below) get the wide range of ±99999999.
                ' All other A fields are limited to ±999.
                If i = 0 OrElse i = 1 OrElse i = 2 OrElse i = 4 OrElse i = 5 Then
                    .Set01 = 1                          '1:桁数 2:タイプ
                    .Set02 = 9                          '1:数字 2:英字
                    .Set03 = -999                       '小数点以外の最小値
                    .Set04 = 999                        '小数点以外の最大値
                    .Set05 = 0                          '小数点以下の桁数
                    .Set06 = 1                          '1:移動可 2:移動不可
                    .Set07 = 6                          'Max長
                    .Set08 = "911 , "
                Else
                    .Set01 = 1                          '1:桁数 2:タイプ Byte
                    .Set02 = 9                          '1:数字 2:英字
                    .Set03 = -99999999                  '小数点以外の最小値
                    .Set04 = 99999999                   '小数点以外の最大値
                    .Set05 = 0                          '小数点以下の桁数
                    .Set06 = 1                          '1:移動可 2:移動不可
                    .Set07 = 6                         'Max長
                    .Set08 = "911 , "
                End If
            End With
        Next
        For i = 0 To 5
            With SetDtB(i)
                ' The same split applies to B: B2 and B5 are unit-price fields with the wide
                ' range, and the rest are limited to ±999.
                If i = 0 OrElse i = 1 OrElse i = 3 OrElse i = 4 Then
                    .Set01 = 1                          '1:桁数 2:タイプ
                    .Set02 = 9                          '1:数字 2:英字
                    .Set03 = -999                       '小数点以外の最小値
                    .Set04 = 999                        '小数点以外の最大値
                    .Set05 = 0                          '小数点以下の桁数
                    .Set06 = 1                          '1:移動可 2:移動不可
                    .Set07 = 6                         'Max長
                    .Set08 = "911 , "
                Else
                    .Set01 = 1                          '1:桁数 2:タイプ Byte
                    .Set02 = 9                          '1:数字 2:英字
                    .Set03 = -99999999                  '小数点以外の最小値
                    .Set04 = 99999999                   '小数点以外の最大値
                    .Set05 = 0                          '小数点以下の桁数
                    .Set06 = 1                          '1:移動可 2:移動不可
                    .Set07 = 6                         'Max長
                    .Set08 = "911 , "
                End If
            End With
        Next


        ' These prompts are keyed by control name, one per input box, so a renamed box loses its
        ' prompt.
        ctlInpMsg = New Hashtable()
        ctlInpMsg.Add("TxtDtA00", "分筆前の筆数を入力して下さい。")
        ctlInpMsg.Add("TxtDtA01", "分筆後の筆数を入力して下さい。")
        ctlInpMsg.Add("TxtDtA02", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtDtA03", "単価を入力して下さい。")
        ctlInpMsg.Add("TxtDtA04", "同加算区画数を入力して下さい。")
        ctlInpMsg.Add("TxtDtA05", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtDtA06", "単価を入力して下さい。")
        ctlInpMsg.Add("TxtDtB00", "分筆後の筆数を入力して下さい。")
        ctlInpMsg.Add("TxtDtB01", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtDtB02", "単価を入力して下さい。")
        ctlInpMsg.Add("TxtDtB03", "同加算区画数を入力して下さい。")
        ctlInpMsg.Add("TxtDtB04", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtDtB05", "単価を入力して下さい。")


        ' Only when AccKbn is 0 do the three update keys get captions; otherwise they stay blank.
        If ExeArgument.AccKbn = 0 Then
            CmdFky(0).Text = ControlChars.CrLf & "更新･基本"
            CmdFky(1).Text = ControlChars.CrLf & ""
            CmdFky(2).Text = ControlChars.CrLf & "更　新"

        Else
            CmdFky(0).Text = ControlChars.CrLf & ""
            CmdFky(1).Text = ControlChars.CrLf & ""
            CmdFky(2).Text = ControlChars.CrLf & ""

        End If
        CmdFky(3).Text = ControlChars.CrLf & ""
        CmdFky(4).Text = ControlChars.CrLf & ""
        CmdFky(5).Text = ControlChars.CrLf & ""
        CmdFky(6).Text = ControlChars.CrLf & "前画面"
        CmdFky(7).Text = ControlChars.CrLf & "次画面"
        CmdFky(8).Text = ControlChars.CrLf & "取　消"
        CmdFky(9).Text = ControlChars.CrLf & ""
        CmdFky(10).Text = ControlChars.CrLf & ""
        CmdFky(MAXFKY).Text = ControlChars.CrLf & "基本へ"

        ToolTip1.IsBalloon = False
        ToolTip1.SetToolTip(CmdFky(0), "更新して基本事項画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(2), "更新します")
        ToolTip1.SetToolTip(CmdFky(6), "更新して資料調査等画面に戻ります")
        ' Key 7's tooltip depends on JikenKey2. Values other than "0" and "1" leave it without a
        ' tooltip.
        Select Case JikenKey2
            Case "0"
                ToolTip1.SetToolTip(CmdFky(7), "更新して基本測量画面に進みます")
            Case "1"
                ToolTip1.SetToolTip(CmdFky(7), "更新して境界調査画面に進みます")
        End Select
        ToolTip1.SetToolTip(CmdFky(8), "編集した内容を取り消します")

        ToolTip1.SetToolTip(CmdFky(MAXFKY), "更新せず基本事項画面に戻ります")

        ' Tabindex
        Dim TabInd As Integer = 0
        ' Tab order runs A fields, B fields, TxtPre, all function keys, TxtNxt, then TxtKak.
        ' TabStop is turned off on all of these except TxtKak, because Tab and Enter are routed
        ' through Form_KeyDown and SET_CSR instead.
        For i = 0 To 6
            TxtDtA(i).TabIndex = TabInd : TabInd += 1
            TxtDtA(i).TabStop = False
        Next
        For i = 0 To 5
            TxtDtB(i).TabIndex = TabInd : TabInd += 1
            TxtDtB(i).TabStop = False
        Next

        TxtPre.TabIndex = TabInd : TabInd += 1 : TxtPre.TabStop = False
        For i = 0 To MAXFKY
            CmdFky(i).TabIndex = TabInd : TabInd += 1
            CmdFky(i).TabStop = False
            CmdFky(i).Font = New Font(CmdFky(i).Font.FontFamily, 10)
        Next
        TxtNxt.TabIndex = TabInd : TabInd += 1 : TxtNxt.TabStop = False

        TxtKak.TabIndex = TabInd : TabInd += 1

    End Sub
    '=================================================
    '　サブルーチン - 画面クリア処理
    '=================================================
    Private Sub CLR_SUB(ByVal SW As Integer)

        Dim i As Integer


        ' Every box is disabled here; a box only accepts focus through SET_CSR or a label click
        ' after something enables it again.
        For i = 0 To 6
            WrkDtA(i) = 0
            TxtDtA(i).Text = ""
            TxtDtA(i).Enabled = False
        Next
        For i = 0 To 5
            WrkDtB(i) = 0
            TxtDtB(i).Text = ""
            TxtDtB(i).Enabled = False
        Next
        For i = 0 To 3
            LblDtC(i).Text = "0"
        Next
        LblDpA(0).Text = ""
        LblDpA(1).Text = ""

        LblMsg(0).Text = ""
        LblMsg(1).Text = ""
        ' SW 0 or less also refreshes the header labels, disables the side boxes and resets
        ' SyrKbn. A positive SW clears only the data fields and messages.
        If SW <= 0 Then
            For i = 0 To 2
                LblDsp(i).Text = ""
            Next
            LblDsp(0).Text = JikenKey0 & "-" & JikenKey1
            LblDsp(1).Text = RyoukinControl1.IraiName
            LblDsp(2).Text = RyoukinControl1.TiikiName
            TxtPre.Enabled = False
            TxtNxt.Enabled = False

            TxtKak.Enabled = False

            SyrKbn = 0
        End If
    End Sub


    '=================================================
    '   イベント - KeyPress (Form)
    '=================================================
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '   KE.KeyChar : 入力されたキャラクター
        '   タブ･改行は無効
        '
        Dim fMax As Integer                                         '入力項目の最大桁数
        Dim chk As String

        Dim FixInt As Integer                                       '入力項目の固定小数点以外の桁数
        Dim FixDec As Integer                                       '入力項目の固定小数点以下の桁数

        ' Errors are ignored for the whole handler, so a bad FcsInd or missing rule entry leaves
        ' the key unfiltered instead of raising an error.
        On Error Resume Next

        If FcsNam = "" Then Exit Sub

        '
        If TypeOf Me.ActiveControl Is System.Windows.Forms.TextBox Then

            ' Enter and Tab are swallowed here because Form_KeyDown already turned them into focus
            ' moves.
            If e.KeyChar = vbCr Then
                e.Handled = True
            ElseIf e.KeyChar = vbTab Then
                e.Handled = True
            ElseIf e.KeyChar = vbBack Then
            Else

                fMax = CType(Me.ActiveControl, TextBox).MaxLength
                ' The length limit counts bytes in the system default encoding and ignores
                ' selected text, which typing will replace. For example, with MaxLength 6,
                ' "123456" and no selection gives 6 - 0 >= 6, so the key is rejected; selecting
                ' two characters gives 4, so the key is allowed.
                If System.Text.Encoding.Default.GetByteCount(CType(Me.ActiveControl, TextBox).Text) - CType(Me.ActiveControl, TextBox).SelectionLength >= fMax Then
                    Beep()
                    e.Handled = True
                Else
                    '入力されたキャラクター
                    chk = e.KeyChar.ToString


                    Select Case FcsNam
                        Case "DtA"
                            ' The shared key checker receives Set01 and Set06 of the focused
                            ' field's rule as its two digit parameters.
                            FixInt = SetDtA(FcsInd).Set01
                            FixDec = SetDtA(FcsInd).Set06
                        Case "DtB"
                            FixInt = SetDtB(FcsInd).Set01
                            FixDec = SetDtB(FcsInd).Set06
                        ' The confirm box takes no typed characters. The call below still runs
                        ' with both digit parameters left at 0.
                        Case "Kak"
                            '入力値を認めない。
                            e.Handled = True
                    End Select

                    Call ZALBEFENStart.TxtObj.ChkKpsSub(CType(Me.ActiveControl, TextBox), FixInt, FixDec, chk, e)

                End If

            End If

        Else
            'テキストボックス以外はEnter、タブを認めない。
            e.Handled = True
        End If

    End Sub

    '=================================================
    '   イベント - KeyDown (Form)
    '=================================================
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '   KE.KeyCode / KE.Shift

        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""

        ' In a combo box, only Tab and Enter move focus, so Up and Down still change the
        ' selection. Other controls also treat Up as back and Down as forward.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then

            If (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then
                CSR_BACK()
            End If

            If (e.KeyCode = Keys.Tab And e.Shift = False) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then
                CSR_NEXT()
            End If
        Else
            If e.KeyCode = Keys.Up Or (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then
                CSR_BACK()
            End If

            If e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Tab And e.Shift = False) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then
                CSR_NEXT()
            End If

        End If

        '
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            ' F1 to F12 map to CmdFky(0) to CmdFky(11); for example, F8 presses CmdFky(7).
            ' Disabled buttons are skipped.
            If CmdFky(e.KeyCode - Keys.F1).Enabled = True Then
                CmdFky(e.KeyCode - Keys.F1).PerformClick()
            End If
        End If
        '
        If e.KeyCode = Keys.Escape Then
            ' Escape always presses the last function key, which returns without updating.
            CmdFky(MAXFKY).PerformClick()
        End If

    End Sub
    '-------------------------------------------------
    '   前項目遷移
    '-------------------------------------------------
    Private Sub CSR_BACK()
        ' Moving back skips validation, so an invalid entry can be left behind; it is then
        ' reformatted from the stored value when the field is left.
        CSR_CTL = 1
        Call SET_CSR()

    End Sub
    '-------------------------------------------------
    '   次項目遷移
    '-------------------------------------------------
    Private Sub CSR_NEXT()
        CSR_CTL = 2
        ' Moving forward happens only when the current field passes validation.
        If DatSetFnc() = 0 Then
            Call SET_CSR()
        End If

    End Sub

    '-------------------------------------------------
    '   遷移先項目設定
    '-------------------------------------------------
    Private Sub SET_CSR()
        ' The routing below is the keyboard order. Forward: A2 jumps to A4, A5 and A6 go to B0, B1
        ' jumps to B3, and B4 and B5 go to TxtKak. Back: A4 goes to A2, B0 goes to A5, and B3 goes
        ' to B1. As a result, the unit-price fields A3, A6, B2 and B5 are never reached by keys.
        ' Back from A0 stays on A0.
        Me.ActiveControl.TabStop = False
        Select Case FcsNam
            Case "DtA"
                Select Case CSR_CTL
                    Case 1
                        Select Case FcsInd
                            Case 0
                                Focus_Set(TxtDtA(0))
                            Case 4
                                Focus_Set(TxtDtA(FcsInd - 2))
                            Case Else
                                Focus_Set(TxtDtA(FcsInd - 1))
                        End Select
                    Case 2
                        Select Case FcsInd
                            Case 2
                                Focus_Set(TxtDtA(FcsInd + 2))
                            Case 5, 6
                                Focus_Set(TxtDtB(0))
                            Case Else
                                Focus_Set(TxtDtA(FcsInd + 1))
                        End Select
                    ' CSR_CTL 0 comes from the label clicks below and just refocuses the current
                    ' index.
                    Case Else
                        Focus_Set(TxtDtA(FcsInd))
                End Select
            Case "DtB"
                Select Case CSR_CTL
                    Case 1
                        Select Case FcsInd
                            Case 0
                                Focus_Set(TxtDtA(5))
                            Case 3
                                Focus_Set(TxtDtB(FcsInd - 2))
                            Case Else
                                Focus_Set(TxtDtB(FcsInd - 1))
                        End Select
                    Case 2
                        Select Case FcsInd
                            Case 1
                                Focus_Set(TxtDtB(FcsInd + 2))
                            Case 4, 5
                                Focus_Set(TxtKak)
                            Case Else
                                Focus_Set(TxtDtB(FcsInd + 1))
                        End Select
                    Case Else
                        Focus_Set(TxtDtB(FcsInd))
                End Select
            Case "Kak", "Cmd"
                Select Case CSR_CTL
                    Case 1
                        Focus_Set(TxtDtB(4))
                    ' Forward from the confirm box goes to CmdFky(7), while forward from any
                    ' button goes to CmdFky(0).
                    Case 2
                        If FcsNam = "Kak" Then
                            Focus_Set(CmdFky(7))
                        Else
                            Focus_Set(CmdFky(0))
                        End If
                    Case Else
                        Focus_Set(CmdFky(FcsInd))
                End Select

        End Select
        ' Reset so that the next SET_CSR call without a direction refocuses in place.
        CSR_CTL = 0
    End Sub
    '-------------------------------------------------
    '   項目支度終了後処理
    '   戻り値 0:OK 0<>NG
    '-------------------------------------------------

    Private Function DatSetFnc() As Integer
        Dim RTN_STS As Integer
        Dim Msg_Flg As String
        Dim SAV_IND As Integer
        Dim SAV_NAM As String
        Dim rtnsts As Integer
        RTN_STS = 0
        Msg_Flg = ""
        ' The focus name and index are saved here and restored on exit, so SET_CSR navigates from
        ' the field that was validated.
        SAV_IND = FcsInd
        SAV_NAM = FcsNam
        rtnsts = 0
        LblMsg(1).Text = ""

        Select Case FcsNam
            Case "DtA"
                rtnsts = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtA(FcsInd), SetDtA, FcsInd)

                If rtnsts = 0 Then
                    Select Case FcsInd
                        Case 1    '分筆後の筆数
                            ' The check compares against the stored value before TxtSetSub mode 2
                            ' overwrites it, so the block below runs only on a real change.
                            If Val(TxtDtA(FcsInd).Text) <> Val(WrkDtA(FcsInd)) Then
                                '分筆前と分筆後で筆数が異なる場合、同加算区画数へ差分データをセット
                                '分筆前と分筆後の筆数が等しければ同加算区画数は０
                                If Val(TxtDtA(FcsInd).Text) <> Val(WrkDtA(0)) And Val(TxtDtA(FcsInd).Text) >= Val(WrkDtA(0)) Then
                                    '分筆前 WrkDtA(0)
                                    '分筆後 TxtDtA(FcsInd)
                                    WrkDtA(4) = Val(TxtDtA(FcsInd).Text) - Val(WrkDtA(0))
                                ElseIf Val(TxtDtA(FcsInd).Text) >= Val(WrkDtA(0)) Then
                                    WrkDtA(4) = 0
                                End If

                                Call TxtSetSub("DtA", 4, 1)
                            End If

                        Case 2
                            If Val(TxtDtA(FcsInd).Text) <> Val(WrkDtA(FcsInd)) Then
                                ' A change to A2 is copied into A5, which carries the same rate
                                ' prompt, and A5 is then redisplayed and recalculated.
                                WrkDtA(5) = TxtDtA(FcsInd).Text
                                Call TxtSetSub("DtA", 5, 1)
                            End If
                        Case 0

                    End Select
                End If
            Case "DtB"
                rtnsts = PELROTEC.ZALBEFENStart.TxtObj.ChkDatFnc(TxtDtB(FcsInd), SetDtB, FcsInd)

            Case Else
        End Select

        ' A result is stored or reported only on a forward move. Code 0 commits the text to the
        ' work array through mode 2; codes 1 and 2 show a message and block the move.
        If CSR_CTL = 2 Then
            Select Case rtnsts

                Case 0
                    RTN_STS = 0
                    Call TxtSetSub(FcsNam, FcsInd, 2)
                Case 1
                    RTN_STS = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"

                Case 2
                    RTN_STS = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"

                Case -1
                    RTN_STS = 1
                    LblMsg(1).Text = Msg_Flg

                Case Else
            End Select
        End If


Proc_Exit:

        '項目の背景色を元に戻す
        Select Case FcsNam
            Case "DtA"
                ' Restores the field's normal look after validation, whatever the result.
                Sel_Set(TxtDtA(FcsInd))
            Case "DtB"
                Sel_Set(TxtDtB(FcsInd))
        End Select

        FcsNam = SAV_NAM
        FcsInd = SAV_IND
        Return RTN_STS

    End Function
    '-------------------------------------------------
    '   テキスト表示設定
    '-------------------------------------------------
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        Dim Fval As Object
        Dim Fmt As String


        ' Names other than DtA and DtB leave Fval empty and assign nothing.
        Fval = ""

        Select Case FNam
            Case "DtA"
                Fmt = SetDtA(FInd).Set08
            Case "DtB"
                Fmt = SetDtB(FInd).Set08
            Case Else
                Fmt = ""
        End Select

        ' テキスト表示
        Select Case SW
            ' Modes 0 and 1 format the work value for display through Set08. Mode 2 goes the other
            ' way, converting the box text into a stored value.
            Case 0, 1
                Select Case FNam
                    Case "DtA"
                        Fval = WrkDtA(FInd)
                    Case "DtB"
                        Fval = WrkDtB(FInd)
                End Select
                Fval = PELROTEC.ZALBEFENStart.TxtObj.TxtDspSub(Fval, Fmt, SW)

            Case 2
                Select Case FNam
                    Case "DtA"
                        Fval = TxtDtA(FInd).Text
                    Case "DtB"
                        Fval = TxtDtB(FInd).Text
                End Select
                Fval = PELROTEC.ZALBEFENStart.TxtObj.TxtBufSub(Fval, Fmt)

        End Select


        ' テキストボックス表示
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "DtA"
                        TxtDtA(FInd).Text = Fval
                    Case "DtB"
                        TxtDtB(FInd).Text = Fval

                End Select
            Case 2
                Select Case FNam
                    Case "DtA"
                        WrkDtA(FInd) = Fval
                    Case "DtB"
                        WrkDtB(FInd) = Fval
                End Select
        End Select

        ' Only mode 1 triggers a recalculation; mode 2 is followed by navigation instead.
        If SW = 1 Then
            LblSetSub(FNam, FInd)
        End If

        Exit Sub
    End Sub
    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
        Select Case FNam
            Case "DtA", "DtB"
                ' Any A or B change recalculates through Calc_Sub; other names do nothing.
                Calc_Sub()
            Case Else
        End Select

    End Sub
    Private Sub LblBkA_Click(sender As Object, e As EventArgs) Handles LblBkA00.Click, LblBkA01.Click, LblBkA02.Click, LblBkA03.Click, LblBkA04.Click, LblBkA05.Click, LblBkA06.Click
        Dim Index As Integer
        ' For example, "LblBkA03" reduces to "03", so Val gives 3. This click is what lets the
        ' user reach fields that the keyboard order in SET_CSR skips.
        Index = Val(Replace(sender.name, "LblBkA", ""))
        If TxtDtA(Index).Enabled = True Then
            FcsNam = "DtA"
            FcsInd = Index
            CSR_CTL = 0
            ' CSR_CTL 0 makes SET_CSR refocus this field without validating the one being left.
            Call SET_CSR()
        End If
    End Sub
    Private Sub LblBkB_Click(sender As Object, e As EventArgs) Handles LblBkB02.Click, LblBkB01.Click, LblBkB00.Click, LblBkB05.Click, LblBkB04.Click, LblBkB03.Click
        Dim Index As Integer
        ' Works like the A labels: "LblBkB05" gives index 5, and only enabled boxes take focus.
        Index = Val(Replace(sender.name, "LblBkB", ""))
        If TxtDtB(Index).Enabled = True Then
            FcsNam = "DtB"
            FcsInd = Index
            CSR_CTL = 0
            Call SET_CSR()
        End If
    End Sub

End Class
