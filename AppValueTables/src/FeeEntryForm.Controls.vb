' Sets up and drives a data-entry form made of four groups of text boxes (Ta, Tb, Tc, Td), each
' with three columns (0, 1, 2) and one box per row, found at run time by building their names from
' a group, a column and a two-digit row number. Form_Load reads the command line, runs the shared
' startup, checks the launcher and splits the passed key into JikenKey0 to JikenKey3. It then
' builds the tab page, runs IntSetSub for the per-column input rules, prompt texts, scroll bars,
' function keys and tab order, and loads RyoukinControl1 before CLR_SUB and DAT_GET run. SetEvent
' hooks every text box whose name is longer than six characters. On entry and exit those handlers
' set the shared _focusName and _focusIndex and call TxtSetSub with mode 0 or 1. FormClosing and
' IntSetSub both release the Set and Work arrays, and IntSetSub reallocates them.
Option Explicit On

Imports PELROTEC

Partial Public Class FeeEntryForm
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------
    '共通宣言
    '------------------------------------------------------------------------------------------

    Dim WorkTa0(MaxLines) As Object
    ''' <summary>
    ''' Each Work array has MaxLines + 1 Object slots (indices 0 to MaxLines), one per row of its
    ''' column. IntSetSub rebuilds all twelve, and Form_FormClosing sets them to Nothing after
    ''' FormClosingFunc.
    ''' </summary>
    Dim WorkTa1(MaxLines) As Object
    Dim WorkTa2(MaxLines) As Object

    Dim WorkTb0(MaxLines) As Object
    Dim WorkTb1(MaxLines) As Object
    Dim WorkTb2(MaxLines) As Object

    Dim WorkTc0(MaxLines) As Object
    Dim WorkTc1(MaxLines) As Object
    Dim WorkTc2(MaxLines) As Object

    Dim WorkTd0(MaxLines) As Object
    Dim WorkTd1(MaxLines) As Object
    Dim WorkTd2(MaxLines) As Object

    '入力チェック用　コントロール－＞エラーメッセージ変換テーブル
    'フォーカス管理

    Private GridBarSw As Boolean = False    'データグリッドスクロールバーサイズ制御スイッチ

    ''' <summary>
    ''' InitializeComponent must create the named child controls before any of the name-based lookup
    ''' helpers below are used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Function TxtTa0(ByVal index As Integer) As TextBox
        ' Builds the name from the column prefix and the row padded to two digits, so index 3
        ' gives "TxtTa003" and index 12 gives "TxtTa012". The string indexer looks only at
        ' Panel2's direct children, and it returns Nothing when no control has that name.
        Return CType(Me.Panel2.Controls("TxtTa0" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtTa1(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTa1" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtTa2(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTa2" & Format(index, "00")), TextBox)
    End Function

    ''' <summary>
    ''' Same lookup pattern for group Tb. The group letter is the fifth character of the name and
    ''' the column digit is the sixth.
    ''' </summary>
    Private Function TxtTb0(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTb0" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtTb1(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTb1" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtTb2(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTb2" & Format(index, "00")), TextBox)
    End Function

    ''' <summary>
    ''' Same lookup pattern for group Tc, also taken from Panel2's direct children.
    ''' </summary>
    Private Function TxtTc0(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTc0" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtTc1(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTc1" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtTc2(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTc2" & Format(index, "00")), TextBox)
    End Function

    ''' <summary>
    ''' Same lookup pattern for group Td. Its rows are walked up to MAXTBL2 rather than MAXTBL in
    ''' IntSetSub.
    ''' </summary>
    Private Function TxtTd0(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTd0" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtTd1(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTd1" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtTd2(ByVal index As Integer) As TextBox
        Return CType(Me.Panel2.Controls("TxtTd2" & Format(index, "00")), TextBox)
    End Function

    Private Function FindLabelDsp(ByVal index As Integer) As Label
        ' Unlike the other label lookups, this one searches PnlTop rather than Panel2.
        Return CType(Me.PnlTop.Controls("LblDsp" & Format(index, "00")), Label)
    End Function
    Private Function FindLabelDpA(ByVal index As Integer) As Label
        Return CType(Me.Panel2.Controls("LblDpA" & Format(index, "00")), Label)
    End Function

    Private Function FindLabelDtA(ByVal index As Integer) As Label
        Return CType(Me.Panel2.Controls("LblDtA" & Format(index, "00")), Label)
    End Function

    Private Function FindLabelDtB(ByVal index As Integer) As Label
        Return CType(Me.Panel2.Controls("LblDtB" & Format(index, "00")), Label)
    End Function

    Private Function FindLabelDtC(ByVal index As Integer) As Label
        Return CType(Me.Panel2.Controls("LblDtC" & Format(index, "00")), Label)
    End Function

    Private Function FindLabelDtD(ByVal index As Integer) As Label
        Return CType(Me.Panel2.Controls("LblDtD" & Format(index, "00")), Label)
    End Function

    Private Function FindFunctionButton(ByVal index As Integer) As Button
        ' The index is not padded, so index 3 gives "CmdFky3" and index 10 gives "CmdFky10".
        ' Function buttons and their labels live in Panel1.
        Return CType(Me.Panel1.Controls("CmdFky" & index.ToString()), Button)
    End Function
    Private Function FindFunctionLabel(ByVal index As Integer) As Label
        Return CType(Me.Panel1.Controls("LblFky" & index.ToString()), Label)
    End Function
    ''' <summary>
    ''' Also unpadded and taken from Panel1. LblMsg(0) is the label where CtrlEnterEvent shows the
    ''' prompt for the focused box.
    ''' </summary>
    Private Function LblMsg(ByVal index As Integer) As Label
        Return CType(Me.Panel1.Controls("LblMsg" & index.ToString()), Label)
    End Function

    ''' <summary>
    ''' Runs once from Form_Load, before the startup checks, with the form itself as the root. It
    ''' walks every nested control, not just direct children.
    ''' </summary>
    Private Sub SetEvent(CtrlColl As System.Windows.Forms.Control)

        'スクリーンサイズよりもフォームサイズが大きい場合、縦のフォームサイズをスクリーンサイズに制限する
        Dim FrmHig As Integer = Screen.PrimaryScreen.WorkingArea.Height
        ' Example: with a working area 1040 pixels tall and a form 1200 tall, the height becomes
        ' 1040. A form that already fits is left as it is.
        If FrmHig < Me.Height Then
            Me.Height = FrmHig
        End If

        'フォーカス制御イベントセット
        For Each c As Control In GetAllControls(CtrlColl)

            ' The name-length test keeps handlers off text boxes with names of six characters or
            ' fewer, such as "TxtPre". The enter and leave handlers then cut the name at positions
            ' 3 and 6, so a grid name like "TxtTa003" is the expected shape.
            If TypeOf c Is TextBox And Len(c.Name) > 6 Then

                ' Implicit narrowing from Control to TextBox, which works here because the type
                ' was just tested.
                Dim t As TextBox = c

                ' テキストボックスがフォーカスを取得したとき
                AddHandler t.Enter, AddressOf CtrlEnterEvent
                ' テキストボックス内でマウスが押されたとき
                AddHandler t.MouseDown, AddressOf CtrlTextMouseDownEvent
                ' テキストボックスからフォーカスが離れたとき
                AddHandler t.Leave, AddressOf CtrlTextLeaveEvent

            ElseIf TypeOf c Is VScrollBar AndAlso TypeOf (c.Parent) Is DataGridView Then
                ' Only scroll bars hosted directly inside a DataGridView are hooked, so the grid
                ' width can follow the bar's visibility in VBar_VisibleChanged.
                AddHandler c.VisibleChanged, AddressOf VBar_VisibleChanged

            End If
        Next

    End Sub

    '------------------------------------------------------------------------------------------
    '【メソッド】全てのコントロールを取得するメソッド
    '------------------------------------------------------------------------------------------
    Private Function GetAllControls(ByVal top As Control) As Control()
        ' Returns an empty array for a control with no children. The Catch only rethrows.
        Try

            Dim buf As New ArrayList

            ' Depth-first, pre-order: each control is added before its own descendants, so a panel
            ' appears ahead of the text boxes inside it.
            For Each c As Control In top.Controls
                buf.Add(c)
                buf.AddRange(GetAllControls(c))
            Next

            ' ToArray with the element type yields a real Control() rather than Object(), so the
            ' DirectCast succeeds.
            Return DirectCast(buf.ToArray(GetType(Control)), Control())

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '------------------------------------------------------------------------------------------
    'テキストボックスがフォーカスを取得したとき
    '------------------------------------------------------------------------------------------
    Private Sub CtrlEnterEvent(sender As Object, e As System.EventArgs)

        ' Name example: for "TxtTa003", Substring(3, 3) gives "Ta0" (group and column) and
        ' Substring(6) gives "03", parsed to row 3.
        If TypeOf sender Is TextBox Then
            Dim t As TextBox = DirectCast(sender, TextBox)
            _focusName = sender.name.ToString.Substring(3, 3)
            _focusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            ' Highlights the focused box in pale yellow. CtrlTextLeaveEvent restores white.
            sender.BackColor = Color.FromArgb(255, 255, 144)
            ' The prompt key is the first six characters, e.g. "TxtTa0", matching the keys
            ' IntSetSub adds to ctlInpMsg. A Hashtable lookup of an absent key returns Nothing.
            LblMsg(0).Text = ctlInpMsg(Mid(sender.name, 1, 6))
            ' Mode 0 is the entry call to TxtSetSub. The leave handler passes mode 1 for the same
            ' group, column and row.
            Call TxtSetSub(_focusName, _focusIndex, 0)
            DirectCast(sender, TextBox).SelectAll()
            ' Tag = True marks the box as just entered. The first mouse-down afterwards selects
            ' all the text again instead of letting the click drop the selection and place the
            ' caret.
            t.Tag = True
            ' FNC_SET runs after every entry, once focus state, prompt and selection are set.
            Call FNC_SET()
        End If

    End Sub

    '------------------------------------------------------------------------------------------
    'テキストボックス内でマウスが押されたとき
    '------------------------------------------------------------------------------------------
    Private Sub CtrlTextMouseDownEvent(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        If TypeOf sender Is TextBox Then
            Dim t As TextBox = DirectCast(sender, TextBox)
            ' Tag is Nothing for a box never entered, and that converts to False here. After the
            ' first click, Tag is False, so later clicks place the caret normally until the box is
            ' entered again.
            If t.Tag Then
                DirectCast(sender, TextBox).SelectAll()
                t.Tag = False
            End If
        End If

    End Sub

    '------------------------------------------------------------------------------------------
    'テキストボックスからフォーカスが離れたとき
    '------------------------------------------------------------------------------------------
    Private Sub CtrlTextLeaveEvent(sender As Object, e As System.EventArgs)

        ' Parses the same group, column and row as CtrlEnterEvent, so _focusName and _focusIndex
        ' describe the box being left while TxtSetSub runs with mode 1.
        If TypeOf sender Is TextBox Then
            _focusName = sender.name.ToString.Substring(3, 3)
            _focusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.White
            Call TxtSetSub(_focusName, _focusIndex, 1)
        End If

    End Sub

    '------------------------------------------------------------------------------------------
    '明細行データグリッドビュー スクロールバーサイズ制御
    'GridBarSw が TRUE の時、表示スクロールバーの有無によりデータグリッドの幅を制限する
    'データグリッドの Scrollbars プロパティは 0:None を設定しておく
    '------------------------------------------------------------------------------------------
    Private Sub VBar_VisibleChanged(sender As Object, e As System.EventArgs)

        ' GridBarSw starts False, and while it stays False the grid width is never changed here.
        If GridBarSw Then
            If DirectCast(sender, VScrollBar).Visible = True Then
                ' The parent is the DataGridView that owns the bar. With GridWidth 600, the width
                ' becomes 617 while the bar shows and 600 when it hides, leaving 17 pixels for the
                ' bar.
                DirectCast(sender, VScrollBar).Parent.Width = GridWidth + 17
            Else
                DirectCast(sender, VScrollBar).Parent.Width = GridWidth
            End If
        End If

    End Sub

    '------------------------------------------------------------------------------------------
    'Form_Load
    '初期処理
    '------------------------------------------------------------------------------------------
    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        'コマンドライン分解
        ZALBEFENStart.ArgsGenerate(System.Environment.CommandLine)

        'フォーカス処理イベント作成
        Call SetEvent(Me)

        'スタートアップ共通処理
        If ZALBEFENStart.PG_StartUp(0) <> 0 Then
            ' A nonzero startup result closes the form and then End stops the whole process, so
            ' nothing after this line runs.
            Call End_Sub()
            End
        End If
        '実行元チェック
        Dim ArgsExeName As String = ZALBEFENStart.ExeArgument.ExeName.Trim
        ' An empty launcher name is rejected unless DebugMode is on. In DebugMode, RUNEXENM gets a
        ' fixed value instead.
        If ZALBEFENStart.ExeArgument.ExeName.Trim.Equals("") Then    '変数が空白の場合
            If Not ZALBEFENStart.appSettings.DebugMode Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                Call End_Sub()
                End
            Else
                RUNEXENM = "TOTJB01.EXE"
            End If
        Else
            ' Any launcher whose name starts with "TOTJB" is accepted and sets RUNEXENM to
            ' "TOTJB01", which is later passed to FormClosingFunc.
            If ArgsExeName.StartsWith("TOTJB") Then
                RUNEXENM = "TOTJB01"
            Else
                ' A launcher with any other name is rejected outside DebugMode. In DebugMode the
                ' form continues, with ExeArgument.PgName set to "TOTJB05".
                If Not ZALBEFENStart.appSettings.DebugMode Then
                    MsgBox("このプログラムは正しく起動されていません。")
                    Call End_Sub()
                    End
                Else
                    '起動元を本プログラムに設定する
                    ZALBEFENStart.ExeArgument.PgName = "TOTJB05"
                End If
            End If
        End If

        ' Fixed keys are used only when DebugMode is on and no SendCode1 was passed. Otherwise the
        ' key comes from SendCode1.
        If ZALBEFENStart.appSettings.DebugMode = True And ZALBEFENStart.ExeArgument.SendCode1 = "" Then
            JikenKey0 = "2019"
            JikenKey1 = "01112"
            JikenKey2 = "0"
            JikenKey3 = "08"
            NENJI_KEY = 0
        Else
            ' SendCode1 is split by position: characters 1-4, 5-9, 10 and 11-12. For example,
            ' "201901112008" gives "2019", "01112", "0" and "08", the same values as the debug
            ' defaults. Mid returns shorter or empty parts for a shorter string.
            JikenKey0 = Mid(ZALBEFENStart.ExeArgument.SendCode1, 1, 4)
            JikenKey1 = Mid(ZALBEFENStart.ExeArgument.SendCode1, 5, 5)
            JikenKey2 = Mid(ZALBEFENStart.ExeArgument.SendCode1, 10, 1)
            JikenKey3 = Mid(ZALBEFENStart.ExeArgument.SendCode1, 11, 2)
            'キーコードの１桁をチェック（年次表示キー）
            If ZALBEFENStart.ExeArgument.SendCode2 <> "" Then
                ' Integer.Parse throws on a non-numeric SendCode2. An empty SendCode2 means 0.
                NENJI_KEY = Integer.Parse(ZALBEFENStart.ExeArgument.SendCode2)
            Else
                NENJI_KEY = 0
            End If
        End If
        ' NENJI_KEY 0 hides NendoBak and NendoLbl. Any other value shows both.
        If NENJI_KEY = 0 Then
            NendoBak.Visible = False
            NendoLbl.Visible = False
        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True
        End If

        '事件タブページ生成
        Call ZalbefenToti.JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 0)

        '処理モード
        SyrKbn = 0

        '定義体の内容を初期項目にセット
        Call IntSetSub()

        '両筆コントロール共通情報
        RyoukinControl1.PageNo = 5
        ' ReadCode joins the last two key parts, e.g. "0" and "08" give "008".
        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.ReadCode = JikenKey2 & JikenKey3

        ' RyoukinControl1 loads its data before the inputs are cleared and DAT_GET runs.
        Call RyoukinControl1.Dat_Get(0)  '両筆コントロール

        '入力項目クリア
        Call CLR_SUB(0)

        'データの存在チェック
        Call DAT_GET(JikenKey2, JikenKey3)

        '初期フォーカス
        Me.ActiveControl = TxtTa0(0)

    End Sub

    '------------------------------------------------------------------------------------------
    'Form_FormClosing
    '画面クローズ時
    '------------------------------------------------------------------------------------------
    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'クローズ処理
        ZALBEFENStart.FormClosingFunc(Me, RUNEXENM)

        ' Runs after FormClosingFunc, releasing the Set definitions and the per-row Work buffers
        ' of all four groups.
        SetTa = Nothing
        WorkTa0 = Nothing
        WorkTa1 = Nothing
        WorkTa2 = Nothing

        SetTb = Nothing
        WorkTb0 = Nothing
        WorkTb1 = Nothing
        WorkTb2 = Nothing

        SetTc = Nothing
        WorkTc0 = Nothing
        WorkTc1 = Nothing
        WorkTc2 = Nothing

        SetTd = Nothing
        WorkTd0 = Nothing
        WorkTd1 = Nothing
        WorkTd2 = Nothing

    End Sub

    ''' <summary>
    ''' Closing here raises Form_FormClosing, so FormClosingFunc runs before Form_Load reaches End.
    ''' </summary>
    Private Sub End_Sub()
        Me.Close()
    End Sub

    '------------------------------------------------------------------------------------------
    '定義体の内容を初期項目にセット
    '------------------------------------------------------------------------------------------
    Private Sub IntSetSub()

        ' Drops any previous arrays first. The ReDim statements below, which have no Preserve,
        ' then allocate fresh empty ones, so calling this again also resets every row buffer.
        SetTa = Nothing
        WorkTa0 = Nothing
        WorkTa1 = Nothing
        WorkTa2 = Nothing

        SetTb = Nothing
        WorkTb0 = Nothing
        WorkTb1 = Nothing
        WorkTb2 = Nothing

        SetTc = Nothing
        WorkTc0 = Nothing
        WorkTc1 = Nothing
        WorkTc2 = Nothing

        SetTd = Nothing
        WorkTd0 = Nothing
        WorkTd1 = Nothing
        WorkTd2 = Nothing

        ' Bound 2 gives three definitions per group, one for each column digit 0, 1 and 2 in the
        ' text box names.
        ReDim SetTa(2)
        ReDim SetTb(2)
        ReDim SetTc(2)
        ReDim SetTd(2)

        ReDim WorkTa0(MaxLines)
        ReDim WorkTa1(MaxLines)
        ReDim WorkTa2(MaxLines)

        ReDim WorkTb0(MaxLines)
        ReDim WorkTb1(MaxLines)
        ReDim WorkTb2(MaxLines)

        ReDim WorkTc0(MaxLines)
        ReDim WorkTc1(MaxLines)
        ReDim WorkTc2(MaxLines)

        ReDim WorkTd0(MaxLines)
        ReDim WorkTd1(MaxLines)
        ReDim WorkTd2(MaxLines)


        '必須・数字のセット
        With SetTa(0) '数量
            ' Column 0 definition. Set03 and Set04 hold -999 and 999, Set08 holds the edit
            ' pattern, and the other fields carry the meanings in their trailing comments.
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = -999
            .Set04 = 999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911 , " '書式     999 , 999
        End With

        ' Column 1 differs from column 0 only in Set03 (0 instead of -999) and in its Set08
        ' pattern.
        With SetTa(1)
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = 0
            .Set04 = 999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911   " '書式     999
        End With

        ' Column 2 uses -999999999 and 999999999 for Set03 and Set04, with the same Set08 pattern
        ' as column 0.
        With SetTa(2)
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = -999999999
            .Set04 = 999999999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911 , " '書式     999 , 999
        End With


        '必須・数字のセット
        With SetTb(0) '数量
            ' Tb repeats Ta's three column definitions value for value, as do Tc and Td below. A
            ' rule change has to be made in all four groups.
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = -999
            .Set04 = 999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911 , " '書式     999 , 999
        End With

        With SetTb(1)
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = 0
            .Set04 = 999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911   " '書式     999
        End With

        With SetTb(2)
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = -999999999
            .Set04 = 999999999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911 , " '書式     999 , 999
        End With


        '必須・数字のセット
        With SetTc(0) '数量
            ' Same three definitions for group Tc.
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = -999
            .Set04 = 999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911 , " '書式     999 , 999
        End With

        With SetTc(1)
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = 0
            .Set04 = 999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911   " '書式     999
        End With

        With SetTc(2)
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = -999999999
            .Set04 = 999999999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911 , " '書式     999 , 999
        End With


        '必須・数字のセット
        With SetTd(0) '数量
            ' Same three definitions for group Td.
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = -999
            .Set04 = 999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911 , " '書式     999 , 999
        End With

        With SetTd(1)
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = 0
            .Set04 = 999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911   " '書式     999
        End With

        With SetTd(2)
            .Set01 = 1               '       1=必須入力
            .Set02 = 11
            .Set03 = -999999999
            .Set04 = 999999999
            .Set05 = 0               '       0=四捨五入なし
            .Set06 = 1               '       1=符号可能
            .Set07 = 6               '       6=６バイト
            .Set08 = "911 , " '書式     999 , 999
        End With


        ' A new Hashtable on every call keeps the Add calls below from failing on duplicate keys
        ' when IntSetSub runs again. Each key is the six-character name prefix that CtrlEnterEvent
        ' looks up.
        ctlInpMsg = New Hashtable
        ctlInpMsg.Add("TxtTa0", "数量を入力して下さい。")
        ctlInpMsg.Add("TxtTa1", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtTa2", "単価を入力して下さい。")

        ctlInpMsg.Add("TxtTb0", "数量を入力して下さい。")
        ctlInpMsg.Add("TxtTb1", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtTb2", "単価を入力して下さい。")

        ctlInpMsg.Add("TxtTc0", "数量を入力して下さい。")
        ctlInpMsg.Add("TxtTc1", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtTc2", "単価を入力して下さい。")

        ctlInpMsg.Add("TxtTd0", "数量を入力して下さい。")
        ctlInpMsg.Add("TxtTd1", "加減率を入力して下さい。")
        ctlInpMsg.Add("TxtTd2", "単価を入力して下さい。")

        ' With Minimum 0, Maximum 7 and LargeChange 4, user scrolling tops out at Value 4 (7 - 4 +
        ' 1). VSBar4, with LargeChange 2, reaches 6.
        VSBar1.Minimum = 0
        VSBar1.LargeChange = 4
        VSBar1.Maximum = 7

        VSBar2.Minimum = 0
        VSBar2.LargeChange = 4
        VSBar2.Maximum = 7

        VSBar3.Minimum = 0
        VSBar3.LargeChange = 4
        VSBar3.Maximum = 7

        VSBar4.Minimum = 0
        VSBar4.LargeChange = 2
        VSBar4.Maximum = 7

        '----- ﾌｧﾝｸｼｮﾝｷｰ設定 -----
        If ZALBEFENStart.ExeArgument.AccKbn = 0 Then
            ' The leading vbCrLf pushes each caption onto the button's second text line.
            FindFunctionButton(0).Text = vbCrLf & "更新･基本"
            FindFunctionButton(1).Text = vbCrLf & ""
            FindFunctionButton(2).Text = vbCrLf & "更　新"
        Else
            FindFunctionButton(0).Text = vbCrLf & ""
            FindFunctionButton(1).Text = vbCrLf & ""
            FindFunctionButton(2).Text = vbCrLf & ""
        End If
        FindFunctionButton(3).Text = vbCrLf & ""
        FindFunctionButton(4).Text = vbCrLf & ""
        FindFunctionButton(5).Text = vbCrLf & ""
        FindFunctionButton(6).Text = vbCrLf & "前画面"
        FindFunctionButton(7).Text = vbCrLf & "次画面"
        FindFunctionButton(8).Text = vbCrLf & "取　消"
        FindFunctionButton(9).Text = vbCrLf & ""
        FindFunctionButton(10).Text = vbCrLf & ""
        ' The last key is addressed through FunctionKeyLastIndex, the same bound the tab-order
        ' loop below uses.
        FindFunctionButton(FunctionKeyLastIndex).Text = vbCrLf & "基本へ"
        'ツールチップの設定
        ToolTip1.IsBalloon = False
        ' The tooltips are set whatever AccKbn is, including on keys whose captions were left
        ' blank.
        ToolTip1.SetToolTip(FindFunctionButton(0), "更新して基本事項画面に戻ります")
        ToolTip1.SetToolTip(FindFunctionButton(2), "更新します")
        ToolTip1.SetToolTip(FindFunctionButton(6), "更新して画地調整画面に戻ります")
        ToolTip1.SetToolTip(FindFunctionButton(7), "更新して公有地境界画面に進みます")
        ToolTip1.SetToolTip(FindFunctionButton(8), "編集した内容を取り消します")
        ToolTip1.SetToolTip(FindFunctionButton(FunctionKeyLastIndex), "更新せず基本事項画面に戻ります")

        ' One counter numbers every control in sequence: grid groups Ta to Td, then TxtPre, the
        ' function buttons, NextTextBox and ConfirmTextBox.
        Dim ctlTabIndex As Integer = 0

        '数値コントロール
        For ctlInx As Integer = 0 To MAXTBL
            ' Numbering goes row by row across the columns: TxtTa0(0)=0, TxtTa1(0)=1, TxtTa2(0)=2,
            ' TxtTa0(1)=3, and so on. TabStop False keeps the Tab key itself from stopping on
            ' these boxes.
            TxtTa0(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTa0(ctlInx).TabStop = False

            TxtTa1(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTa1(ctlInx).TabStop = False

            TxtTa2(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTa2(ctlInx).TabStop = False

        Next

        ' Tb continues the numbering where Ta's last row ended.
        For ctlInx As Integer = 0 To MAXTBL
            TxtTb0(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTb0(ctlInx).TabStop = False

            TxtTb1(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTb1(ctlInx).TabStop = False

            TxtTb2(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTb2(ctlInx).TabStop = False

        Next

        ' Tc continues after Tb, also up to MAXTBL.
        For ctlInx As Integer = 0 To MAXTBL
            TxtTc0(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTc0(ctlInx).TabStop = False

            TxtTc1(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTc1(ctlInx).TabStop = False

            TxtTc2(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTc2(ctlInx).TabStop = False

        Next
        ' The Td loop runs to MAXTBL2, so this group can have a different row count from the other
        ' three.
        For ctlInx As Integer = 0 To MAXTBL2
            TxtTd0(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTd0(ctlInx).TabStop = False

            TxtTd1(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTd1(ctlInx).TabStop = False

            TxtTd2(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            TxtTd2(ctlInx).TabStop = False

        Next

        ' TxtPre is numbered after the last Td box.
        TxtPre.TabIndex = ctlTabIndex
        ctlTabIndex += 1
        TxtPre.TabStop = False

        'ファンクションボタン
        For ctlInx As Integer = 0 To FunctionKeyLastIndex
            ' Each button gets the next index, has its tab stop turned off, and gets a new
            ' 10-point font in the same family.
            FindFunctionButton(ctlInx).TabIndex = ctlTabIndex
            ctlTabIndex += 1
            FindFunctionButton(ctlInx).TabStop = False
            FindFunctionButton(ctlInx).Font = New Drawing.Font(FindFunctionButton(ctlInx).Font.FontFamily, 10)    ' フォントサイズ変更
        Next

        ' NextTextBox follows the last function button.
        NextTextBox.TabIndex = ctlTabIndex
        ctlTabIndex += 1
        NextTextBox.TabStop = False
        '確認メッセージ
        ConfirmTextBox.TabIndex = ctlTabIndex
        ctlTabIndex += 1

    End Sub

End Class
