' Runs the balance input screen, which has three grids, A, B and C, each made of rows of three
' text boxes: count or quantity, adjustment rate and unit price. Controls are found by building
' their names from a prefix and an index. Form_Load reads the command line, checks which program
' started this one, and splits SendCode1 into four key strings. It then sets the title and tab
' page by work number, and calls IntSetSub before the rate control and data loads. IntSetSub
' resets the column settings, messages, function-key captions and tab order. Shared text-box
' handlers read the field and row from the control name and call TxtSetSub, with 0 on enter and 1
' on leave.
Option Strict Off
Option Explicit On 

Imports BSCSHR = PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.ZalbefenToti

Partial Public Class BalanceDisplayForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Work arrays for grid A, one per column (0 to 2), each with 21 slots (0 to 20); IntSetSub
    ''' reallocates them and FormClosing releases them, and grids B and C below follow the same
    ''' pattern.
    ''' </summary>
    Dim WorkBufferTa0(20) As Object
    Dim WorkBufferTa1(20) As Object
    Dim WorkBufferTa2(20) As Object

    Dim WorkBufferTb0(20) As Object
    Dim WorkBufferTb1(20) As Object
    Dim WorkBufferTb2(20) As Object

    Dim WorkBufferTc0(20) As Object
    Dim WorkBufferTc1(20) As Object
    Dim WorkBufferTc2(20) As Object

    ''' <summary>
    ''' Gates VBar_VisibleChanged: while False, scroll bar visibility changes leave the grid width
    ''' as it is.
    ''' </summary>
    Dim GridBarSw As Boolean = False

#Region " Windows フォーム デザイナで必要です。 "

#End Region

    ''' <summary>
    ''' Builds the name from the prefix plus a two-digit index, so index 3 gives "TxtTa003" inside
    ''' Panel2; if no control has that name, the result is Nothing and member access on it fails in
    ''' the caller.
    ''' </summary>
    Private Function TxtTa0(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTa0" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtTa1(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTa1" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtTa2(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTa2" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtTb0(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTb0" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtTb1(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTb1" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtTb2(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTb2" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtTc0(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTc0" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtTc1(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTc1" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtTc2(ByVal index As Integer) As TextBox
        Return DirectCast(Panel2.Controls("TxtTc2" & Format(index, "00")), TextBox)
    End Function

    ''' <summary>
    ''' Unlike the other label lookups, this one searches PnlTop rather than Panel2.
    ''' </summary>
    Private Function LblDsp(ByVal index As Integer) As Label
        Return DirectCast(PnlTop.Controls("LblDsp" & Format(index, "00")), Label)
    End Function

    Private Function LblDpA(ByVal index As Integer) As Label
        Return DirectCast(Panel2.Controls("LblDpA" & Format(index, "00")), Label)
    End Function

    Private Function LblDtA(ByVal index As Integer) As Label
        Return DirectCast(Panel2.Controls("LblDtA" & Format(index, "00")), Label)
    End Function
    Private Function LblDtB(ByVal index As Integer) As Label
        Return DirectCast(Panel2.Controls("LblDtB" & Format(index, "00")), Label)
    End Function

    Private Function LblDtC(ByVal index As Integer) As Label
        Return DirectCast(Panel2.Controls("LblDtC" & Format(index, "00")), Label)
    End Function
    ''' <summary>
    ''' Function-key names use the index without padding, so 3 gives "CmdFky3" and 10 gives
    ''' "CmdFky10"; LblFky and LblMsg below follow the same rule inside Panel1.
    ''' </summary>
    Private Function CmdFky(ByVal index As Integer) As Button
        Return DirectCast(Panel1.Controls("CmdFky" + index.ToString), Button)
    End Function

    Private Function LblFky(ByVal index As Integer) As Label
        Return DirectCast(Panel1.Controls("LblFky" + index.ToString), Label)
    End Function

    Private Function LblMsg(ByVal index As Integer) As Label
        Return DirectCast(Panel1.Controls("LblMsg" + index.ToString), Label)
    End Function

    ''' <summary>
    ''' Column header labels for grids A to C; Form_Load rewrites index 0 of each for the boundary
    ''' survey case.
    ''' </summary>
    Private Function LblTA(ByVal index As Integer) As Label
        Return DirectCast(Panel2.Controls("LblTA" & Format(index, "00")), Label)
    End Function

    Private Function LblTB(ByVal index As Integer) As Label
        Return DirectCast(Panel2.Controls("LblTB" & Format(index, "00")), Label)
    End Function

    Private Function LblTC(ByVal index As Integer) As Label
        Return DirectCast(Panel2.Controls("LblTC" & Format(index, "00")), Label)
    End Function
    ''' <summary>
    ''' Only builds the designer controls; all data setup waits for Form_Load.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Shrinks the form to fit the screen, then wires handlers on every descendant control. Text
    ''' boxes need names longer than six characters because the handlers read characters 3 to 5 as
    ''' the field and the rest as the row, e.g. "TxtTa003" gives "Ta0" and 3.
    ''' </summary>
    Private Sub SetEvent(ByVal CtrlColl As System.Windows.Forms.Control)
        ' 画面に表示される作業域の高さと、フォームの高さを比較する
        ' 作業域の高さよりフォームの高さが高いとき、作業域にフォームの高さを収める
        ' （画面スプリットなどのときに、ステータスバーが隠れてしまう）
        Dim screenheight As Integer = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
        ' Only shrinks the form; a form shorter than the working area is left alone.
        If screenheight < Me.Height Then Me.Height = screenheight

        For Each ctl As System.Windows.Forms.Control In GetAllControls(CtrlColl)
            If TypeOf ctl Is TextBox And Len(ctl.Name) > 6 Then
                Dim txt As TextBox = DirectCast(ctl, TextBox)
                AddHandler txt.Enter, AddressOf CtrlEnterEvent
                AddHandler txt.MouseDown, AddressOf CtrlTextMouseDownEvent
                AddHandler txt.Leave, AddressOf CtrlTextLeaveEvent
            ElseIf TypeOf ctl Is VScrollBar AndAlso TypeOf ctl.Parent Is DataGridView Then
                AddHandler ctl.VisibleChanged, AddressOf Me.VBar_VisibleChanged
            End If
        Next
    End Sub

    'コントロールを配列で返すプロシージャ
    Private Function GetAllControls(ByVal top As System.Windows.Forms.Control) As System.Windows.Forms.Control()
        ' Depth-first walk: each child is added, followed at once by all of its descendants, so
        ' nested panels are included.
        Dim ctrlList As ArrayList

        Try
            ctrlList = New ArrayList()

            For Each ctrl As System.Windows.Forms.Control In top.Controls
                ctrlList.Add(ctrl)
                ctrlList.AddRange(GetAllControls(ctrl))
            Next
            ' Passing the element type makes the ArrayList return a typed Control() array instead
            ' of Object().
            Return ctrlList.ToArray(GetType(System.Windows.Forms.Control))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'テキストボックスにフォーカスが来た時の処理(但し他のフォームで定義したコントロールを除く)
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Non-text-box senders are ignored, so the handler is safe to attach broadly.
        If TypeOf sender Is TextBox Then
            Dim txt As TextBox = DirectCast(sender, TextBox)
            ' The middle three characters name the field, e.g. "Ta1" for the rate column of grid
            ' A.
            _focusName = sender.name.ToString.Substring(3, 3) 'プロパティ名
            ' Everything after the sixth character must be digits; otherwise Integer.Parse throws.
            _focusIndex = Integer.Parse(sender.name.ToString.Substring(6)) 'インデックス

            sender.BackColor = Color.FromArgb(255, 255, 144)
            ' The message key is the first six characters, e.g. "TxtTa0"; a name with no entry
            ' yields Nothing, which leaves the label blank.
            LblMsg(0).Text = CType(ctlInpMsg.Item(Mid(sender.name, 1, 6)), String)
            Call TxtSetSub(_focusName, _focusIndex, 0)
            CType(sender, TextBox).SelectAll()
            ' Marks that the next mouse press should reselect the whole text, because a click
            ' right after entering would otherwise replace the selection with a caret.
            txt.Tag = True
            Call FNC_SET()
        End If
    End Sub
    ''' <summary>
    ''' Reselects all text only on the first press after Enter, then clears the flag so later clicks
    ''' position the caret normally.
    ''' </summary>
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf sender Is TextBox Then
            Dim txt As TextBox = DirectCast(sender, TextBox)
            ' An unset Tag is Nothing, and CBool gives False for it, so boxes never entered do
            ' nothing here.
            If CBool(txt.Tag) = True Then
                CType(sender, TextBox).SelectAll()
                txt.Tag = False
            End If
        End If
    End Sub

    'テキストボックスからフォーカスが去った時の処理
    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is TextBox Then
            ' Repeats the name parsing because another box may have changed the focus fields since
            ' Enter; mode 1 tells TxtSetSub this is a leave.
            _focusName = sender.name.ToString.Substring(3, 3) 'プロパティ名
            _focusIndex = Integer.Parse(sender.name.ToString.Substring(6)) 'インデックス
            sender.BackColor = Color.White
            Call TxtSetSub(_focusName, _focusIndex, 1)
        End If
    End Sub

    Private Sub VBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If GridBarSw = True Then 'Gridのバー表示が有効な場合

            If CType(sender, VScrollBar).Visible = True Then
                ' Widens the grid by 17 while its scroll bar is shown, so the bar does not cover
                ' the columns; the width goes back to GridWidth when it hides.
                CType(sender, VScrollBar).Parent.Width = GridWidth + 17
            Else
                CType(sender, VScrollBar).Parent.Width = GridWidth
            End If

        End If
    End Sub

    ''' <summary>
    ''' Order matters: arguments are parsed before startup checks, keys are set before IntSetSub,
    ''' and IntSetSub runs before the data loads.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ExeArgument must be filled before PG_StartUp and the caller check below read it.
        Call ArgsGenerate(System.Environment.CommandLine)

        Call SetEvent(Me)

        'コマンドライン引数受け渡し
        If PG_StartUp(0) <> 0 Then '処理中止の場合
            ' End_Sub closes the form and End then stops the whole process, so nothing after this
            ' runs.
            Call End_Sub()
            End
        End If

        ' An empty caller name is accepted only in debug mode; a name starting with "TOTJB" sets
        ' RUNEXENM; any other name is accepted only in debug mode, which sets PgName but leaves
        ' RUNEXENM unset here.
        Dim strExeName As String = ExeArgument.ExeName.Trim '起動元名
        If strExeName.Equals("") Then
            If appSettings.DebugMode = False Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                Call End_Sub()
                End
            Else
                RUNEXENM = "TOTJB01.EXE"
            End If
        ElseIf strExeName.StartsWith("TOTJB") Then
            RUNEXENM = "TOTJB01"
        Else
            If appSettings.DebugMode = False Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.OkOnly)
                Call End_Sub()
                End
            Else
                ExeArgument.PgName = "TOTJB04"
            End If
        End If

        ' Debug runs with no SendCode1 use fixed keys so the screen can open standalone.
        If appSettings.DebugMode = True And ExeArgument.SendCode1 = "" Then
            JikenKey0 = "2019" 'KEY年次
            JikenKey1 = "01112" 'KEY林小班
            JikenKey2 = "0" 'KEY作業番号
            JikenKey3 = "08" 'KEY作業区分
            NENJI_KEY = 0 'KEY年次
        Else
            ' SendCode1 layout: characters 1–4 year, 5–9 compartment, 10 work number, 11–12 work
            ' class, e.g. a 12-character code "AAAABBBBBCDD". Mid returns shorter or empty strings
            ' on a short code instead of throwing.
            JikenKey0 = Mid(ExeArgument.SendCode1, 1, 4) 'KEY年次
            JikenKey1 = Mid(ExeArgument.SendCode1, 5, 5) 'KEY林小班
            JikenKey2 = Mid(ExeArgument.SendCode1, 10, 1) 'KEY作業番号
            JikenKey3 = Mid(ExeArgument.SendCode1, 11, 2) 'KEY作業区分

            If ExeArgument.SendCode2 <> "" Then
                ' A non-numeric SendCode2 makes Integer.Parse throw.
                NENJI_KEY = Integer.Parse(ExeArgument.SendCode2)
            Else
                NENJI_KEY = 0
            End If
        End If

        ' キーとしての年次の値により表示　非表示を制御
        If NENJI_KEY = 0 Then
            ' A year key of 0 hides the year display.
            NendoBak.Visible = False
            NendoLbl.Visible = False
        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True
        End If

        ' Work numbers other than "0" and "1" leave the title, tab page and labels at their
        ' designer values.
        Select Case JikenKey2
            Case "0"    '基礎測量
                HeaderControl1.FormTitle = "事件簿入力（基礎測量）"

                Call JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 0)
            Case "1"    '境界調査
                HeaderControl1.FormTitle = "事件簿入力（境界調査）　"

                ' The boundary survey case relabels the three grids and their first column
                ' headers.
                LblTitleA.Text = "Ａ　立会確認"
                LblTitleB.Text = "Ｂ　測距探索"
                LblTitleC.Text = "Ｃ　特殊作業"

                LblTA(0).Text = "点　　数"
                LblTB(0).Text = "数　　量"
                LblTC(0).Text = "数　　量"

                Call JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 1)
        End Select

        ProcessKind = 0      '修正処理中区分

        ' Must follow the JikenKey2 assignment, because the message table and tooltips it builds
        ' branch on that value.
        Call IntSetSub()

        If JikenKey2 = "0" Then         '作業番号が基礎測量
            ' Picks the rate control page by work number: 4 for basic survey, 3 otherwise.
            RyoukinControl1.PageNo = 4
        Else
            RyoukinControl1.PageNo = 3
        End If

        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.ReadCode = JikenKey2 & JikenKey3
        ' The keys are assigned first because Dat_Get reads them.
        RyoukinControl1.Dat_Get(0)

        ' Clears the screen before DAT_GET loads the data for this work number and class.
        Call CLR_SUB(0)
        Call DAT_GET(JikenKey2, JikenKey3)

        ' コントロールの初期位置を設定
        ActiveControl = TxtTa0(0)

    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs the shared closing routine with the caller name before releasing the arrays.
        Call FormClosingFunc(Me, RUNEXENM)

        '配列となる変数をNothingに設定
        SetTa = Nothing
        WorkBufferTa0 = Nothing
        WorkBufferTa1 = Nothing
        WorkBufferTa2 = Nothing
        SetTb = Nothing
        WorkBufferTb0 = Nothing
        WorkBufferTb1 = Nothing
        WorkBufferTb2 = Nothing
        SetTc = Nothing
        WorkBufferTc0 = Nothing
        WorkBufferTc1 = Nothing
        WorkBufferTc2 = Nothing
    End Sub

    Private Sub End_Sub()
        ' Form_Load follows this call with End, which stops the process.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds all per-grid state from scratch, so calling it again resets the screen; it reads
    ''' JikenKey2 and ExeArgument.AccKbn.
    ''' </summary>
    Private Sub IntSetSub()

        SetTa = Nothing
        WorkBufferTa0 = Nothing
        WorkBufferTa1 = Nothing
        WorkBufferTa2 = Nothing
        SetTb = Nothing
        WorkBufferTb0 = Nothing
        WorkBufferTb1 = Nothing
        WorkBufferTb2 = Nothing
        SetTc = Nothing
        WorkBufferTc0 = Nothing
        WorkBufferTc1 = Nothing
        WorkBufferTc2 = Nothing

        ' Each settings array has three entries, one per column: 0 count or quantity, 1 adjustment
        ' rate, 2 unit price.
        ReDim SetTa(2)          '画面ａ設定配列
        ReDim SetTb(2)          '画面ｂ設定配列
        ReDim SetTc(2)          '画面ｃ設定配列

        ReDim WorkBufferTa0(20)        '画面ａワーク配列
        ReDim WorkBufferTa1(20)        '画面ａワーク配列
        ReDim WorkBufferTa2(20)        '画面ａワーク配列

        ReDim WorkBufferTb0(20)        '画面ｂワーク配列
        ReDim WorkBufferTb1(20)        '画面ｂワーク配列
        ReDim WorkBufferTb2(20)        '画面ｂワーク配列

        ReDim WorkBufferTc0(20)        '画面ｃワーク配列
        ReDim WorkBufferTc1(20)        '画面ｃワーク配列
        ReDim WorkBufferTc2(20)        '画面ｃワーク配列

        ' Column 0 allows -999 to 999; rate columns below allow 0 to 999 and price columns allow
        ' ±999,999,999. The same three settings repeat for grids B and C.
        With SetTa(0) '点　　数
            .Set01 = 1
            .Set02 = 11
            .Set03 = -999
            .Set04 = 999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911 , "
        End With

        With SetTa(1) '加減率
            .Set01 = 1
            .Set02 = 11
            .Set03 = 0
            .Set04 = 999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911   "
        End With

        With SetTa(2) '単　　価
            .Set01 = 1
            .Set02 = 11
            .Set03 = -999999999
            .Set04 = 999999999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911 , "
        End With

        With SetTb(0) '数　　量
            .Set01 = 1
            .Set02 = 11
            .Set03 = -999
            .Set04 = 999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911 , "
        End With

        With SetTb(1) '加減率
            .Set01 = 1
            .Set02 = 11
            .Set03 = 0
            .Set04 = 999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911   "
        End With

        With SetTb(2) '単　　価
            .Set01 = 1
            .Set02 = 11
            .Set03 = -999999999
            .Set04 = 999999999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911 , "
        End With

        With SetTc(0) '数　　量
            .Set01 = 1
            .Set02 = 11
            .Set03 = -999
            .Set04 = 999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911 , "
        End With

        With SetTc(1) '加減率
            .Set01 = 1
            .Set02 = 11
            .Set03 = 0
            .Set04 = 999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911   "
        End With

        With SetTc(2) '単　　価
            .Set01 = 1
            .Set02 = 11
            .Set03 = -999999999
            .Set04 = 999999999
            .Set05 = 0
            .Set06 = 1 '0:固定 1:可変
            .Set07 = 6 '空白の場合の表示桁数
            .Set08 = "911 , "
        End With

        'コントロール入力メッセージテーブル
        ctlInpMsg = New Hashtable
        ' Hashtable.Add throws on a duplicate key, so this relies on the fresh table built just
        ' above; an unknown work number leaves column 0 with no message.
        Select Case JikenKey2
            Case "0"    '基礎測量
                ctlInpMsg.Add("TxtTa0", "点数を入力して下さい。")
                ctlInpMsg.Add("TxtTb0", "点数を入力して下さい。")
                ctlInpMsg.Add("TxtTc0", "点数を入力して下さい。")
            Case "1"    '境界調査
                ctlInpMsg.Add("TxtTa0", "点数を入力して下さい。")
                ctlInpMsg.Add("TxtTb0", "数量を入力して下さい。")
                ctlInpMsg.Add("TxtTc0", "数量を入力して下さい。")
        End Select
        ctlInpMsg.Add("TxtTa1", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtTa2", "単価を入力して下さい。")
        ctlInpMsg.Add("TxtTb1", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtTb2", "単価を入力して下さい。")
        ctlInpMsg.Add("TxtTc1", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtTc2", "単価を入力して下さい。")
        ' All three grid scroll bars use the range 0 to 25.
        VSBar1.Minimum = 0
        VSBar1.Maximum = 25

        VSBar2.Minimum = 0
        VSBar2.Maximum = 25

        VSBar3.Minimum = 0
        VSBar3.Maximum = 25

        ' Update captions show only when AccKbn is 0; each caption starts with a line break so the
        ' text sits on the button's second line.
        If ExeArgument.AccKbn = 0 Then
            CmdFky(0).Text = vbCrLf & "更新･基本"
            CmdFky(1).Text = vbCrLf
            CmdFky(2).Text = vbCrLf & "更　新"
        Else
            CmdFky(0).Text = vbCrLf
            CmdFky(1).Text = vbCrLf
            CmdFky(2).Text = vbCrLf
        End If
        CmdFky(3).Text = vbCrLf
        CmdFky(4).Text = vbCrLf
        CmdFky(5).Text = vbCrLf
        CmdFky(6).Text = vbCrLf & "前画面"
        CmdFky(7).Text = vbCrLf & "次画面"
        CmdFky(8).Text = vbCrLf & "取　消"
        CmdFky(9).Text = vbCrLf
        CmdFky(10).Text = vbCrLf
        ' MaxFunctionKeys is the last key index; the loop below needs buttons for every index from
        ' 0 up to it.
        CmdFky(MaxFunctionKeys).Text = vbCrLf & "基本へ"

        '更新ボタンツールチップ処理
        ToolTip1.IsBalloon = False '吹き出し
        ToolTip1.SetToolTip(CmdFky(0), "更新して基本事項画面に戻ります")
        ToolTip1.SetToolTip(CmdFky(2), "更新します")
        ' The previous and next screen tooltips name different neighbouring screens depending on
        ' the work number.
        Select Case JikenKey2
            Case "0"    '基礎測量
                ToolTip1.SetToolTip(CmdFky(6), "更新して画地調整画面に戻ります")
                ToolTip1.SetToolTip(CmdFky(7), "更新して民有地境界画面に進みます")
            Case "1"    '境界調査
                ToolTip1.SetToolTip(CmdFky(6), "更新して資料調査画面に戻ります")
                ToolTip1.SetToolTip(CmdFky(7), "更新して面積測量画面に進みます")
        End Select
        ToolTip1.SetToolTip(CmdFky(8), "編集した内容を取り消します")
        ToolTip1.SetToolTip(CmdFky(MaxFunctionKeys), "更新せず基本事項画面に戻ります")

        '各コントロールのタブ処理
        Dim LoopCnt, TabCnt As Integer
        ' Numbers tab positions in row order: grid A takes 0–14 (five rows of three), B 15–29 and
        ' C 30–44, then TxtPre 45, then the function keys.
        TabCnt = 0

        For LoopCnt = 0 To 4

            TxtTa0(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            ' TabStop False removes each box from Tab-key cycling while keeping its TabIndex
            ' order.
            TxtTa0(LoopCnt).TabStop = False
            TxtTa1(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            TxtTa1(LoopCnt).TabStop = False
            TxtTa2(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            TxtTa2(LoopCnt).TabStop = False
        Next LoopCnt

        For LoopCnt = 0 To 4

            TxtTb0(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            TxtTb0(LoopCnt).TabStop = False
            TxtTb1(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            TxtTb1(LoopCnt).TabStop = False
            TxtTb2(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            TxtTb2(LoopCnt).TabStop = False
        Next LoopCnt

        For LoopCnt = 0 To 4

            TxtTc0(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            TxtTc0(LoopCnt).TabStop = False
            TxtTc1(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            TxtTc1(LoopCnt).TabStop = False
            TxtTc2(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            TxtTc2(LoopCnt).TabStop = False
        Next LoopCnt

        TxtPre.TabIndex = TabCnt : TabCnt = TabCnt + 1
        TxtPre.TabStop = False

        For LoopCnt = 0 To MaxFunctionKeys
            CmdFky(LoopCnt).TabIndex = TabCnt : TabCnt = TabCnt + 1
            CmdFky(LoopCnt).TabStop = False
            ' Resizes every function-key caption to 10 points, keeping its font family.
            CmdFky(LoopCnt).Font = New Font(CmdFky(LoopCnt).Font.FontFamily, 10)
        Next

        NextTextBox.TabIndex = TabCnt : TabCnt = TabCnt + 1
        NextTextBox.TabStop = False

        ' ConfirmTextBox is the only control here whose TabStop is not cleared.
        ConfirmTextBox.TabIndex = TabCnt : TabCnt = TabCnt + 1

    End Sub

End Class
