' Windows form that asks for a license key in one text box, checks it and, when the key decodes to
' a day not yet passed, writes the machine's identity to a file, updates a table and opens the
' next dialog. SetEvent wires each long-named TextBox so its Enter, MouseDown and Leave handlers
' keep FcsNam and FcsInd pointing at the field being edited, and the key handlers read those two
' fields to pick the input filter and the next focus target. Moving forward runs CSR_NEXT, which
' calls DatSetFnc to check the input and, for field 0, DAT_CHK; focus moves only when that returns
' 0. Form_Load must run IntSetSub before CLR_SUB, since CLR_SUB indexes the arrays IntSetSub
' allocates.
Imports PELROTEC
Imports PELROTEC.BSCSHR
Public Class BSCLICF
    Private Const MAXDAT As Integer = 0

    ''' <summary>
    ''' One format definition per input field, filled by IntSetSub; its index matches the number at
    ''' the end of a TxtDat control's name and is read by the key filter, the field check and the
    ''' display formatting.
    ''' </summary>
    Private SetDat() As SetDef   '項目宣言定義
    ''' <summary>
    ''' IntSetSub resizes this to (0, 20); only element (0, 0), the prompt text, is assigned in this
    ''' class.
    ''' </summary>
    Private DspDat(0, 9) As String  '画面表示データ
    ''' <summary>
    ''' Accepted value of each field, written only in TxtSetSub mode 2 after a successful forward
    ''' move and read back whenever the box is redisplayed.
    ''' </summary>
    Private WrkDat(0) As Object    '作業データ
    ''' <summary>
    ''' FcsInd and FcsNam identify the field with focus, parsed from the control name by the Enter
    ''' and Leave handlers; Form_KeyPress ignores every key while FcsNam is Nothing or empty, which
    ''' VB's = treats alike.
    ''' </summary>
    Private FcsInd As Integer   '処理位置Index
    Private FcsNam As String    '処理位置name
    Private OldInd As Integer   '変更前位置Index
    Private OldNam As String    '変更前位置name
    ''' <summary>
    ''' Set by CSR_BACK or CSR_NEXT just before SET_CSR, and reset to 0 by SET_CSR once focus has
    ''' moved.
    ''' </summary>
    Private CSR_CTL As Integer
    '0=ENTER or TAB or 下
    '1=前へ or 上
    '2=後へ

    Private NextFormNm As String
    ''' <summary>
    ''' Filled by DAT_GET from the third column of the matching row; cleared on error or for the
    ''' reserved key.
    ''' </summary>
    Private wACC002 As String
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Enter系システムイベント設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetEvent(ByVal CtrlColl As Control.ControlCollection)
        Dim Ctrl As Control
        'フォームの大きさ
        Dim Rect As Rectangle = Screen.PrimaryScreen.WorkingArea
        'フォームのタスクバーに被っていない領域の高さをheightに格納します。
        Dim height As Integer = Rect.Height
        'フォームの高さがタスクバーで隠れていない領域の高さより大きいかを判断します。
        If height < Me.Height Then
            'フォームの高さをタスクバーに被っていない領域の高さに格納し直します。
            Me.Height = height
        End If
        ' Only TextBoxes whose names are longer than six characters get handlers, because the
        ' handlers read a field name from characters 3 to 5 and an index from character 6 on;
        ' TxtDat0 qualifies, while TxtKak and TxtCsr do not. Controls inside containers are not
        ' visited, as the loop doesn't recurse.
        For Each Ctrl In CtrlColl
            If TypeOf Ctrl Is TextBox And Len(Ctrl.Name) > 6 Then
                With CType(Ctrl, TextBox)
                    AddHandler CType(Ctrl, TextBox).Enter, New EventHandler(AddressOf Me.CtrlEnterEvent)
                    AddHandler CType(Ctrl, TextBox).MouseDown, New MouseEventHandler(AddressOf Me.CtrlTextMouseDownEvent)
                    AddHandler CType(Ctrl, TextBox).Leave, New EventHandler(AddressOf Me.CtrlTextLeaveEvent)
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' TextBoxコントロールのEnterシステムイベント
    ''' </summary>
    ''' <param name="sender">制御を呼んだオブジェクト</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf sender Is TextBox Then
            Dim Ctrl As TextBox = CType(sender, TextBox)

            ' For TxtDat0 this gives "D" & "at" = "Dat" and index 0; fixing the case makes the
            ' name match the "Dat" and "Kak" labels used by the key and cursor handlers.
            FcsNam = sender.name.ToString.Substring(3, 1).ToUpper & sender.name.ToString.Substring(4, 2).ToLower
            ' Integer.Parse throws if the rest of the name isn't numeric, so every wired control
            ' needs a numeric suffix.
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.FromArgb(255, 255, 144) '薄い黄色
            CType(sender, TextBox).SelectAll()
            ' Tag True marks that focus has just arrived, so the first mouse click re-selects all
            ' text instead of only placing the caret.
            Ctrl.Tag = True
        End If
    End Sub

    ''' <summary>
    ''' TextBoxコントロールのMouseDownシステムイベント
    ''' </summary>
    ''' <param name="sender">制御を呼んだオブジェクト</param>
    ''' <param name="e">MouseEventArgs</param>
    ''' <remarks></remarks>
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As MouseEventArgs)
        If TypeOf sender Is TextBox Then
            Dim Ctrl As TextBox = CType(sender, TextBox)
            ' CBool of an unset Tag (Nothing) is False, so clicks in a box that has not been
            ' entered do nothing extra.
            If CBool(Ctrl.Tag) Then
                CType(sender, TextBox).SelectAll()
                Ctrl.Tag = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' TextBoxコントロールのLeaveシステムイベント
    ''' </summary>
    ''' <param name="sender">制御を呼んだオブジェクト</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf sender Is TextBox Then
            Dim Ctrl As TextBox = CType(sender, TextBox)

            ' Unlike CtrlEnterEvent, the three letters are taken as written, so TxtDat0 yields
            ' "Dat" only because the control name already has that case.
            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))

            sender.BackColor = Color.White
            ' Mode 1 refills the box from WrkDat, formatted by TxtDspSub with the field's Set08
            ' code; since only DatSetFnc updates WrkDat, leaving the box any other way shows the
            ' last accepted value.
            TxtSetSub(FcsNam, FcsInd, 1)
        End If
    End Sub

    ''' <summary>
    ''' TextBoxを取得
    ''' </summary>
    ''' <param name="index">TextBox番号</param>
    ''' <returns>TextBoxのオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function TxtDat(ByVal index As Integer) As TextBox

        ' Looks the control up by name in the form's own Controls collection; an unknown index
        ' gives Nothing, so callers that use the result directly fail.
        Return CType(Me.Controls("TxtDat" & index.ToString), TextBox)

    End Function
    ''' <summary>
    ''' Labelを取得
    ''' </summary>
    ''' <param name="index">Label番号</param>
    ''' <returns>Labelのオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function LblDat(ByVal index As Integer) As Label

        Return CType(Me.Controls("LblDat" & index.ToString), Label)

    End Function

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        SetEvent(Me.Controls)
        ' KeyPreview lets Form_KeyPress and Form_KeyDown see keys before the focused control does.
        Me.KeyPreview = True

        NextFormNm = ""
        ZALBEFENStart.DlgMSG = ""
        '項目変数宣言
        IntSetSub()

        CLR_SUB(0)

        ActiveControl = TxtDat(0)

    End Sub

    Private Sub IntSetSub()

        ' The arrays are discarded and reallocated, so calling this again drops every accepted
        ' value.
        SetDat = Nothing
        DspDat = Nothing
        WrkDat = Nothing
        ReDim SetDat(0)
        ReDim DspDat(0, 20)
        ReDim WrkDat(0)

        ' A single field is defined: character type, Set02 24 and Set08 "X24   ", which TxtSetSub
        ' passes as the format code, while Set06 0 is the flag handed to the key filter.
        For ctl_idx As Integer = 0 To 0
            With SetDat(ctl_idx)
                .Set01 = BSCSHR.SetKbn.set_chr
                .Set02 = 24
                .Set03 = 0
                .Set04 = 0
                .Set05 = 0
                .Set06 = 0
                .Set07 = 8
                .Set08 = "X24   "
            End With
        Next
        DspDat(0, 0) = "ライセンスキーを入力して下さい。"

        Dim TBI As Integer = 0

        ' Tab order runs TxtCsr, TxtDat0, TxtKak; TxtDat0 has TabStop off, so the Tab key never
        ' lands on it and the key handlers move focus instead.
        TxtCsr.TabIndex = TBI
        TBI += 1
        For ctl_idx As Integer = 0 To 0
            TxtDat(ctl_idx).TabIndex = TBI
            TBI += 1

            TxtDat(ctl_idx).TabStop = False
        Next

        TxtKak.TabIndex = TBI
        TBI += 1

    End Sub

    Private Sub CLR_SUB(ByVal SW As Integer)
        '画面クリア

        For si As Integer = 0 To 0
            ' WrkDat is cleared together with the text so the redisplay on Leave can't bring back
            ' an old value.
            WrkDat(si) = ""
            TxtDat(si).Text = ""
            TxtDat(si).Enabled = True
        Next

        TxtKak.Enabled = False
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        '入力中にエンター、タブキー押下をキャンセルする
        On Error Resume Next
        If FcsNam = "" Then
            Exit Sub
        End If

        Select Case True
            Case TypeOf Me.ActiveControl Is TextBox
                ' Enter and Tab are swallowed here because Form_KeyDown already treats them as
                ' cursor moves; Backspace is always allowed, even at the length limit.
                If e.KeyChar = Chr(Keys.Return) Then
                    '改行コードが入力された場合
                    e.Handled = True
                ElseIf e.KeyChar = Chr(Keys.Tab) Then
                    e.Handled = True
                ElseIf e.KeyChar = Chr(Keys.Back) Then
                Else

                    'テキストボックスのMAXBYTEを取得（全角は2byte、半角は1byteで計算）
                    Dim txtMaxLength As Integer = CType(Me.ActiveControl, TextBox).MaxLength
                    Dim p_int As Integer
                    '現在の入力バイト数（マルチバイトは除く）＞＝最大入力byte数なら、入力禁止にする。
                    If System.Text.Encoding.Default.GetByteCount(CType(Me.ActiveControl, TextBox).Text) - CType(Me.ActiveControl, TextBox).SelectionLength >= txtMaxLength Then
                        Beep()
                        e.Handled = True
                    Else

                        Dim KeyBuff As String = CType(e.KeyChar, String)
                        '入力チェック
                        Select Case FcsNam

                            Case "Dat"
                                p_int = SetDat(FcsInd).Set01
                                Dim p_flg As Integer = SetDat(FcsInd).Set06
                                '9:英数字混在、X:英数字混在、A:英文字、N:数字
                                ZALBEFENStart.TxtObj.ChkKpsSub(CType(Me.ActiveControl, TextBox), p_int, p_flg, KeyBuff, e)
                            Case "Kak"
                                '入力不可
                                e.Handled = True
                        End Select
                    End If
                End If
            Case Else
                ' Any focused control that isn't a TextBox has every character key discarded.
                e.Handled = True
        End Select

    End Sub
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        '矢印キーで項目選択
        Select Case True
            Case TypeOf Me.ActiveControl Is ComboBox

                If (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then
                    CSR_BACK()
                End If
                ' e.Shift = 0 compares the Boolean with 0, which is True when Shift is not held.
                If (e.KeyCode = Keys.Tab And e.Shift = 0) Or (e.KeyCode = Keys.Enter And e.Shift = 0) Then
                    CSR_NEXT()
                End If
                If e.KeyCode = Keys.Space Then
                    DirectCast(Me.ActiveControl, ComboBox).DroppedDown = Not DirectCast(Me.ActiveControl, ComboBox).DroppedDown
                End If
            Case Else
                ' Outside a ComboBox, Up and Down behave like Shift+Tab or Shift+Enter and Tab or
                ' Enter.
                If e.KeyCode = Keys.Up Or (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then
                    CSR_BACK()
                End If
                If e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Tab And e.Shift = 0) Or (e.KeyCode = Keys.Enter And e.Shift = 0) Then
                    CSR_NEXT()
                End If
        End Select
        If (e.KeyCode = Keys.Tab And e.Shift) And e.Control = True Then
        ElseIf e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F12 Then
            ' Escape or F12 hides and closes the form, then End stops the whole application at
            ' once.
            Me.Hide()
            Me.Close()
            End
        End If
    End Sub
    Private Sub CSR_BACK()

        'フォームで←キー、↑キーを押し、カーソルを前へ移動する
        '↓キー、→キー、エンターキーを押し、カーソルを後ろへ移動する

        CSR_CTL = 1
        SET_CSR()

    End Sub

    Private Sub CSR_NEXT()
        'フォームで←キー、↑キーを押し、カーソルを前へ移動する
        '↓キー、→キー、エンターキーを押し、カーソルを後ろへ移動する

        CSR_CTL = 2
        ' Focus moves only when DatSetFnc returns 0; otherwise the caret stays in the field that
        ' failed.
        If DatSetFnc() = 0 Then
            SET_CSR()
        End If

    End Sub

    Private Sub SET_CSR()

        ' The control being left loses TabStop, so the Tab key won't bring focus back to it.
        ActiveControl.TabStop = False
        Select Case FcsNam
            Case "Dat"

                ' With one input field, backward from field 0 stays on field 0 and forward from it
                ' goes to TxtKak; other indices would step by one.
                If CSR_CTL = 1 Then
                    Select Case FcsInd
                        Case 0
                            Focus_Set(TxtDat(0))
                        Case Else
                            Focus_Set(TxtDat(FcsInd - 1))
                    End Select
                ElseIf CSR_CTL = 2 Then
                    Select Case FcsInd
                        Case 0
                            Focus_Set(TxtKak)
                        Case Else
                            Focus_Set(TxtDat(FcsInd + 1))
                    End Select
                Else
                    Focus_Set(TxtDat(FcsInd))
                End If
            ' For "Kak" and "Cmd", backward returns to TxtDat0 and any other direction lands on
            ' TxtKak.
            Case "Kak", "Cmd"
                Select Case CSR_CTL
                    Case 1
                        Focus_Set(TxtDat(0))
                    Case 2
                        Focus_Set(TxtKak)
                    Case Else
                        Focus_Set(TxtKak)
                End Select
        End Select

        ' Reset so a later call with no direction set falls into the branches that keep focus in
        ' the same place.
        CSR_CTL = 0

    End Sub

    ''' <summary>
    ''' Returns 0 when the current field passes its checks and, on a forward move, stores its value;
    ''' returns 1 otherwise.
    ''' </summary>
    Private Function DatSetFnc() As Integer
        DatSetFnc = 0

        Dim p_int As Integer = FcsInd
        Dim p_str As String = FcsNam

        Dim rc As Integer = 0

        Select Case FcsNam
            Case "Dat"
                ' ChkDatFnc checks the text against the field's SetDat entry; a nonzero result
                ' returns 1 without running the license check.
                rc = ZALBEFENStart.TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)

                If rc = 0 Then
                    Select Case FcsInd
                        Case 0
                            ' Field 0 holds the license key, so an entry that passes the format
                            ' check goes through DAT_CHK, which may register the license and close
                            ' the form.
                            If Not DAT_CHK() Then
                                rc = -1
                            End If
                        Case Else
                            '何もしない
                    End Select
                Else
                    DatSetFnc = 1
                End If
        End Select

        ' Only forward moves store the value; a failed DAT_CHK sets rc to -1, and this block turns
        ' it into 1 because CSR_NEXT always sets CSR_CTL to 2.
        If CSR_CTL = 2 Then
            If rc = 0 Then
                DatSetFnc = 0
                TxtSetSub(FcsNam, FcsInd, 2)
            Else
                DatSetFnc = 1
            End If
        End If

        Select Case FcsNam
            Case "Dat"
                Sel_Set(TxtDat(FcsInd))
        End Select

        ' FcsNam and FcsInd are restored because the checks can show dialogs and close the form,
        ' the Enter and Leave handlers overwrite these fields whenever focus moves, and SET_CSR
        ' needs the field that was checked.
        FcsNam = p_str
        FcsInd = p_int

        Return DatSetFnc

    End Function

    ''' <summary>
    ''' SW 0 or 1 formats WrkDat into the TextBox, any other SW reads the TextBox, converts it with
    ''' TxtBufSub and stores it in WrkDat; both use the field's Set08 code, and only SW 1 also calls
    ''' LblSetSub.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        Dim obj As Object = ""
        Dim KSW As String = ""

        Select Case FNam
            Case "Dat"
                KSW = SetDat(FInd).Set08
        End Select
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Dat"
                        obj = WrkDat(FInd)
                End Select
                obj = ZALBEFENStart.TxtObj.TxtDspSub(obj, KSW, SW)
            Case Else
                Select Case FNam
                    Case "Dat"
                        obj = TxtDat(FInd).Text
                End Select
                obj = ZALBEFENStart.TxtObj.TxtBufSub(obj, KSW)
        End Select
        Select Case SW
            Case 0, 1
                Select Case FNam
                    Case "Dat"
                        TxtDat(FInd).Text = CType(obj, String)
                End Select

            Case Else
                Select Case FNam
                    Case "Dat"
                        WrkDat(FInd) = obj
                End Select
        End Select
        If SW = 1 Then
            LblSetSub(FNam, FInd)
        End If
    End Sub
    '
    Private Sub LblSetSub(ByVal FNam As Object, ByVal FInd As Object)
        Select Case FNam
            Case "Key"
                Select Case FInd
                    Case 0
                    Case 1
                End Select
            Case "Dat"
                Select Case FInd
                    Case 0
                    Case 1
                End Select
        End Select
    End Sub

    Private Sub TxtKak_Enter(sender As Object, e As EventArgs) Handles TxtKak.Enter


    End Sub
    Private Function DAT_GET() As Integer
        DAT_GET = 0
        ' The literal BSCKANRI skips the lookup and returns 0 with wACC002 cleared.
        If Trim(TxtDat(0).Text) <> "BSCKANRI" Then
            Dim strSQL As String = ""
            strSQL = strSQL & vbCrLf & "SELECT *"
            strSQL = strSQL & vbCrLf & "  FROM " & FILTBL(BSCSHR.MACC)
            ' The key is bound as the @key parameter; table and column names come from FILTBL and
            ' FILITM for MACC, and the second column must equal START.
            strSQL = strSQL & vbCrLf & " WHERE " & FILITM(BSCSHR.MACC, 0) & " = @key"
            strSQL = strSQL & vbCrLf & "   AND " & FILITM(BSCSHR.MACC, 1) & " = " + "'" & "START'"
            Try
                Using cn As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString())
                    cn.Open()


                    Using cmd As SQLite.SQLiteCommand = cn.CreateCommand()

                        cmd.CommandText = strSQL
                        cmd.Parameters.AddWithValue("@key", Trim(TxtDat(0).Text))

                        Using sdr As SQLite.SQLiteDataReader = cmd.ExecuteReader()

                            ' If several rows match, the last one read wins; with no rows wACC002
                            ' keeps whatever it held before.
                            While sdr.Read()
                                wACC002 = Trim(CStr(sdr.Item(FILITM(BSCSHR.MACC, 2))))
                            End While

                        End Using

                    End Using
                End Using
            Catch ex As Exception
                ' Any failure, including opening the connection, returns 1 and clears wACC002.
                DAT_GET = 1
                wACC002 = ""
            End Try
        Else
            DAT_GET = 0
            wACC002 = ""
        End If

    End Function
    Private Function DAT_CHK() As Boolean

        Dim p_date As Date
        DAT_CHK = True

        Try
            ' Any exception while decoding counts as a wrong key.
            p_date = ZalbefenToti.DecadeLicenseKey(TxtDat(0).Text)

        Catch ex As Exception
            ZALBEFENStart.DlgTTL = "ライセンスキー照合エラー"
            ZALBEFENStart.DlgMSG = "ライセンスキーが正しくありません。"
            DAT_CHK = False
        End Try

        If DAT_CHK = True Then
            Try
                ' Fixed-width yyyyMMdd strings sort in the same order as the days they show, so
                ' the key is accepted up to and including its decoded day.
                If DateAndTime.Now.ToString("yyyyMMdd") <= p_date.ToString("yyyyMMdd") Then
                    Try
                        ' The serial number is written encrypted to its file; if that throws, the
                        ' MAC address string is written to its own file instead.
                        Call BSCSTRF.EncryptAndWriteToFile(CStr(ZalbefenToti.GetSerialNumber), ZalbefenToti.SerialNumberInfoPath)
                    Catch ex As Exception
                        Call BSCSTRF.EncryptAndWriteToFile(ZalbefenToti.GetMacAddressString(), ZalbefenToti.MacAddressInfoPath)
                    End Try

                    ' Both arrays get upper bound DEFTBL(2, KKAI), and indices 0 and 23 are set
                    ' next, so that bound must be at least 23 or the outer Catch reports a
                    ' registration error.
                    ReDim ADOSTR(CType(DEFTBL(2, KKAI), Integer))
                    ReDim ADOFLG(CType(DEFTBL(2, KKAI), Integer))
                    ADOFLG(0) = -1
                    ADOSTR(0) = "0000"
                    ADOFLG(23) = 1
                    ADOSTR(23) = CStr(Now.Year)
                    Call ZALBEFENStart.ADO_UPD(KKAI)
                    ' BSCPASF is shown modally, and this form is hidden and closed only after that
                    ' dialog returns.
                    BSCPASF.ShowDialog()
                    Me.Hide()
                    Me.Close()
                Else
                    ZALBEFENStart.DlgTTL = "ライセンスキー照合エラー"
                    ZALBEFENStart.DlgMSG = "ライセンスキーが正しくありません。"
                    DAT_CHK = False
                End If
            Catch ex As Exception
                ZALBEFENStart.DlgTTL = "ライセンス登録処理でエラーが起きました。"
                ZALBEFENStart.DlgMSG = "ライセンス登録エラー"
                DAT_CHK = False
            End Try
        End If
        ' One message box covers every failure path, using the title and message set by whichever
        ' step failed.
        If DAT_CHK <> True Then
            ZALBEFENStart.DlgDEF = MsgBoxStyle.DefaultButton1 + MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
            MsgBox(ZALBEFENStart.DlgMSG, ZALBEFENStart.DlgDEF, ZALBEFENStart.DlgTTL)

        End If
    End Function
End Class
