' Takes a kind code (0, 1 or 2, choosing SYOKEI, CHUKEI or GOUKEI of the case) and an amount for
' one case, back-solves a base amount from it, and writes the resulting WARI to two tables. The
' constructor stores the case year and number. Form_Load reads the case through clsJiken and fills
' the field definitions and defaults. The focus and key handlers then move the cursor between
' TxtDat00, TxtDat01, CmbDat00, the helper boxes TxtPre, TxtNxt and TxtKak, and the two function
' buttons. FcsNam, FcsInd and CSR_CTL are shared state that handlers set before SET_CSR moves
' focus, and WrkDat holds each field's stored value. The first button or F1 runs CHK_PUT, which
' validates both fields in order and calls AdjustMoney only if both pass.
Imports System.Data.SQLite
Imports System.Collections
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCSHR

Public Class SeiCalF
    Inherits System.Windows.Forms.Form

#Region "変数等定義"

    '///////////---<<< 変数宣言 >>>---///////////

    Private Const MAXDAT As Integer = 1              '項目数
    Private Const MAXFKY As Integer = 1              'ファンクション数
    ''' <summary>
    ''' Per-field input definitions indexed by field number (0 is the kind code, 1 is the amount);
    ''' IntSetSub fills them, Form_KeyPress reads Set01 and Set06 for each typed character, and
    ''' TxtSetSub reads Set08 as the format key.
    ''' </summary>
    Private SetDat() As PELROTEC.BSCSHR.SetDef

    ''' <summary>
    ''' Stored value of each field: slot 0 holds the kind code and slot 1 the amount. TxtSetSub
    ''' copies it into the text box on focus enter and leave (SW 0 and 1), and copies the box back
    ''' into it after an accepted forward move (SW 2).
    ''' </summary>
    Private WrkDat(MAXDAT) As Object
    Private HsuKbn(MAXDAT) As Object
    Private TnkKbn(MAXDAT) As Object
    Private TnkCd(MAXDAT) As Object
    Private TnkNam(MAXDAT) As Object

    ''' <summary>
    ''' FcsNam is the three-letter group of the focused control (Dat, Cmb, Kak or Cmd) and FcsInd
    ''' its index, so TxtDat01 gives Dat and 1; SET_CSR, DatSetFnc, FNC_SET and Form_KeyPress all
    ''' branch on this pair.
    ''' </summary>
    Private FcsInd As Integer                       'フォーカスボックス数
    Private FcsNam As String                         'フォーカスボックス名
    Private OldInd As Integer                       '前回フォーカスボックス数
    Private OldNam As String                         '前回フォーカスボックス名
    ''' <summary>
    ''' Cursor direction for SET_CSR: 1 moves back, 2 moves forward, and 0 or any other value
    ''' refocuses the current field; SET_CSR resets it to 0 after each move.
    ''' </summary>
    Private CSR_CTL As Integer

    Private RUNEXENM As String
    ''' <summary>
    ''' Hint text keyed by control name, shown in LblMsg(0) when a data text box or the combo gains
    ''' focus.
    ''' </summary>
    Private ctlInpMsg As Hashtable

    Private JikenNendo As String
    Private JikenNumber As String

#End Region

    Private cJiken As PelroTec.clsJiken

    ''' <summary>
    ''' The keys are only stored here; Form_Load hands them to clsJiken, and AdjustMoney uses them
    ''' again as SQL parameters.
    ''' </summary>
    Public Sub New(ByVal rcvKey0 As String, ByVal rcvKey1 As String)

        MyBase.New()

        JikenNendo = rcvKey0
        JikenNumber = rcvKey1

        Call InitializeComponent()                      'フォームの初期化

    End Sub

    ''' <summary>
    ''' Shrinks the form to the primary screen's working height if it is taller, then wires the
    ''' focus and mouse handlers onto the nested text boxes returned by GetAllControls.
    ''' </summary>
    Private Sub SetEvent(ByVal CtrlColl As Control)
        'イベントを捕捉するコントロールかどうかを判定してイベントを設定する
        'イベントを一括して設定するためにはコントロール捕捉するコレクション
        'を指定する

        Dim ctl As Control

        'コントロールの最大値と、画面の大きさを比較
        If Screen.PrimaryScreen.WorkingArea.Height < Me.Height Then
            Me.Height = Screen.PrimaryScreen.WorkingArea.Height
        End If

        'コレクション内の全てのコントロールを捕捉イベントを設定する
        For Each ctl In GetAllControls(CtrlColl)
            '各コントロールの型を判定
            If TypeOf ctl Is TextBox And Len(ctl.Name) > 6 Then
                ' Only names longer than six characters qualify, because the handlers read
                ' characters 4 to 6 as the group and the rest as a number; TxtDat00 qualifies,
                ' while the six-letter TxtPre, TxtNxt and TxtKak are left to their own Enter
                ' handlers.
                With DirectCast(ctl, TextBox)
                    AddHandler .Enter, AddressOf CtrlEnterEvent                     'ボックス内にフォーカスが入った際に編集可とする
                    AddHandler .MouseDown, AddressOf CtrlTextMouseDownEvent     'ボックス内にマウスがクリックされた際に捕捉する
                    AddHandler .Leave, AddressOf CtrlTextLeaveEvent                 'ボックス内からフォーカスが外れた際に編集不可とする
                End With
            End If
        Next ctl
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, adding each child before its own descendants, so
    ''' controls inside Panel1 are returned too; a control with no children yields an empty array.
    ''' </summary>
    Private Function GetAllControls(ByVal top As Control) As Control()
        'コントロール内の全コントロールの配列を取得

        Try
            'すべてのコントロールを入れておくコレクション
            Dim getControls As New ArrayList
            For Each c As Control In top.Controls
                '子コントロールを取得
                getControls.Add(c)
                '子コントロールのコントロールも取得する
                getControls.AddRange(GetAllControls(c))
            Next
            'Control[]にキャストして返す
            Return DirectCast(getControls.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' On entry the name is split into group and index (TxtDat01 gives Dat and 1), the box is
    ''' highlighted and its hint shown, and the stored WrkDat value is redisplayed through TxtSetSub
    ''' SW 0 before all text is selected.
    ''' </summary>
    Private Sub CtrlEnterEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'データテキスト項目が編集可となった時の処理

        If TypeOf sender Is TextBox Then
            Dim ctl As TextBox = DirectCast(sender, TextBox)

            'フォーカス名
            FcsNam = sender.name.ToString.Substring(3, 3)
            'フォーカス行
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            'フォーカス項目の背景色を黄色にする
            sender.BackColor = Color.FromArgb(255, 255, 144)

            'ポップアップメッセージを設定
            LblMsg(0).Text = CStr(ctlInpMsg.Item(sender.name))

            Call TxtSetSub(FcsNam, FcsInd, 0)

            'テキストボックスの内容を選択状態にする
            CType(sender, TextBox).SelectAll()
            ' Tag True marks a fresh entry, so the first mouse click keeps the whole text selected
            ' instead of placing the caret.
            ctl.Tag = True

            FNC_SET()
        End If

    End Sub

    Private Sub CtrlTextMouseDownEvent(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs)

        If TypeOf sender Is TextBox Then
            Dim ctl As TextBox = DirectCast(sender, TextBox)

            ' Only the first click after Enter reselects the text; clearing Tag lets later clicks
            ' position the caret normally.
            If CBool(ctl.Tag) Then
                'テキストボックスの内容を選択状態にする
                CType(sender, TextBox).SelectAll()
                ctl.Tag = False
            End If
        End If

    End Sub

    Private Sub CtrlTextLeaveEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'データテキスト項目が編集不可となった時の処理

        If TypeOf sender Is TextBox Then
            'フォーカス名
            FcsNam = sender.name.ToString.Substring(3, 3)
            'フォーカス行
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            '項目の背景色をデフォルト色にする
            sender.BackColor = Color.White

            ' SW 1 replaces the box's text with the formatted stored value, so typing that was not
            ' accepted by a forward move (which stores it with SW 2) does not survive leaving the
            ' box.
            Call TxtSetSub(FcsNam, FcsInd, 1)
        End If

    End Sub

    ''' <summary>
    ''' Looks the box up by a two-digit name in the form's own Controls, so index 1 finds TxtDat01;
    ''' the box must sit directly on the form, and an unknown name returns Nothing.
    ''' </summary>
    Private Function TxtDat(ByVal index As Integer) As TextBox
        Return DirectCast(Me.Controls("TxtDat" & String.Format("{0:00}", index)), System.Windows.Forms.TextBox)
    End Function

    Private Function CmbDat(ByVal index As Integer) As ComboBox
        Return DirectCast(Me.Controls("CmbDat" & String.Format("{0:00}", index)), System.Windows.Forms.ComboBox)
    End Function

    ''' <summary>
    ''' The button, label and message helpers search Panel1 and append the index without padding, so
    ''' index 0 finds CmdFky0.
    ''' </summary>
    Private Function CmdFky(ByVal index As Integer) As Button
        Return DirectCast(Panel1.Controls("CmdFky" & index.ToString), System.Windows.Forms.Button)
    End Function

    Private Function LblFky(ByVal index As Integer) As Label
        Return DirectCast(Panel1.Controls("LblFky" & index.ToString), System.Windows.Forms.Label)
    End Function

    Private Function LblMsg(ByVal index As Integer) As Label
        Return DirectCast(Panel1.Controls("LblMsg" & index.ToString), System.Windows.Forms.Label)
    End Function

    ''' <summary>
    ''' Order matters: the handlers are wired first, cJiken must be read before CLR_SUB copies its
    ''' GOUKEI, and IntSetSub must fill SetDat before CLR_SUB's TxtSetSub call reads Set08.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call SetEvent(Me)                               'イベント捕捉関数実行

        cJiken = New PelroTec.clsJiken
        cJiken.KeyNendo = JikenNendo
        cJiken.KeyNumber = JikenNumber
        cJiken.Read()

        Call IntSetSub()

        Call CLR_SUB()

        ' Starts the cursor on TxtDat00, whose Enter handler redisplays the WrkDat(0) value set by
        ' CLR_SUB.
        Me.ActiveControl = TxtDat(0)

    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Me.Enabled = False
        SetDat = Nothing
        WrkDat = Nothing

    End Sub

    ''------------------<<< コントロールイベント/アクティブ >>>------------------

    Private Sub End_Sub()

        Close()

    End Sub

    ''------------------<<< メインルーチン2 >>>------------------

    Private Sub IntSetSub()
        '//////////---<<< 初期値セット >>>---///////////
        '入力項目の初期値、入力許容区分及び入力数を部品カスタム定義体にセット
        Dim Kta_k As Integer

        ' MAXDAT is 1, so each ReDim gives slots 0 and 1, one per field, discarding any previous
        ' contents.
        SetDat = Nothing
        WrkDat = Nothing
        ReDim SetDat(MAXDAT)
        ReDim WrkDat(MAXDAT)

        For Kta_k = 0 To 1
            Select Case Kta_k 'Index番号で分ける

                Case 0 '表示区分

                    With SetDat(Kta_k)
                        .Set01 = 1                  '項目タイプ(1:MASｸﾞﾘｯﾄﾞ 2:DAOｸﾞﾘｯﾄﾞ 3:ﾃｷｽﾄ)
                        .Set02 = 1                  'ｸﾞﾘｯﾄﾞ列項目数
                        .Set03 = Nothing            '起動時初期値
                        .Set04 = 2                  'End入力初期値
                        .Set05 = 0                  '移動不可区分(0:移動可 １:移動不可)
                        .Set06 = 0                  '小数点区分(0:数値 １～:小数点以下桁数)
                        .Set07 = 8
                        ' Set08 is the format key that TxtSetSub passes to TxtObj.TxtDspSub and
                        ' TxtObj.TxtBufSub for this field.
                        .Set08 = "001  1"

                    End With

                Case 1 '一括計算上限金額

                    With SetDat(Kta_k)
                        .Set01 = 1                  '項目タイプ(1:MASｸﾞﾘｯﾄﾞ 2:DAOｸﾞﾘｯﾄﾞ 3:ﾃｷｽﾄ)
                        .Set02 = 8                  'ｸﾞﾘｯﾄﾞ列項目数
                        .Set03 = Nothing            '起動時初期値
                        .Set04 = 99999999                  'End入力初期値
                        .Set05 = 0                  '移動不可区分(0:移動可 １:移動不可)
                        .Set06 = 0                  '小数点区分(0:数値 １～:小数点以下桁数)
                        .Set07 = 6
                        .Set08 = "Z10 , "

                    End With

            End Select

        Next Kta_k

        ' Keys must match control names exactly, since CtrlEnterEvent and CmbDat_Enter look the
        ' hint up by sender.name.
        ctlInpMsg = New Hashtable
        With ctlInpMsg
            .Item("TxtDat00") = "0:合計報酬額、1:差引金額、2:総合計"
            .Item("TxtDat01") = "金額を入力してください。"
            .Item("CmbDat00") = "金額区分を選択してください。"
        End With

        ' Three fixed rows pair the kind codes 0, 1 and 2 (SKB000) with their display text
        ' (SKB001); the codes are strings, so SelectedValue is set and compared as strings such as
        ' "2".
        Dim DT As New DataTable
        Dim DR As DataRow
        DT.Columns.Add("SKB000", Type.GetType("System.String"))
        DT.Columns.Add("SKB001", Type.GetType("System.String"))
        DR = DT.NewRow
        DR("SKB000") = "0"
        DR("SKB001") = "合計報酬額"
        DT.Rows.Add(DR)
        DR = DT.NewRow
        DR("SKB000") = "1"
        DR("SKB001") = "差引金額"
        DT.Rows.Add(DR)
        DR = DT.NewRow
        DR("SKB000") = "2"
        DR("SKB001") = "総合計"
        DT.Rows.Add(DR)
        DT.AcceptChanges()

        ' Binding with ValueMember SKB000 lets DatSetFnc and CLR_SUB select an entry by setting
        ' SelectedValue to the code. This binding runs while FcsNam is still empty, so
        ' CmbDat_SelectedIndexChanged ignores it.
        CmbDat(0).DataSource = DT.Copy
        CmbDat(0).ValueMember = "SKB000"
        CmbDat(0).DisplayMember = "SKB001"

        ' FNC_SET enables a function button only when its trimmed text is non-empty, so these
        ' captions are what make both buttons usable.
        CmdFky(0).Text = vbCr & vbLf & "実　行"
        CmdFky(1).Text = vbCr & vbLf & "終　了"

        Dim i As Integer
        Dim tabidx As Integer

        ' Tab indexes run TxtDat00, TxtDat01, CmbDat00, TxtPre, CmdFky0, CmdFky1, TxtNxt, TxtKak
        ' (0 to 7). TxtPre and TxtNxt sit on either side of the buttons and TxtKak comes last;
        ' their Enter handlers redirect focus through SET_CSR.
        tabidx = 0

        For i = 0 To 1
            TxtDat(i).TabIndex = tabidx
            tabidx = tabidx + 1
            TxtDat(i).TabStop = False
        Next

        CmbDat(0).TabIndex = tabidx
        tabidx = tabidx + 1
        CmbDat(0).TabStop = False

        TxtPre.TabIndex = tabidx
        tabidx = tabidx + 1
        TxtPre.TabStop = False

        For i = 0 To 1
            CmdFky(i).TabIndex = tabidx
            tabidx = tabidx + 1
            CmdFky(i).TabStop = False
            CmdFky(i).Font = New Font(CmdFky(i).Font.FontFamily, 10)
        Next

        TxtNxt.TabIndex = tabidx
        tabidx = tabidx + 1
        TxtNxt.TabStop = False

        TxtKak.TabIndex = tabidx
        tabidx = tabidx + 1

    End Sub

    ''' <summary>
    ''' Resets the screen to kind 2 with the case's GOUKEI as the amount, clears both message
    ''' labels, and leaves only the data fields and the combo enabled.
    ''' </summary>
    Private Sub CLR_SUB()

        '---初期金額の編集---

        WrkDat(0) = 2
        Dim i As Integer

        ' i still holds its default 0 here, so this writes TxtDat00.
        TxtDat(i).Text = "2"
        TxtDat(0).Enabled = True

        ' Selecting by the string "2" matches the SKB000 code of the third row.
        CmbDat(0).SelectedValue = "2"

        WrkDat(1) = cJiken.JikenGoukei.GOUKEI
        ' SW 1 runs the value through TxtObj.TxtDspSub with the field's Set08 key before it
        ' appears in TxtDat01.
        TxtSetSub("Dat", 1, 1)

        TxtDat(1).Enabled = True

        LblMsg(0).Text = ""
        LblMsg(1).Text = ""

        CmbDat(0).Enabled = True
        TxtPre.Enabled = False
        TxtNxt.Enabled = False
        TxtKak.Enabled = False

    End Sub

    ''------------------<<< セット情報エラーチェックサブ >>>------------------

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress


        Dim LC As Integer
        Dim SW As Integer
        Dim ChkLen As Integer

        Dim FcsChr As String

        ' Any runtime error in this handler is skipped and execution resumes at the next
        ' statement, so an exception from the TxtObj call never reaches the user.
        On Error Resume Next

        ' FcsNam stays empty until a field has been entered; until then every key keeps its
        ' default handling.
        If FcsNam = "" Then Exit Sub

        If TypeOf Me.ActiveControl Is System.Windows.Forms.TextBox Then
            ' Enter and Tab characters are marked handled, leaving cursor movement to
            ' Form_KeyDown; backspace passes through and is never length-checked.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            ElseIf e.KeyChar = Chr(9) Then
                e.Handled = True
            ElseIf e.KeyChar = Chr(8) Then
            Else
                '2006/03/08 入力値正値化改修
                '-----------------------------------------------------------------------
                ChkLen = DirectCast(Me.ActiveControl, TextBox).MaxLength
                ' Length is counted in bytes of the system default encoding, minus the selected
                ' text that the key would replace. For example, with MaxLength 8 an eight-digit
                ' text with nothing selected beeps and rejects the key, while selecting two digits
                ' gives 6 and lets it through.
                If System.Text.Encoding.Default.GetByteCount(DirectCast(Me.ActiveControl, TextBox).Text) _
                     - DirectCast(Me.ActiveControl, TextBox).SelectionLength >= ChkLen Then
                    Beep()
                    e.Handled = True
                Else
                    FcsChr = e.KeyChar
                    '-----------------------------------------------------------------------
                    Select Case FcsNam
                        ' Dat fields pass their own type (Set01) and decimal setting (Set06) to
                        ' TxtObj.ChkKpsSub; Kak marks the key handled first and passes zeros, and
                        ' any other group skips the check.
                        Case "Dat"
                            LC = SetDat(FcsInd).Set01
                            SW = SetDat(FcsInd).Set06
                        Case "Kak"
                            e.Handled = True
                            LC = 0
                            SW = 0
                        Case Else
                            Exit Sub
                    End Select

                    '-----------------------------------------------------------------------
                    Call TxtObj.ChkKpsSub(DirectCast(Me.ActiveControl, TextBox), LC, SW, FcsChr, e)
                    '-----------------------------------------------------------------------
                End If
            End If
        Else
            ' When the active control is not a text box, such as the combo, every typed character
            ' is discarded.
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Movement keys become CSR_BACK or CSR_NEXT, and F1, F12 and Escape reach the function buttons
    ''' through PerformClick, so they go through the same checks as a mouse click.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If TypeOf Me.ActiveControl Is System.Windows.Forms.DataGridView Then
            If e.KeyCode = Keys.Enter Then
                Call CLR_SUB()
                FcsInd = 0
                FcsNam = "Dat"
                CSR_CTL = 0
                SET_CSR()
                e.Handled = True
                Exit Sub
            ElseIf e.KeyCode = Keys.Down Then
                Exit Sub
            End If
        End If

        ' An error message from a failed move stays only until the next key goes down.
        If LblMsg(1).Text <> "" Then
            LblMsg(1).Text = ""
        End If

        If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then
            ' And binds tighter than Or in Visual Basic, so this reads (Tab and Shift) or (Enter
            ' and Shift); on the combo, Up and Down are not mapped to cursor moves here.
            If e.KeyCode = Keys.Tab And e.Shift Or e.KeyCode = Keys.Enter And e.Shift Then
                Call CSR_BACK()
            End If
            If e.KeyCode = Keys.Tab And Not e.Shift Or e.KeyCode = Keys.Enter And Not e.Shift Then
                Call CSR_NEXT()
            End If
            ' Space toggles the drop-down list open or closed.
            If e.KeyCode = Keys.Space Then
                With DirectCast(Me.ActiveControl, System.Windows.Forms.ComboBox)
                    .DroppedDown = Not .DroppedDown
                End With
            End If
        Else
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Tab And e.Shift Or e.KeyCode = Keys.Enter And e.Shift Then
                Call CSR_BACK()
            End If
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Tab And Not e.Shift Or e.KeyCode = Keys.Enter And Not e.Shift Then
                Call CSR_NEXT()
            End If
        End If

        If e.KeyCode = Keys.F1 Then
            CmdFky(0).PerformClick()
        End If
        If e.KeyCode = Keys.F12 Then
            CmdFky(1).PerformClick()
        End If
        If e.KeyCode = Keys.Escape Then
            CmdFky(1).PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Moving back never validates the field being left.
    ''' </summary>
    Private Sub CSR_BACK()

        CSR_CTL = 1
        SET_CSR()

    End Sub

    ''' <summary>
    ''' Moving forward happens only when DatSetFnc accepts the current field; on failure focus stays
    ''' where it is and LblMsg(1) holds the reason.
    ''' </summary>
    Private Sub CSR_NEXT()

        CSR_CTL = 2
        If DatSetFnc() = 0 Then
            SET_CSR()
        End If

    End Sub

    ''' <summary>
    ''' Chooses the next focus target from FcsNam, FcsInd and CSR_CTL; the control being left loses
    ''' its tab stop first.
    ''' </summary>
    Private Sub SET_CSR()

        Me.ActiveControl.TabStop = False
        Select Case FcsNam
            Case "Dat"
                Select Case CSR_CTL
                    ' Back from field 0 stays on field 0, and back from field 1 goes to field 0.
                    Case 1 : Select Case FcsInd
                            Case 0 : Focus_Set(TxtDat(0))
                            Case Else : Focus_Set(TxtDat(FcsInd - 1))
                        End Select
                    Case 2 : Select Case FcsInd
                            ' Forward from field 1, the last data field, goes to TxtKak, whose
                            ' Enter handler passes focus on to CmdFky0; forward from field 0 goes
                            ' to TxtDat01.
                            Case 1 : Focus_Set(TxtKak)
                            Case Else : Focus_Set(TxtDat(FcsInd + 1))
                        End Select
                    Case Else : Focus_Set(TxtDat(FcsInd))
                End Select
            ' The combo moves focus from CmbDat_SelectedIndexChanged, so nothing happens here.
            Case "Cmb"
            Case "Kak", "Cmd"
                ' From the helper boxes or buttons, back returns to TxtDat01, and forward or
                ' refocus goes to CmdFky0.
                Select Case CSR_CTL
                    Case 1 : Focus_Set(TxtDat(1))
                    Case 2 : Focus_Set(CmdFky(0))
                    Case Else : Focus_Set(CmdFky(0))
                End Select
        End Select

        CSR_CTL = 0

    End Sub

    ''------------------<<< データセット項目チェック >>>------------------

    Private Function DatSetFnc() As Integer

        Dim SV As Integer
        Dim ICHK As Integer
        Dim SETNO As String
        Dim MsgTxt As String

        ' Returns 0 to allow the move and 1 to block it. ICHK carries the check result (0 passes,
        ' 1 and 2 come from the format check or an unknown kind, -1 from the amount limits). It
        ' becomes a return value and message only when CSR_CTL is 2, so any other CSR_CTL always
        ' returns 0.
        DatSetFnc = 0
        MsgTxt = ""
        SV = FcsInd
        SETNO = FcsNam

        '選択項目に対しロジックを分岐する
        ICHK = 0
        Select Case FcsNam
            '------------------<<< Dat >>>--------
            Case "Dat"
                ' TxtObj.ChkDatFnc checks the text against the field's SetDat entry; only a 0
                ' result leads to the field-specific checks below.
                ICHK = TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)
                Select Case ICHK
                    Case 0 'OK
                        Select Case FcsInd
                            Case 0
                                ' Setting SelectedValue keeps the combo in step with the typed
                                ' kind; with FcsNam still Dat, CmbDat_SelectedIndexChanged does
                                ' nothing on this change.
                                CmbDat(0).SelectedValue = Format(Val(TxtDat(0).Text), "0")
                                ' A code with no matching row, such as 3, leaves SelectedValue
                                ' empty and is reported as a data error.
                                If CmbDat(0).SelectedValue = "" Then
                                    ICHK = 1
                                Else
                                    ' defualtKingaku resets the stored amount to the chosen total
                                    ' only when the kind differs from WrkDat(0), so re-confirming
                                    ' the same kind keeps an amount already typed.
                                    If Val(WrkDat(FcsInd)) <> Val(TxtDat(FcsInd).Text) Then '前回入力と異なれば
                                        defualtKingaku(TxtDat(FcsInd).Text)
                                    End If
                                End If
                            Case 1
                                ' The amount must be strictly below the chosen total plus NEBIKI:
                                ' with GOUKEI 110000 and NEBIKI 5000 under kind 2, 114999 passes
                                ' and 115000 is rejected. The kind is read from WrkDat(0), so
                                ' field 0 must already be stored, which CHK_PUT's order ensures.
                                Select Case Val(WrkDat(0))
                                    Case 0
                                        If (cJiken.JikenGoukei.SYOKEI + cJiken.JikenGoukei.NEBIKI) <= Val(TxtDat(FcsInd).Text) Then
                                            ICHK = -1
                                            MsgTxt = "報酬額を超えた金額は不可です。"
                                        End If
                                    Case 1
                                        If (cJiken.JikenGoukei.CHUKEI + cJiken.JikenGoukei.NEBIKI) <= Val(TxtDat(FcsInd).Text) Then
                                            ICHK = -1
                                            MsgTxt = "差引額を超えた金額は不可です。"
                                        End If
                                    Case 2
                                        If (cJiken.JikenGoukei.GOUKEI + cJiken.JikenGoukei.NEBIKI) <= Val(TxtDat(FcsInd).Text) Then
                                            ICHK = -1
                                            MsgTxt = "総合計を超えた金額は不可です。"
                                        End If
                                    Case Else

                                End Select

                        End Select
                    Case Else

                End Select
                '------------------<<< Cmb >>>--------
            Case "Cmb"
            Case "Kak"
        End Select


        'エラー時（ICHK<>0)のカーソル移動を制御する
        If CSR_CTL = 2 Then 'Dat入力項目を進む時のエラー追加ロジック実行

            ' On success the text is stored into WrkDat through TxtSetSub SW 2; on failure the
            ' stored value is left as it was and the reason shows in LblMsg(1).
            Select Case ICHK
                Case 0 'ＯＫ（データ無し）
                    DatSetFnc = 0
                    Call TxtSetSub(FcsNam, FcsInd, 2)
                Case 1 'データエラー
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                Case 2 'データエラー
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
                Case -1 'データエラー
                    DatSetFnc = 1
                    LblMsg(1).Text = MsgTxt
                Case Else
            End Select


        End If

        Select Case FcsNam
            Case "Dat"
                ' Sel_Set is applied to the checked text box whatever the result.
                Call Sel_Set(TxtDat(FcsInd))
            Case Else
        End Select


        ' FcsNam and FcsInd are put back to the values saved on entry, so callers such as CSR_NEXT
        ' and CHK_PUT see the field that was just checked.
        FcsNam = SETNO
        FcsInd = SV


    End Function


    ''' <summary>
    ''' SW 0 and 1 format the stored WrkDat value through TxtObj.TxtDspSub and show it in the box.
    ''' SW 2 passes the box's text through TxtObj.TxtBufSub and stores the result in WrkDat. Only
    ''' the Dat group is handled, so for any other FNam nothing is written.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        '//////////---<<< フォーカスエンター時の編集処理 >>>---///////////
        'SW-0:フォーカスエンター時の処理
        '  SW-0-1:初期値処理

        'SW-1:フォーカスリバ－ス時の処理
        '  SW-1-0:テキストボックスの書式クリアー
        '  SW-1-1:初期値及びキー入力の内容をテキストボックスにセット
        '  SW-1-2:金額項目端数処理

        'SW-2:次画面（次のテキストボックス）への移動の処理

        Dim Txt  As Object
        Dim FKey As String
        'データ項目に対し、必要な処理を実行
        Txt = ""
        FKey = ""
        'ワークエリアに展開
        Select Case FNam
            Case "Dat"
                FKey = SetDat(FInd).Set08
        End Select
        'ワークエリアの内容をテキストボックスに展開
        Select Case SW
                '------------------<<< 項目リバース処理 >>>--------
            Case 0, 1
                Select Case FNam
                    Case "Dat"
                        Txt = WrkDat(FInd)
                End Select
                Txt = TxtObj.TxtDspSub(Txt, FKey, SW)
                '------------------<<< 項目エンター処理 >>>--------
            Case 2
                Select Case FNam
                    Case "Dat"
                        Txt = TxtDat(FInd).Text
                End Select

                Txt = TxtObj.TxtBufSub(Txt, FKey)

        End Select

        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Dat"
                        TxtDat(FInd).Text = Txt
                End Select
            Case 2
                Select Case FNam
                    Case "Dat"
                        WrkDat(FInd) = Txt
                End Select
        End Select

        'ラベル項目の編集
        If SW = 1 Then
            LblSetSub(FNam, FInd)
        End If


        '------------------<<< TXT5.END >>>-------------------------------

    End Sub

    Private Sub LblSetSub(ByVal FNam, ByVal FInd)
        'リバース時のラベル表示セット処理
        'コードラベル表示内容のセットは行っていない＊＊＊

        Select Case FNam
            Case "Dat"

        End Select

    End Sub


    ''------------------<<< コントロールイベント/コンボボックス >>>------------------

    Private Sub CmbDat_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDat00.Enter
        ' Saves the previous group and index before switching to Cmb; the index comes from the
        ' name, so CmbDat00 gives 0.
        OldNam = FcsNam
        OldInd = FcsInd
        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))

        LblMsg(0).Text = CStr(ctlInpMsg.Item(sender.name))
        FNC_SET()

    End Sub

    Private Sub CmbDat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDat00.Leave
        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))
        TxtNxt.Enabled = False
        TxtPre.Enabled = False

    End Sub

    Private Sub CmbDat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDat00.SelectedIndexChanged
        Dim Kta_i As Integer

        Kta_i = Val(Replace(sender.name, "CmbDat", ""))

        ' The choice is acted on only while the combo itself has focus, so changes made while
        ' FcsNam is Dat or empty are ignored. A pick copies the kind to WrkDat(0) and TxtDat00,
        ' resets the stored amount through defualtKingaku, and moves forward from field 0, which
        ' SET_CSR sends to TxtDat01.
        If FcsNam = "Cmb" AndAlso Kta_i = 0 Then
            WrkDat(0) = CmbDat(Kta_i).SelectedValue

            TxtDat(0).Text = WrkDat(0)
            defualtKingaku(WrkDat(0))

            FcsNam = "Dat"
            FcsInd = 0
            CSR_CTL = 2
            SET_CSR()
        End If

    End Sub

    ''------------------<<< コントロールイベント/ボタン >>>------------------

    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky1.Enter, CmdFky0.Enter
        Dim Kta_i As Integer

        ' Entering the execute button (index 0) sets a forward direction, shows the prompt and
        ' recomputes which function buttons are enabled; entering the close button only clears the
        ' direction.
        Kta_i = Val(Replace(sender.name, "CmdFky", ""))
        If Kta_i <> 0 Then
            CSR_CTL = 0
        Else
            CSR_CTL = 2
        End If

        If Kta_i = 0 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Call FNC_SET()
        End If

    End Sub

    ''' <summary>
    ''' Leaving a function button re-enables TxtPre and TxtNxt, which disable themselves once
    ''' entered.
    ''' </summary>
    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky1.Leave, CmdFky0.Leave

        'ドロップボックス以降ボタンまでのCLRY前処理(DATAREV)
        TxtPre.Enabled = True
        TxtNxt.Enabled = True

    End Sub

    ''' <summary>
    ''' Clicks on the caption labels are routed here too, with the index read from either name
    ''' prefix; nothing happens for an empty caption or a disabled button.
    ''' </summary>
    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblFky1.Click, LblFky0.Click, CmdFky1.Click, CmdFky0.Click

        Dim Kta_i As Integer

        If TypeOf sender Is Button Then
            Kta_i = Val(Replace(sender.name, "CmdFky", ""))
        Else
            Kta_i = Val(Replace(sender.name, "LblFky", ""))
        End If

        OldNam = FcsNam
        OldInd = FcsInd

        If CmdFky(Kta_i).Text <> "" Then
            If CmdFky(Kta_i).Enabled = True Then
            Else
                Exit Sub
            End If
            Select Case Kta_i
                Case 0
                    ' Execute closes the form only after CHK_PUT validates both fields and saves;
                    ' on failure the form stays open with focus on the failing field.
                    If CHK_PUT() <> 0 Then
                        Exit Sub
                    End If
                    Call End_Sub()
                Case 1
                    Call End_Sub()
                Case Else
                    Exit Sub
            End Select
        End If

    End Sub

    ''------------------<<< ファンクション処理／編集 >>>------------------

    Private Sub FNC_SET()
        'ファンクションを使用可能とするか判定する

        Dim SwtChr As String
        Dim Kta_j As Integer

        ' Character n of SwtChr governs button n-1: every known group enables both buttons, while
        ' an empty or unknown FcsNam enables only CmdFky1. A button with blank text stays disabled
        ' either way.
        Select Case FcsNam
            Case "Dat"
                SwtChr = "11"
            Case "Cmb"
                SwtChr = "11"
            Case "Kak"
                SwtChr = "11"
            Case "Cmd"
                SwtChr = "11"
            Case Else
                SwtChr = "01"
        End Select

        For Kta_j = 0 To 1

            If Mid(SwtChr, Kta_j + 1, 1) = "1" And Trim(CmdFky(Kta_j).Text) <> "" Then
                CmdFky(Kta_j).Enabled = True
                LblFky(Kta_j).Enabled = True
            Else
                CmdFky(Kta_j).Enabled = False
                LblFky(Kta_j).Enabled = False
            End If

        Next Kta_j

    End Sub

    ''------------------<<< コントロールイベント/ボタン >>>------------------

    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter
        ' Entering TxtPre sends focus back to TxtDat01, then disables the box until a function
        ' button is left again.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False

    End Sub

    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNxt.Enter
        ' Entering TxtNxt sends focus forward to CmdFky0, then disables the box until a function
        ' button is left again.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtNxt.TabStop = False
        TxtNxt.Enabled = False

    End Sub

    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKak.Enter
        ' Entering TxtKak after field 1 passes focus on to CmdFky0, then disables the box.
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtKak.TabStop = False
        TxtKak.Enabled = False

    End Sub

    ''' <summary>
    ''' Checks fields 0 and 1 in order with CSR_CTL kept at 2, so each passing field is stored into
    ''' WrkDat before the next is checked. The first failure refocuses that field and returns 1;
    ''' otherwise AdjustMoney saves and 0 is returned.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        '-----------------------------------------------------------------------
        '全明細のチェックを行う
        '-----------------------------------------------------------------------
        '
        Dim i As Integer

        CSR_CTL = 2
        For i = 0 To 1
            FcsNam = "Dat"
            FcsInd = i
            ' SW 0 first redisplays the stored value, so the check runs on the formatted WrkDat
            ' value rather than on half-typed text; SW 1 afterwards redisplays the accepted value.
            Call TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                ' CSR_CTL 0 makes SET_CSR refocus the failing field itself.
                CSR_CTL = 0
                SET_CSR()
                CHK_PUT = 1
                Exit Function
            Else
                Call TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next i

        Call AdjustMoney()

        CHK_PUT = 0


    End Function

    ''' <summary>
    ''' Resets the stored amount to SYOKEI, CHUKEI or GOUKEI for key "0", "1" or "2"; any other key
    ''' leaves WrkDat(1) unchanged.
    ''' </summary>
    Private Sub defualtKingaku(ByVal Key As String)

        Select Case Key
            Case "0"
                WrkDat(1) = cJiken.JikenGoukei.SYOKEI
            Case "1"
                WrkDat(1) = cJiken.JikenGoukei.CHUKEI
            Case "2"
                WrkDat(1) = cJiken.JikenGoukei.GOUKEI
        End Select

    End Sub

    ''' <summary>
    ''' Turns the stored amount into a base amount GoukeiKingaku, then computes WARI = (SYOKEI +
    ''' NEBIKI) - GoukeiKingaku. WARI is reduced by the computed tax when TaxKbn is 0 and is never
    ''' below zero, and is written to column 7 of JB11 and column 21 of JB01 for this case.
    ''' </summary>
    Private Sub AdjustMoney()
        Dim SQLcmd As String
        Dim WARI As Integer
        Dim ZangakuKingaku As Decimal
        Dim HojyoKingaku As Integer
        Dim TaxKingaku As Integer
        Dim KeisanKingaku As Integer
        Dim KeisanTax As Decimal
        Dim Hojyo2Seisu As Decimal

        Dim GoukeiKingaku As Integer
        Dim KeisanNyukingaku As Decimal
        Dim TaxRitu As Decimal
        Dim Mae As Integer
        Dim Kaisu As Integer

        ' Kind 0 takes the amount as the base directly and leaves TaxKingaku at 0; kinds 1 and 2
        ' treat it as a paid total and search for the base that reproduces it.
        Select Case Val(WrkDat(0))
            Case 0  '報酬額
                GoukeiKingaku = Val(WrkDat(1))
            Case 1, 2
                If Val(WrkDat(0)) = 1 Then  '差引金額
                    KeisanNyukingaku = Val(WrkDat(1))
                Else                        '総合計
                    ' For kind 2 the amount is first reduced by TATEKAE and raised by AZUKARI.
                    KeisanNyukingaku = Val(WrkDat(1)) - cJiken.JikenGoukei.TATEKAE + cJiken.JikenGoukei.AZUKARI
                End If
                TaxRitu = cJiken.JikenGoukei.TaxRitu / 100
                Hojyo2Seisu = MSTKAI.KAI019 / 100
                ' The first guess inverts the total formula without rounding. For HojinKbn 1 the
                ' total is G + G*r - (G - 10000)*0.1*h = G*(1 + r - 0.1*h) + 1000*h, with r =
                ' TaxRitu/100 and h = KAI019/100; otherwise it is G*(1 + r). With r 0.1 and h 1, a
                ' paid total of 51000 gives G = 50000.
                If cJiken.JikenGoukei.HojinKbn = 1 Then
                    '法人の場合
                    GoukeiKingaku = Math.Ceiling((KeisanNyukingaku - (1000 * Hojyo2Seisu)) / (1 + TaxRitu - (Hojyo2Seisu * 0.1)))
                Else
                    '個人の場合
                    GoukeiKingaku = Math.Ceiling(KeisanNyukingaku / (1 + TaxRitu))
                End If

                ' The search steps the base by 1 in the direction set on the first pass (Mae 1
                ' goes down, Mae 2 goes up) until the rebuilt total equals the target or crosses
                ' it. Example, HojinKbn 0, r 0.1, floor rounding, target 10999: guess 10000 gives
                ' 11000, too high, so Mae is 1; then 9999 gives 9999 + 999 = 10998 and the loop
                ' stops with 9999.
                Kaisu = 0
                Do
                    KeisanKingaku = GoukeiKingaku
                    ' TaxHsu picks the rounding of the tax: 1 rounds half away from zero, 2 rounds
                    ' up, and any other value rounds down; KAI020 chooses the same way for
                    ' HojyoKingaku.
                    Select Case cJiken.JikenGoukei.TaxHsu
                        Case 1
                            TaxKingaku = Math.Round(GoukeiKingaku * (cJiken.JikenGoukei.TaxRitu / 100), 0, MidpointRounding.AwayFromZero)
                        Case 2
                            TaxKingaku = Math.Ceiling(GoukeiKingaku * (cJiken.JikenGoukei.TaxRitu / 100))
                        Case Else
                            TaxKingaku = Math.Floor(GoukeiKingaku * (cJiken.JikenGoukei.TaxRitu / 100))
                    End Select

                    If cJiken.JikenGoukei.HojinKbn = 1 Then
                        ' 2015/07/16 法人忘れ対応
                        '-----------------------------------------------------------------------
                        Select Case MSTKAI.KAI020
                            Case 1
                                HojyoKingaku = Math.Round((GoukeiKingaku - 10000) * (0.1 * (MSTKAI.KAI019 / 100)), 0, MidpointRounding.AwayFromZero)
                            Case 2
                                HojyoKingaku = Math.Ceiling((GoukeiKingaku - 10000) * (0.1 * (MSTKAI.KAI019 / 100)))
                            Case Else
                                HojyoKingaku = Math.Floor((GoukeiKingaku - 10000) * (0.1 * (MSTKAI.KAI019 / 100)))
                        End Select
                        ' Check of the formula: G 50000, r 0.1 and h 1 give tax 5000, HojyoKingaku
                        ' 4000 and a total of 51000.
                        KeisanTax = GoukeiKingaku + TaxKingaku
                        ZangakuKingaku = KeisanTax - HojyoKingaku
                    Else
                        ZangakuKingaku = GoukeiKingaku + TaxKingaku
                    End If
                    If KeisanNyukingaku = ZangakuKingaku Then
                        Exit Do
                    Else
                        If Kaisu = 0 Then
                            Mae = 0
                            If KeisanNyukingaku < ZangakuKingaku Then
                                Mae = 1
                            Else
                                Mae = 2
                            End If
                        Else
                            ' Once the total crosses the target, the loop ends on the base that
                            ' crossed it, not the one before.
                            If Mae = 1 AndAlso KeisanNyukingaku > ZangakuKingaku Then '今回よりKOEの方が大きい時
                                Exit Do
                            ElseIf Mae = 2 AndAlso KeisanNyukingaku < ZangakuKingaku Then

                                Exit Do
                            End If
                        End If
                    End If
                    If Mae = 1 Then
                        GoukeiKingaku = GoukeiKingaku - 1
                    Else
                        GoukeiKingaku = GoukeiKingaku + 1
                    End If

                    Kaisu = Kaisu + 1
                Loop While True
        End Select

        ' Example: SYOKEI + NEBIKI of 12000 and a base of 9999 give WARI 2001, or 1002 after
        ' subtracting tax 999 when TaxKbn is 0.
        WARI = (cJiken.JikenGoukei.SYOKEI + cJiken.JikenGoukei.NEBIKI) - GoukeiKingaku
        '値引がある場合差引にTAXを加える
        '-----------------------------------------------------------------------
        If cJiken.JikenGoukei.TaxKbn = 0 Then
            WARI = WARI - TaxKingaku
        End If
        '-----------------------------------------------------------------------
        If WARI < 0 Then
            ' A base above SYOKEI + NEBIKI therefore stores 0 rather than a negative value.
            WARI = 0
        End If
        ' The two UPDATE statements first set the target column to 0 on every row matching the
        ' case year and number; a Nothing key is sent as an empty string.
        Using cn As New SQLite.SQLiteConnection(GetConnectionString())
            cn.Open()
            Using cm As SQLite.SQLiteCommand = cn.CreateCommand()

                SQLcmd = ""
                SQLcmd = SQLcmd & vbCrLf & String.Format("UPDATE {0}", FILTBL(JB11))
                SQLcmd = SQLcmd & vbCrLf & String.Format("   SET {0} = 0", FILITM(JB11, 7))
                SQLcmd = SQLcmd & vbCrLf & String.Format(" WHERE {0} = @Nendo", FILITM(JB11, 0))
                SQLcmd = SQLcmd & vbCrLf & String.Format("   AND {0} = @Number", FILITM(JB11, 1))

                cm.CommandText = SQLcmd
                cm.Parameters.AddWithValue("@Nendo", If(JikenNendo, ""))
                cm.Parameters.AddWithValue("@Number", If(JikenNumber, ""))
                cm.ExecuteNonQuery()

                SQLcmd = ""
                SQLcmd = SQLcmd & vbCrLf & String.Format("UPDATE {0}", FILTBL(JB01))
                SQLcmd = SQLcmd & vbCrLf & String.Format("   SET {0} = 0", FILITM(JB01, 21))
                SQLcmd = SQLcmd & vbCrLf & String.Format(" WHERE {0} = @Nendo", FILITM(JB01, 0))
                SQLcmd = SQLcmd & vbCrLf & String.Format("   AND {0} = @Number", FILITM(JB01, 1))

                ' The second statement reuses the same command, so the @Nendo and @Number
                ' parameters added above still apply.
                cm.CommandText = SQLcmd
                cm.ExecuteNonQuery()

                '登記原因
                ReDim ADOSTR(DEFTBL(2, JB11))
                ' ReDim without Preserve creates fresh arrays sized by DEFTBL(2, JB11). Slots 0 to
                ' 3 get flag -1 with the case year, number, first HousyuKbn and first ToukiCode,
                ' and slot 7, the column cleared above, gets flag 1 with WARI before
                ' ADO_UPD(JB11).
                ReDim ADOFLG(DEFTBL(2, JB11))
                ADOFLG(0) = -1
                ADOSTR(0) = JikenNendo

                ADOFLG(1) = -1
                ADOSTR(1) = JikenNumber

                ADOFLG(2) = -1
                ADOSTR(2) = cJiken.HousyuKbn(0)

                ADOFLG(3) = -1
                ADOSTR(3) = cJiken.ToukiCode(0)

                ADOFLG(7) = 1
                ADOSTR(7) = WARI
                ADO_UPD(JB11)


                '登記原因
                ReDim ADOSTR(DEFTBL(2, JB01))
                ' The same pattern repeats for JB01, with WARI in slot 21 to match the column
                ' cleared by the second UPDATE.
                ReDim ADOFLG(DEFTBL(2, JB01))
                ADOFLG(0) = -1
                ADOSTR(0) = JikenNendo

                ADOFLG(1) = -1
                ADOSTR(1) = JikenNumber

                ADOFLG(2) = -1
                ADOSTR(2) = cJiken.HousyuKbn(0)

                ADOFLG(3) = -1
                ADOSTR(3) = cJiken.ToukiCode(0)

                ADOFLG(21) = 1
                ADOSTR(21) = WARI
                ADO_UPD(JB01)
            End Using
        End Using

    End Sub

End Class
