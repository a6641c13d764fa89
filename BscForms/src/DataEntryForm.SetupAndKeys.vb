' Drives a numeric data-entry screen made of three groups (Ta, Tb, Tc) of five rows, each row
' holding three text boxes. Form_Load reads the command line, checks which executable launched the
' form, builds a four-part key from SendCode1 (or fixed values in debug mode), and passes that key
' to a new tab and to RyoukinControl1. It then calls IntSetSub, which allocates the settings and
' work arrays, and CLR_SUB, which fills them, so that order must be kept. The leave, click,
' key-press and key-down handlers share FocusName and FocusIndex, taken from control names, to
' choose the per-field settings and to move the cursor through SET_CSR.
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZalbefenToti
Imports PELROTEC.ZALBEFENStart

Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the field and row from the control name, which must be "Txt", then a three-character
    ''' field, then a numeric row. For example "TxtTb203" gives FocusName "Tb2" and FocusIndex 3.
    ''' Integer.Parse throws if the suffix is missing or not a number.
    ''' </summary>
    Private Sub CtrlTextLeaveEvent(sender As Object, e As EventArgs)
        If TypeOf sender Is TextBox Then
            FocusName = sender.name.ToString.Substring(3, 3)  '数値入力コントロール名
            FocusIndex = Integer.Parse(sender.name.ToString.Substring(6))                     'フィールドではない数値入力の配列INDEX
            sender.BackColor = Color.White
            TxtSetSub(FocusName, FocusIndex, 1)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless GridBarSw is set. Otherwise it adds 17 pixels to the parent's width
    ''' while the scroll bar is shown, and drops back to GridWidth when it is hidden.
    ''' </summary>
    Private Sub VBar_VisibleChanged(sender As Object, e As EventArgs)
        If GridBarSw Then
            If CType(sender, VScrollBar).Visible = True Then
                CType(sender, VScrollBar).Parent.Width = GridWidth + 17
            Else
                CType(sender, VScrollBar).Parent.Width = GridWidth
            End If
        End If
    End Sub

    Private Sub LblBak_Click(sender As Object, e As EventArgs)
        Dim wNum As String
        ' The last two characters of the label name give the row. The rest of the name, with those
        ' digits and "Lbl" removed, gives the field. For example "LblTb102" gives row 2, then
        ' "LblTb1", then "Tb1", then "b1", and finally "Tb1".
        wNum = Microsoft.VisualBasic.Right(sender.name, 2)
        Dim wIdx As Integer = CInt(Val(wNum))
        Dim wLbl = sender.name.ToString.Replace(wNum, "").Replace("Lbl", "")
        wLbl = String.Format("T{0}", Microsoft.VisualBasic.Right(wLbl, 2))
        ' Focus only moves when the matching text box is enabled. CursorControl 0 asks SET_CSR for
        ' a direct jump, while CSR_BACK uses 1 and CSR_NEXT uses 2.
        If TxtTbCast(wLbl, wIdx).Enabled = True Then
            FocusName = wLbl
            FocusIndex = wIdx
            CursorControl = 0
            SET_CSR()
        End If

    End Sub

    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Must run first, because every ExeArgument value read below comes from this parse.
        ArgsGenerate(System.Environment.CommandLine)

        SetEvent(Me)                                            '全コントロールにイベントを追加

        ' A nonzero start-up result closes the form and then ends the process at once.
        If PG_StartUp(0) <> 0 Then
            End_Sub()
            End
        End If

        Dim execnm As String = ExeArgument.ExeName.Trim

        ' Outside debug mode, an empty executable name stops the program. In debug mode RUNEXENM
        ' gets a default, which FormClosingFunc receives later.
        If ExeArgument.ExeName.Trim.Equals("") Then
            If Not appSettings.DebugMode Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                End_Sub()
                End
            Else
                RUNEXENM = "TOTJB01.EXE"
            End If
        ElseIf execnm.StartsWith("TOTJB") Then         'TOTJB01 - TOTJB13,TOTJB16で起動させる
            ' Any name starting with "TOTJB" maps to the same RUNEXENM, whatever its suffix.
            RUNEXENM = "TOTJB01"
        Else
            If Not appSettings.DebugMode Then
                MsgBox("このプログラムは正しく起動されていません。")
                End_Sub()
                End
            Else
                ' This debug path sets PgName but leaves RUNEXENM unassigned here.
                ExeArgument.PgName = "TOTJB06"
            End If
        End If

        ' SendCode1 is cut by position: characters 1–4, 5–9, 10 and 11–12, twelve characters in
        ' all. Mid returns shorter or empty parts when the string is short, so a short code gives
        ' partial keys instead of an error.
        If appSettings.DebugMode And ExeArgument.SendCode1 = "" Then
            JikenKey0 = "2019"          '事件キー(年度）
            JikenKey1 = "01112"             '事件キー(番号）
            JikenKey2 = "0"         '事件キー(0:通常)
            JikenKey3 = "08"
            NENJI_KEY = 0
        Else
            JikenKey0 = Mid(ExeArgument.SendCode1, 1, 4)              '事件キー(年度）
            JikenKey1 = Mid(ExeArgument.SendCode1, 5, 5)              '事件キー(番号）
            JikenKey2 = Mid(ExeArgument.SendCode1, 10, 1)              '事件キー(0:通常)
            JikenKey3 = Mid(ExeArgument.SendCode1, 11, 2)                 '事件キー(符号)
            If ExeArgument.SendCode2 <> "" Then
                ' Integer.Parse throws on a non-numeric SendCode2. An empty SendCode2 means 0.
                NENJI_KEY = Integer.Parse(ExeArgument.SendCode2)
            Else
                NENJI_KEY = 0
            End If
        End If
        '=================================================================
        If NENJI_KEY = 0 Then
            ' The year label pair is shown only when NENJI_KEY is nonzero.
            NendoBak.Visible = False
            NendoLbl.Visible = False
        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True
        End If

        '新規呼出し時にタブ作成
        JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 0)

        ' CLR_SUB(0) below also resets this value.
        ProcessingKind = 0                  '処理区分初期化(新規作成時は基本のみ作成の為)

        ' Must come before CLR_SUB, which writes into the arrays and Hashtable created here.
        IntSetSub()         '画面初期化

        '領収書タブにキーをもたす
        RyoukinControl1.PageNo = 6
        ' The keys and Dat_Get(0) must come before CLR_SUB(0), which copies IraiName and TiikiName
        ' from this control into LblDsp.
        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.ReadCode = JikenKey2 & JikenKey3
        RyoukinControl1.Dat_Get(0)

        CLR_SUB(0)          '画面クリア
        ' Runs after the clear so the loaded data is not wiped.
        DAT_GET(JikenKey2, JikenKey3)      '土地所有者データ取得
        Me.ActiveControl = TxtTa0(0)      '初期フォーカス設定

    End Sub

    Private Sub Form_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Receives RUNEXENM, set in Form_Load, before the settings and work arrays are released.
        FormClosingFunc(Me, RUNEXENM)

        SetTa0 = Nothing
        SetTa1 = Nothing
        SetTa2 = Nothing
        TaQuantity = Nothing
        TaKagen = Nothing
        TaTanka = Nothing
        SetTb0 = Nothing
        SetTb1 = Nothing
        SetTb2 = Nothing
        TbQuantity = Nothing
        TbKagen = Nothing
        TbTanka = Nothing
        SetTc0 = Nothing
        SetTc1 = Nothing
        SetTc2 = Nothing
        TcQuantity = Nothing
        TcKagen = Nothing
        TcTanka = Nothing
    End Sub

    '
    '   終　了　処　理
    '
    Private Sub End_Sub()


        ' Closing raises FormClosing, so FormClosingFunc runs on this path too. The callers in
        ' Form_Load then follow it with End.
        Me.Close()  '### 20240108 ADD ###

    End Sub

    '
    '   初期設定(SET定義・KEYINF定義)
    '
    Private Sub IntSetSub()
        ' Releases and reallocates every array. ReDim (4) gives five elements, one per row 0–4,
        ' and ReDim (7) gives eight work elements, 0–7, which matches the loop in CLR_SUB.
        Dim wCntF As Integer
        'SET定義(初期化)
        SetTa0 = Nothing
        SetTa1 = Nothing
        SetTa2 = Nothing
        TaQuantity = Nothing
        TaKagen = Nothing
        TaTanka = Nothing
        SetTb0 = Nothing
        SetTb1 = Nothing
        SetTb2 = Nothing
        TbQuantity = Nothing
        TbKagen = Nothing
        TbTanka = Nothing
        SetTc0 = Nothing
        SetTc1 = Nothing
        SetTc2 = Nothing
        TcQuantity = Nothing
        TcKagen = Nothing
        TcTanka = Nothing

        ReDim SetTa0(4)
        ReDim SetTa1(4)
        ReDim SetTa2(4)
        ReDim SetTb0(4)
        ReDim SetTb1(4)
        ReDim SetTb2(4)
        ReDim SetTc0(4)
        ReDim SetTc1(4)
        ReDim SetTc2(4)

        ReDim TaQuantity(7)
        ReDim TaKagen(7)
        ReDim TaTanka(7)
        ReDim TbQuantity(7)
        ReDim TbKagen(7)
        ReDim TbTanka(7)
        ReDim TcQuantity(7)
        ReDim TcKagen(7)
        ReDim TcTanka(7)

        ' Every row gets the same settings per column. Column 0 accepts -999 to 999, column 1
        ' accepts 0 to 999, and column 2 accepts -99999999 to 99999999, all with width 6.
        ' Form_KeyPress passes Set01 and Set06 on to ChkKpsSub.
        For wCntF = 0 To 4
            With SetTa0(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = -999                    '入力最小値
                .Set04 = 999                     '入力最大値
                .Set05 = 0                      '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                      '指定幅(全体)
                .Set08 = "911 , "               'エディット
            End With
            With SetTa1(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = 0                       '入力最小値
                .Set04 = 999                     '入力最大値
                .Set05 = 0                      '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                     '指定幅(全体)
                .Set08 = "911   "                  'エディット
            End With
            With SetTa2(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = -99999999               '入力最小値
                .Set04 = 99999999                '入力最大値
                .Set05 = 0                       '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                     '指定幅(全体)
                .Set08 = "911 , "               'エディット
            End With
            With SetTb0(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = -999                   '入力最小値
                .Set04 = 999                    '入力最大値
                .Set05 = 0                      '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                     '指定幅(全体)
                .Set08 = "911 , "                'エディット
            End With
            With SetTb1(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = 0                       '入力最小値
                .Set04 = 999                    '入力最大値
                .Set05 = 0                      '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                     '指定幅(全体)
                .Set08 = "911   "                    'エディット
            End With
            With SetTb2(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = -99999999               '入力最小値
                .Set04 = 99999999                '入力最大値
                .Set05 = 0                       '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                     '指定幅(全体)
                .Set08 = "911 , "                'エディット
            End With
            With SetTc0(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = -999                   '入力最小値
                .Set04 = 999                    '入力最大値
                .Set05 = 0                      '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                     '指定幅(全体)
                .Set08 = "911 , "                'エディット
            End With
            With SetTc1(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = 0                       '入力最小値
                .Set04 = 999                    '入力最大値
                .Set05 = 0                      '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                     '指定幅(全体)
                .Set08 = "911   "                    'エディット
            End With
            With SetTc2(wCntF)
                .Set01 = 1                      '入力限度・－＋
                .Set02 = 11                      'Ｆｋｙ
                .Set03 = -99999999               '入力最小値
                .Set04 = 99999999                '入力最大値
                .Set05 = 0                       '初期表示値
                .Set06 = 1                      '定型(0:数値型 1:数値設定)
                .Set07 = 6                     '指定幅(全体)
                .Set08 = "911 , "                'エディット
            End With
        Next
        ' A new Hashtable on each call means Add never meets a key left from an earlier call. Keys
        ' are the control names with a two-digit row. For example i=3 maps "TxtTc203" to the
        ' unit-price message and "TxtTb103" to the adjustment-rate message.
        ctlInpMsg = New Hashtable

        Dim ctlKey As String = ""
        Dim m1 = "数量を入力して下さい。"
        Dim m2 = "加減率を入力して下さい。"
        Dim m3 = "単価を入力して下さい。"


        For i As Integer = 0 To 4
            ctlKey = i.ToString("D2")
            ctlInpMsg.Add(String.Format("TxtTa0{0}", ctlKey), m1)
            ctlInpMsg.Add(String.Format("TxtTa1{0}", ctlKey), m2)
            ctlInpMsg.Add(String.Format("TxtTa2{0}", ctlKey), m3)
            ctlInpMsg.Add(String.Format("TxtTb0{0}", ctlKey), m1)
            ctlInpMsg.Add(String.Format("TxtTb1{0}", ctlKey), m2)
            ctlInpMsg.Add(String.Format("TxtTb2{0}", ctlKey), m3)
            ctlInpMsg.Add(String.Format("TxtTc0{0}", ctlKey), m1)
            ctlInpMsg.Add(String.Format("TxtTc1{0}", ctlKey), m2)
            ctlInpMsg.Add(String.Format("TxtTc2{0}", ctlKey), m3)
        Next

        ' All three scroll bars run from 0 to 12, and CLR_SUB puts each back to 0.
        VSBar1.Minimum = 0
        VSBar1.Maximum = 12

        VSBar2.Minimum = 0
        VSBar2.Maximum = 12

        VSBar3.Minimum = 0
        VSBar3.Maximum = 12

        ' F1 and F3 get captions only when AccKbn is 0. Each caption has an empty first line, so
        ' the text sits on the second line.
        If ExeArgument.AccKbn = 0 Then
            CmdFky(0).Text = "" & vbCrLf & "更新･基本"
            CmdFky(1).Text = "" & vbCrLf & ""
            CmdFky(2).Text = "" & vbCrLf & "更　新"
        Else
            CmdFky(0).Text = "" & vbCrLf & ""
            CmdFky(1).Text = "" & vbCrLf & ""
            CmdFky(2).Text = "" & vbCrLf & ""
        End If
        CmdFky(3).Text = "" & vbCrLf & ""
        CmdFky(4).Text = "" & vbCrLf & ""
        CmdFky(5).Text = "" & vbCrLf & ""
        CmdFky(6).Text = "" & vbCrLf & "前画面"
        CmdFky(7).Text = "" & vbCrLf & "次画面"
        CmdFky(8).Text = "" & vbCrLf & "取　消"
        CmdFky(9).Text = "" & vbCrLf & ""
        CmdFky(10).Text = "" & vbCrLf & ""
        CmdFky(11).Text = "" & vbCrLf & "基本へ"

        ToolTip1.IsBalloon = False
        ToolTip1.SetToolTip(CmdFky(0), "更新して基本事項画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(2), "更新します")
        ToolTip1.SetToolTip(CmdFky(6), "更新して民有地境界画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(7), "更新して面積測量画面に進みます")
        ToolTip1.SetToolTip(CmdFky(8), "編集した内容を取り消します")
        ToolTip1.SetToolTip(CmdFky(11), "更新せず基本事項画面に戻ります")

        ' Tab indices run in order across the 45 entry boxes (5 rows × 9), row by row, so row 1's
        ' TxtTa0 gets 9. TxtPre, the function keys, NextTextBox and KakTextBox follow. TabStop is
        ' turned off for all of them except KakTextBox.
        Dim tbidx As Integer = 0

        For idx As Integer = 0 To 4
            TxtTa0(idx).TabIndex = tbidx
            tbidx += 1
            TxtTa0(idx).TabStop = False
            TxtTa1(idx).TabIndex = tbidx
            tbidx += 1
            TxtTa1(idx).TabStop = False
            TxtTa2(idx).TabIndex = tbidx
            tbidx += 1
            TxtTa2(idx).TabStop = False
            TxtTb0(idx).TabIndex = tbidx
            tbidx += 1
            TxtTb0(idx).TabStop = False
            TxtTb1(idx).TabIndex = tbidx
            tbidx += 1
            TxtTb1(idx).TabStop = False
            TxtTb2(idx).TabIndex = tbidx
            tbidx += 1
            TxtTb2(idx).TabStop = False
            TxtTc0(idx).TabIndex = tbidx
            tbidx += 1
            TxtTc0(idx).TabStop = False
            TxtTc1(idx).TabIndex = tbidx
            tbidx += 1
            TxtTc1(idx).TabStop = False
            TxtTc2(idx).TabIndex = tbidx
            tbidx += 1
            TxtTc2(idx).TabStop = False
        Next

        TxtPre.TabIndex = tbidx
        tbidx += 1
        TxtPre.TabStop = False

        ' Also sets each function-key font to size 10, keeping the family.
        For idx1 As Integer = 0 To LastFunctionKeyIndex
            CmdFky(idx1).TabIndex = tbidx
            tbidx += 1
            CmdFky(idx1).TabStop = False
            CmdFky(idx1).Font = New Font(CmdFky(idx1).Font.FontFamily, 10)
        Next

        NextTextBox.TabIndex = tbidx
        tbidx += 1
        NextTextBox.TabStop = False

        KakTextBox.TabIndex = tbidx
        tbidx += 1

    End Sub

    '
    '   画面とワーク変数のクリア
    '
    Private Sub CLR_SUB(ByVal SW As Integer)
        Dim wCntF As Integer
        Dim wCntL As Integer
        '画面クリア(ヘッダー部)
        wCntF = 0
        ' Adjustment rates reset to KAGEN rather than 0. Quantities and prices reset to 0.
        Do While wCntF <= 7
            'ワークのクリア
            TaQuantity(wCntF) = 0
            TaKagen(wCntF) = KAGEN
            TaTanka(wCntF) = 0
            TbQuantity(wCntF) = 0
            TbKagen(wCntF) = KAGEN
            TbTanka(wCntF) = 0
            TcQuantity(wCntF) = 0
            TcKagen(wCntF) = KAGEN
            TcTanka(wCntF) = 0
            wCntF = wCntF + 1
        Loop

        wCntF = 0
        Do While wCntF <= 4
            ' Clears and disables the boxes named "Ta0" to "Ta" & TbElementCnt (and the same for
            ' Tb and Tc) on all five rows. Any box this leaves disabled stays unfocusable through
            ' LblBak_Click.
            For wCntL = 0 To TbElementCnt
                TxtTbCast(String.Format("Ta{0}", wCntL.ToString), wCntF).Text = ""
                TxtTbCast(String.Format("Ta{0}", wCntL.ToString), wCntF).Enabled = False
                TxtTbCast(String.Format("Tb{0}", wCntL.ToString), wCntF).Text = ""
                TxtTbCast(String.Format("Tb{0}", wCntL.ToString), wCntF).Enabled = False
                TxtTbCast(String.Format("Tc{0}", wCntL.ToString), wCntF).Text = ""
                TxtTbCast(String.Format("Tc{0}", wCntL.ToString), wCntF).Enabled = False
            Next
            wCntF = wCntF + 1
        Loop


        wCntF = 0
        Do While wCntF <= 4
            ' The per-row result labels start at "0", not blank.
            LblDtA(wCntF).Text = "0"
            LblDtB(wCntF).Text = "0"
            LblDtC(wCntF).Text = "0"
            wCntF = wCntF + 1
        Loop
        LblDpA(0).Text = ""
        LblDpA(1).Text = ""

        VSBar1.Value = 0
        VSBar2.Value = 0
        VSBar3.Value = 0

        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        ' Only SW of 0 or less also resets the header labels, the text boxes outside the grid and
        ' ProcessingKind. A positive SW clears the grid only.
        If SW <= 0 Then
            wCntF = 0
            Do While wCntF <= 2
                LblDsp(wCntF).Text = ""
                wCntF = wCntF + 1
            Loop

            ' With the debug key this shows "2019-01112".
            LblDsp(0).Text = JikenKey0 & "-" & JikenKey1
            LblDsp(1).Text = RyoukinControl1.IraiName
            LblDsp(2).Text = RyoukinControl1.TiikiName

            TxtPre.Enabled = False
            NextTextBox.Enabled = False
            KakTextBox.Enabled = False

            ProcessingKind = 0
        End If

    End Sub

    Private Sub Form_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Any error in this handler is skipped. For example, an out-of-range FocusIndex leaves
        ' keta_z and keta_s at 0, and ChkKpsSub is still called.
        On Error Resume Next
        Dim wLen As Integer
        Dim keta_z As Integer
        Dim keta_s As Integer
        Dim wKey As String
        '
        'エディットのチェック
        '
        If FocusName = "" Then
            Exit Sub
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            ' Enter and Tab characters are swallowed here. Cursor movement for those keys happens
            ' in Form_KeyDown. Backspace skips the length check below.
            If e.KeyChar = vbCr Then
                e.Handled = True
                Return
            End If
            If e.KeyChar = vbTab Then
                e.Handled = True
                Return
            End If
            If e.KeyChar = vbBack Then
                Exit Sub
            End If

            wLen = CType(Me.ActiveControl, TextBox).MaxLength
            ' Rejects a character when the text minus the selection already fills MaxLength. With
            ' MaxLength 6 and "123456" with two characters selected, 6−2=4 is under the limit, so
            ' typing is allowed because it replaces the selection.
            If Len(CType(Me.ActiveControl, TextBox).Text) - CType(Me.ActiveControl, TextBox).SelectionLength >= CInt(wLen) Then
                Beep()
                e.Handled = True
                Return
            End If

        Else
            ' Swallows every character typed while a control other than a TextBox is active.
            e.Handled = True
            Return
        End If

        wKey = e.KeyChar
        ' Picks the settings for the focused field and row. "Kak" swallows all input. A name not
        ' listed leaves both values at 0.
        Select Case FocusName
            Case "Ta0"
                keta_z = SetTa0(FocusIndex).Set01
                keta_s = SetTa0(FocusIndex).Set06
            Case "Ta1"
                keta_z = SetTa1(FocusIndex).Set01
                keta_s = SetTa1(FocusIndex).Set06
            Case "Ta2"
                keta_z = SetTa2(FocusIndex).Set01
                keta_s = SetTa2(FocusIndex).Set06
            Case "Tb0"
                keta_z = SetTb0(FocusIndex).Set01
                keta_s = SetTb0(FocusIndex).Set06
            Case "Tb1"
                keta_z = SetTb1(FocusIndex).Set01
                keta_s = SetTb1(FocusIndex).Set06
            Case "Tb2"
                keta_z = SetTb2(FocusIndex).Set01
                keta_s = SetTb2(FocusIndex).Set06
            Case "Tc0"
                keta_z = SetTc0(FocusIndex).Set01
                keta_s = SetTc0(FocusIndex).Set06
            Case "Tc1"
                keta_z = SetTc1(FocusIndex).Set01
                keta_s = SetTc1(FocusIndex).Set06
            Case "Tc2"
                keta_z = SetTc2(FocusIndex).Set01
                keta_s = SetTc2(FocusIndex).Set06
            Case "Kak"
                e.Handled = True
                Exit Sub
        End Select

        TxtObj.ChkKpsSub(CType(Me.ActiveControl, TextBox), keta_z, keta_s, wKey, e)
    End Sub

    '
    '   共通キー制御(KEY ON EVENTから)
    '
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Any key press clears the second message line.
        If LblMsg(1).Text <> "" Then
            LblMsg(1).Text = ""
        End If

        ' For a ComboBox, Up and Down are left out so the arrow keys still change its selection.
        ' Only Tab and Enter move the cursor.
        If TypeOf Me.ActiveControl Is ComboBox Then
            If (e.KeyCode = Keys.Tab And e.Shift = True) Or (e.KeyCode = Keys.Enter And e.Shift = True) Then
                CSR_BACK()      '==> KEY_BACK
            End If
            If (e.KeyCode = Keys.Tab And e.Shift = False) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then
                CSR_NEXT()      '==> KEY_NEXT
            End If
        Else
            If e.KeyCode = Keys.Up Or (e.KeyCode = Keys.Tab And e.Shift = True) Or (e.KeyCode = Keys.Enter And e.Shift = True) Then
                CSR_BACK()      '==> KEY_BACK
            End If

            If e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Tab And e.Shift = False) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then
                CSR_NEXT()      '==> KEY_NEXT
            End If
        End If

        ' F1–F12 map to CmdFky 0–11 by offset, so F5 clicks CmdFky(4), and only when that button
        ' is enabled.
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            If CmdFky(CInt(e.KeyCode - Keys.F1)).Enabled = True Then
                CmdFky(CInt(e.KeyCode - Keys.F1)).PerformClick()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            ' Escape always clicks the button at LastFunctionKeyIndex, whether or not it is
            ' enabled.
            CmdFky(LastFunctionKeyIndex).PerformClick()
        End If
    End Sub

    '
    '   カレントDOWN
    '
    Private Sub CSR_BACK()
        ' Moving back never validates the current field.
        CursorControl = 1
        SET_CSR()
    End Sub

    '
    '   カレントUP
    '
    Private Sub CSR_NEXT()
        CursorControl = 2
        ' Moving forward happens only when DatSetFnc returns 0. Any other result leaves the cursor
        ' where it is.
        If DatSetFnc() = 0 Then
            SET_CSR()               'カーソル移動
        End If
    End Sub

End Class
