' Runs a twelve-row entry form in which each row pairs a base amount text box (TxtDtA00–11) with a
' quantity text box (TxtDtB00–11) and a result label, all placed directly in Panel2. Form_Load
' reads the launch arguments and refuses unexpected launchers unless in debug mode. It then cuts
' the case key into JikenKey0–3, runs IntSetSub, loads RyoukinControl1, clears the grid with
' CLR_SUB(0) and calls DAT_GET. SetEvent walks every nested control and hooks Enter, MouseDown and
' Leave on the numbered text boxes; those handlers decode the column and row from the control name
' into FcsNam and FcsInd before calling TxtSetSub. The index helpers rebuild control names from
' numbers, so a renamed designer control makes its helper return Nothing.
Partial Public Class TOTJB02F
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblBkA11 As System.Windows.Forms.Label
    Friend WithEvents TxtDtB10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA10 As System.Windows.Forms.TextBox
    Friend WithEvents LblDtA10 As System.Windows.Forms.Label
    Friend WithEvents LblBkB10 As System.Windows.Forms.Label
    Friend WithEvents LblBkA10 As System.Windows.Forms.Label
    Friend WithEvents TxtDtB09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA09 As System.Windows.Forms.TextBox
    Friend WithEvents LblDtA09 As System.Windows.Forms.Label
    Friend WithEvents LblBkB09 As System.Windows.Forms.Label
    Friend WithEvents LblBkA09 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents NendoLbl As System.Windows.Forms.Label
    Friend WithEvents NendoBak As System.Windows.Forms.Label
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RyoukinControl1 As PELROTEC.RyoukinControl

    ''' <summary>
    ''' 当時基準額
    ''' </summary>
    ''' <remarks></remarks>
    Private WrkDtA(11) As Object
    ''' <summary>
    ''' 数量
    ''' </summary>
    ''' <remarks></remarks>
    Private WrkDtB(11) As Object
    ''' <summary>
    ''' スクロールバーフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private GridBarSw As Boolean = False
    ''' <summary>
    ''' Base width for a grid whose vertical scroll bar is hooked in SetEvent; VBar_VisibleChanged
    ''' sets the grid to this width or to 17 pixels more.
    ''' </summary>
    Private GridWidth As Integer
    ''' <summary>
    ''' 引数よりTabControl2_Selecting用変数取得
    ''' </summary>
    ''' <remarks></remarks>
    Private FcsNam As String
    ''' <summary>
    ''' Row number of the box gaining or losing focus, parsed from the digits after the sixth
    ''' character of its name, e.g. 11 for TxtDtB11.
    ''' </summary>
    Private FcsInd As Integer

    ''' <summary>
    ''' Prompt text keyed by TextBox name, filled in IntSetSub and shown in LblMsg(0) when a box
    ''' gains focus.
    ''' </summary>
    Private ctlInpMsg As Hashtable

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' TextBoxオブジェクト（TxtDtAX → TxtDtA(X)）を返します
    ''' </summary>
    ''' <param name="index">インデックス</param>
    ''' <returns>TextBoxオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function TxtDtA(ByVal index As Integer) As TextBox
        ' Searches only the direct children of Panel2; index 5 builds the key "TxtDtA05", and a
        ' key that is not found gives Nothing.
        Return CType(Panel2.Controls("TxtDtA" & Format(index, "00")), TextBox)
    End Function

    ''' <summary>
    ''' TextBoxオブジェクト（TxtDtBX → TxtDtB(X)）を返します
    ''' </summary>
    ''' <param name="index">インデックス</param>
    ''' <returns>TextBoxオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function TxtDtB(ByVal index As Integer) As TextBox
        ' Same lookup for the quantity column, e.g. index 11 gives "TxtDtB11".
        Return CType(Panel2.Controls("TxtDtB" & Format(index, "00")), TextBox)
    End Function

    ''' <summary>
    ''' Labelオブジェクトを返します
    ''' </summary>
    ''' <param name="index">インデックス</param>
    ''' <returns>Labelオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function LblDtA(ByVal index As Integer) As Label
        Return CType(Panel2.Controls("LblDtA" & Format(index, "00")), Label)
    End Function

    Private Function LblDsp(ByVal index As Integer) As Label
        ' Header labels are looked up in PnlTop rather than Panel2, with the same two-digit
        ' suffix.
        Return CType(PnlTop.Controls("LblDsp" & Format(index, "00")), Label)
    End Function
    Private Function LblDpA(ByVal index As Integer) As Label
        Return CType(Panel2.Controls("LblDpA" & Format(index, "00")), Label)
    End Function

    Private Function CmdFky(ByVal index As Integer) As Button
        ' Function key buttons use an unpadded suffix, so index 7 gives "CmdFky7" and index 11
        ' gives "CmdFky11".
        Return CType(Panel1.Controls("CmdFky" & index.ToString), Button)
    End Function
    Private Function LblFky(ByVal index As Integer) As Label
        Return CType(Panel1.Controls("LblFky" & index.ToString), Label)
    End Function
    Private Function LblMsg(ByVal index As Integer) As Label
        Return CType(Panel1.Controls("LblMsg" & index.ToString), Label)
    End Function
    ''' <summary>
    ''' コントロールにデリゲートメソッドを設置する
    ''' </summary>
    ''' <param name="CtrlColl">対象コントローラー</param>
    ''' <remarks></remarks>
    Private Sub SetEvent(ByVal CtrlColl As Control)
        '---- 20140114 解像度サイズにてフォームサイズ上書き ----------------------------------------------
        Dim nHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height
        ' Shrinks the form to the primary screen's working area height when it is taller, so the
        ' form does not extend past the usable screen height.
        If nHeight < Me.Height Then
            Me.Height = nHeight
        End If
        Dim contl As Control
        '必要なコントロール内のコントロールを列挙する
        For Each contl In GetAllControls(CtrlColl)
            '種類を調べて、テキストボックスならイベント設定
            If TypeOf contl Is System.Windows.Forms.TextBox And Len(contl.Name) > 6 Then
                Dim args As System.Windows.Forms.TextBox = CType(contl, System.Windows.Forms.TextBox)
                ' Enter and MouseDown share the Tag flag: Enter sets it, and the first MouseDown
                ' afterwards selects the text again and clears it.
                AddHandler args.Enter, AddressOf CtrlEnterEvent
                AddHandler args.MouseDown, AddressOf CtrlTextMouseDownEvent
                AddHandler args.Leave, AddressOf CtrlTextLeaveEvent
            ElseIf TypeOf contl Is System.Windows.Forms.VScrollBar Then
                'データグリド親コントロールのウィドス変更スクロールバーイベント設定
                Dim parentCnt As Object = contl.Parent
                ' Only scroll bars hosted inside a DataGridView are hooked, so that grid's width
                ' can follow the bar's visibility.
                If TypeOf parentCnt Is System.Windows.Forms.DataGridView Then
                    ' Handle the VisibleChanged event
                    AddHandler contl.VisibleChanged, AddressOf VBar_VisibleChanged
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' 再帰的に必要なコントロールコレクションを作る
    ''' </summary>
    ''' <param name="top">コントロール</param>
    ''' <returns>再帰的に作成</returns>
    ''' <remarks></remarks>
    Private Function GetAllControls(ByVal top As Control) As Control()
        Try
            Dim al As New ArrayList()
            ' Depth-first: each child is added before its own descendants, so the result holds
            ' every nested control, not just the top level.
            For Each ctrl As Control In top.Controls
                al.Add(ctrl)
                al.AddRange(GetAllControls(ctrl))
            Next
            Return CType(al.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' フォーカスが移行した時に入力された値を検査するイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント発生内容</param>
    ''' <remarks></remarks>
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not TypeOf sender Is System.Windows.Forms.TextBox Then Exit Sub
        Dim tb As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)

        ' The name is read as three letters, a three-letter column code, then the row digits:
        ' TxtDtA05 gives FcsNam "DtA" and FcsInd 5.
        FcsNam = sender.name.ToString.Substring(3, 3)
        FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
        ' Highlights the focused box in light yellow; CtrlTextLeaveEvent sets it back to white.
        sender.BackColor = Color.FromArgb(255, 255, 144)
        ' A name missing from ctlInpMsg yields Nothing, which leaves the message label empty.
        LblMsg(0).Text = CType(ctlInpMsg(sender.name), String)
        ' Mode 0 is passed on entering and mode 1 on leaving, with the same column code and row.
        Call TxtSetSub(FcsNam, FcsInd, 0)
        CType(sender, System.Windows.Forms.TextBox).SelectAll()
        ' Arms the MouseDown handler, because a click that gives focus would otherwise place the
        ' caret and drop the selection made just above.
        tb.Tag = True
        Call FNC_SET()
    End Sub
    ''' <summary>
    ''' マウスのボタンを押した時
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント発生内容</param>
    ''' <remarks></remarks>
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not TypeOf sender Is System.Windows.Forms.TextBox Then Exit Sub
        Dim tb As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        ' Only the first mouse press after Enter selects all text again; later clicks inside the
        ' focused box place the caret normally.
        If CBool(tb.Tag) = True Then
            CType(sender, System.Windows.Forms.TextBox).SelectAll()
            tb.Tag = False
        End If
    End Sub
    ''' <summary>
    ''' フォーカスが離脱した時に入力された値を検査するイベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント発生内容</param>
    ''' <remarks></remarks>
    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not TypeOf sender Is System.Windows.Forms.TextBox Then Exit Sub

        ' Decodes the name the same way as on Enter, so FcsNam and FcsInd describe the box being
        ' left when TxtSetSub runs in mode 1.
        FcsNam = sender.name.ToString.Substring(3, 3)
        FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
        sender.BackColor = Color.White
        Call TxtSetSub(FcsNam, FcsInd, 1)
    End Sub
    ''' <summary>
    ''' スクロールバーの表示非表示で処理を行う
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント発生内容</param>
    ''' <remarks></remarks>
    Private Sub VBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Resizing happens only while GridBarSw is True; with GridWidth 400 the grid becomes 417
        ' pixels wide when the bar shows and 400 when it hides.
        If GridBarSw = True Then
            If CType(sender, System.Windows.Forms.VScrollBar).Visible Then
                'スクロールバー表示時
                CType(sender, System.Windows.Forms.VScrollBar).Parent.Width = GridWidth + 17
            Else
                'スクロールバー非表示時
                CType(sender, System.Windows.Forms.VScrollBar).Parent.Width = GridWidth
            End If
        End If

    End Sub
    ''' <summary>
    ''' Order matters here: the arguments are parsed first because the launcher check reads
    ''' ExeArgument, and the case keys must be set before IntSetSub picks a tooltip from JikenKey2
    ''' and before CLR_SUB(0) writes them into the header.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '起動時のコマンドラインチェック処理
        PELROTEC.ZALBEFENStart.ArgsGenerate(Environment.CommandLine)

        '１．初期処理
        Call SetEvent(Me)

        Dim retc As Integer
        retc = PELROTEC.ZALBEFENStart.PG_StartUp(0)
        ' A nonzero startup result closes the form, which runs Form_FormClosing, and End then
        ' stops the whole application.
        If retc <> 0 Then
            Call End_Sub()
            End

        End If


        '---- 20120727 TOTJB01チェック処理追加 -------------------------------------------------
        Dim RunProg As String = PELROTEC.ZALBEFENStart.ExeArgument.ExeName.Trim
        ' An empty launcher name is refused outside debug mode; in debug mode RUNEXENM falls back
        ' to "TOTJB01.EXE" so that closing still has a program name to pass on.
        If RunProg.Equals("") = True Then
            If PELROTEC.ZALBEFENStart.appSettings.DebugMode = False Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                Call End_Sub()
                End
            Else
                RUNEXENM = "TOTJB01.EXE"
            End If
        Else
            ' Any launcher name beginning with TOTJB is accepted and recorded as "TOTJB01", which
            ' Form_FormClosing later hands to FormClosingFunc.
            If RunProg.StartsWith("TOTJB") = True Then
                RUNEXENM = "TOTJB01"
            Else
                If PELROTEC.ZALBEFENStart.appSettings.DebugMode = False Then
                    MsgBox("このプログラムは正しく起動されていません。")
                    Call End_Sub()
                    End
                Else
                    ' A debug run from another launcher continues with the program name forced to
                    ' "TOTJB02".
                    PELROTEC.ZALBEFENStart.ExeArgument.PgName = "TOTJB02"
                End If
            End If
        End If

        'この時点では事件のキーが確定していない
        '引数チェックを行う

        If PELROTEC.ZALBEFENStart.appSettings.DebugMode And PELROTEC.ZALBEFENStart.ExeArgument.SendCode1 = "" Then
            '初期のキーを設定
            JikenKey0 = "2023"
            ' These fixed keys, together with JikenKey0, apply only in debug mode when no
            ' SendCode1 was passed, so the form can be opened on its own.
            JikenKey1 = "00069"
            JikenKey2 = "0"
            JikenKey3 = "09"
            NENJI_KEY = 0
        Else
            ' SendCode1 is split by position into characters 1–4, 5–9, 10 and 11–12, so
            ' "202300069009" gives "2023", "00069", "0" and "09"; a shorter string yields shorter
            ' or empty keys.
            JikenKey0 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 1, 4)
            JikenKey1 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 5, 5)
            JikenKey2 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 10, 1)
            JikenKey3 = Mid(PELROTEC.ZALBEFENStart.ExeArgument.SendCode1, 11, 2)

            ' SendCode2 must be numeric when present, since Integer.Parse throws on other text; an
            ' empty value leaves NENJI_KEY at 0.
            If PELROTEC.ZALBEFENStart.ExeArgument.SendCode2 <> "" Then
                NENJI_KEY = Integer.Parse(PELROTEC.ZALBEFENStart.ExeArgument.SendCode2)

            Else
                NENJI_KEY = 0
            End If
        End If

        ' NendoBak and NendoLbl are shown only when NENJI_KEY is nonzero.
        If NENJI_KEY = 0 Then
            NendoBak.Visible = False
            NendoLbl.Visible = False
        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True
        End If

        Call PELROTEC.ZalbefenToti.JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 9)

        SyrKbn = 0
        Call IntSetSub()
        ' RyoukinControl1 receives the same case keys, with ReadCode joining JikenKey2 and
        ' JikenKey3 (e.g. "0" & "09" = "009"), and loads before CLR_SUB(0) reads its IraiName and
        ' TiikiName into the header.
        RyoukinControl1.PageNo = 1
        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.ReadCode = JikenKey2 & JikenKey3
        RyoukinControl1.Dat_Get(0)
        ' Clearing runs after both loads above, so DAT_GET fills a grid that has just been emptied
        ' and disabled.
        Call CLR_SUB(0)
        Call DAT_GET(JikenKey2, JikenKey3)
        '日付項目にフォーカスを当てる
        Me.ActiveControl() = TxtDtB(0)

    End Sub
    ''
    ''クローズボタン押下処理 20090911
    ''
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The shared closing routine runs first with the launcher name chosen in Form_Load; the
        ' arrays are released afterwards.
        Call PELROTEC.ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)

        SetDat = Nothing
        WrkDtA = Nothing
        WrkDtB = Nothing
    End Sub

    Private Sub End_Sub()

        ' Closing goes through Form_FormClosing, so callers that follow this with End still run
        ' the shared closing routine.
        Me.Close()

    End Sub
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks>マスタの取得とエラーメッセージを登録します</remarks>
    Private Sub IntSetSub()

        'メモリの解放
        SetDat = Nothing
        ' Drops any earlier arrays and reallocates them with 12 slots each, indexes 0 to 11, one
        ' per row.
        WrkDtA = Nothing
        WrkDtB = Nothing

        'メモリの確保
        ReDim SetDat(11)
        ReDim WrkDtA(11)
        ReDim WrkDtB(11)

        Dim i As Integer
        ' Only SetDat entries 0 and 1 get explicit settings; entries 2 to 11 keep the default
        ' values from ReDim.
        For i = 0 To 1

            With SetDat(i)
                Select Case i

                    ' Rows 0 and 1 differ only in Set03 and Set04: ±99999999 for row 0 and ±999
                    ' for row 1.
                    Case 0   'TxtDtA00,TxtDtB00

                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = -99999999
                        .Set04 = 99999999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "

                    Case 1   'TxtDtA01,TxtDtB01

                        .Set01 = 1
                        .Set02 = 11
                        .Set03 = -999
                        .Set04 = 999
                        .Set05 = 0
                        .Set06 = 1
                        .Set07 = 6
                        .Set08 = "911 , "

                End Select

            End With

        Next
        ' Keys must match TextBox names exactly, because CtrlEnterEvent looks up the prompt by the
        ' sender's name; there is one prompt for each amount and quantity box, 24 in all.
        ctlInpMsg = New Hashtable
        ctlInpMsg.Add("TxtDtA00", "登記事項①／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA01", "登記事項②／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA02", "地図類①／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA03", "地図類②／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA04", "図面類①／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA05", "図面類②／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA06", "官公署公簿類／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA07", "疎明書面／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA08", "基本三角点等成果類／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA09", "事前調査／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA10", "基本三角点等現地踏査／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtA11", "受託内容・申請者本人確認／基準額を入力して下さい。")
        ctlInpMsg.Add("TxtDtB00", "登記事項①／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB01", "登記事項②／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB02", "地図類①／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB03", "地図類②／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB04", "図面類①／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB05", "図面類②／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB06", "官公署公簿類／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB07", "疎明書面／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB08", "基本三角点等成果類／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB09", "事前調査／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB10", "基本三角点等現地踏査／数量を入力して下さい。")
        ctlInpMsg.Add("TxtDtB11", "受託内容・申請者本人確認／数量を入力して下さい。")

        ' With AccKbn 0 the update captions appear on CmdFky(0) and CmdFky(2); any other value
        ' leaves those buttons without a caption. Each caption starts with a line break, so its
        ' text sits on the second line.
        If PELROTEC.ZALBEFENStart.ExeArgument.AccKbn = 0 Then
            CmdFky(0).Text = vbNewLine & "更新･基本"
            CmdFky(1).Text = vbNewLine
            CmdFky(2).Text = vbNewLine & "更　新"
        Else
            CmdFky(0).Text = vbNewLine
            CmdFky(1).Text = vbNewLine
            CmdFky(2).Text = vbNewLine
        End If
        CmdFky(3).Text = vbNewLine
        CmdFky(4).Text = vbNewLine
        CmdFky(5).Text = vbNewLine
        CmdFky(6).Text = vbNewLine & "前画面"
        CmdFky(7).Text = vbNewLine & "次画面"
        CmdFky(8).Text = vbNewLine & "取　消"
        CmdFky(9).Text = vbNewLine
        CmdFky(10).Text = vbNewLine
        CmdFky(11).Text = vbNewLine & "基本へ"

        'ToolTip
        ToolTip1.IsBalloon = False
        ToolTip1.SetToolTip(CmdFky(0), "更新して基本事項画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(2), "更新します")
        ToolTip1.SetToolTip(CmdFky(6), "更新して基本事項画面に戻ります")

        ' The next-screen tooltip depends on JikenKey2, so the keys must be set before this runs;
        ' values other than "0" and "1" leave CmdFky(7) without one.
        Select Case JikenKey2
            Case "0"
                ToolTip1.SetToolTip(CmdFky(7), "更新して画地調整画面に進みます")
            Case "1"
                ToolTip1.SetToolTip(CmdFky(7), "更新して境界調査画面に進みます")
        End Select
        ToolTip1.SetToolTip(CmdFky(8), "編集した内容を取り消します")
        ToolTip1.SetToolTip(CmdFky(11), "更新せず基本事項画面に戻ります")

        Dim TbIndex As Integer = 0

        '以下TABのINDEXと、TABSTOPをセット----------

        TxtStr.TabIndex = 0
        ' Resulting order: TxtStr 0, then the row boxes alternating amount and quantity from 1 to
        ' 24 (row 11 gets 23 and 24), TxtPre 25, CmdFky(0)–(11) 26 to 37, TxtNxt 38 and TxtKak 39.
        TbIndex = TbIndex + 1
        For i = 0 To 11
            TxtDtA(i).TabIndex = TbIndex
            TbIndex = TbIndex + 1
            ' The row boxes, TxtPre, TxtNxt and the function keys are removed from Tab navigation;
            ' TxtStr and TxtKak keep the TabStop value set in the designer.
            TxtDtA(i).TabStop = False
            TxtDtB(i).TabIndex = TbIndex
            TbIndex = TbIndex + 1
            TxtDtB(i).TabStop = False
        Next i
        TxtPre.TabIndex = TbIndex
        TbIndex = TbIndex + 1
        TxtPre.TabStop = False

        For i = 0 To 11
            CmdFky(i).TabIndex = TbIndex
            TbIndex = TbIndex + 1
            CmdFky(i).TabStop = False
            ' Keeps each button's font family but fixes its size at 10.
            CmdFky(i).Font = New Font(CmdFky(i).Font.FontFamily, 10)

        Next i
        TxtNxt.TabIndex = TbIndex
        TbIndex = TbIndex + 1
        TxtNxt.TabStop = False
        TxtKak.TabIndex = TbIndex
        TbIndex = TbIndex + 1

    End Sub
    ''' <summary>
    ''' 表示クリア
    ''' </summary>
    ''' <param name="SW">
    ''' SW=0：すべてクリア
    ''' SW=1：地図情報クリア
    ''' </param>
    ''' <remarks></remarks>
    Private Sub CLR_SUB(ByVal SW As Integer)

        Dim i As Integer
        For i = 0 To 11
            ' Each row's work values become empty strings, both boxes are cleared and disabled,
            ' and the result label shows "0".
            WrkDtA(i) = ""
            TxtDtA(i).Text = ""                                 '基準額
            TxtDtA(i).Enabled = False
            WrkDtB(i) = ""
            TxtDtB(i).Text = ""                                 '数量
            TxtDtB(i).Enabled = False
            LblDtA(i).Text = "0"
        Next i
        LblDpA(0).Text = ""                         '基準額用合計欄
        LblDpA(1).Text = ""                         '数量用合計欄
        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        ' Only a full clear (SW 0 or lower) resets the header and disables TxtPre, TxtNxt and
        ' TxtKak; SW 1 affects only the rows, totals and messages.
        If SW <= 0 Then
            For i = 0 To 2
                LblDsp(i).Text = ""
            Next i

            ' The case number header joins the first two keys, e.g. "2023-00069".
            LblDsp(0).Text = JikenKey0 & "-" & JikenKey1
            LblDsp(1).Text = RyoukinControl1.IraiName
            LblDsp(2).Text = RyoukinControl1.TiikiName

            TxtPre.Enabled = False
            TxtNxt.Enabled = False
            TxtKak.Enabled = False
            ' A full clear also returns SyrKbn to 0.
            SyrKbn = 0

        End If

    End Sub

End Class
