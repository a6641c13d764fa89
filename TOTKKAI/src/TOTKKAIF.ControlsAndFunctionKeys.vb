Partial Public Class TOTKKAIF
    Inherits System.Windows.Forms.Form

    ' CmbDat(k) shows the code typed into TxtDat(CmbFld(k)).
    Private ReadOnly CmbFld() As Integer = {16, 17, 18, 19, 21, 24, 25, 26, 27}

    '-------------------------------------------------------------------------------
    '　機能：初期処理
    '-------------------------------------------------------------------------------
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The command line is parsed first, because PG_StartUp and the ExeName check further down
        ' both read the arguments it produces.
        Call ZALBEFENStart.ArgsGenerate(System.Environment.CommandLine)
        Call SetEvent(Me)       ' コントロールイベントセット

        ' Any nonzero startup result ends the process at once: End_Sub runs, then End stops the
        ' program before any field setup.
        If ZALBEFENStart.PG_StartUp(0) <> 0 Then
            Call End_Sub()      ' プログラム終了
            End
        End If

        Call IntSetSub()        ' 項目定義体・項目退避変数に値をセット
        Call Connect_CmbEvent()

        ' The launching program decides the mode. An empty name is accepted only in debug mode,
        ' and "WELDETIA" is kept in RUNEXENM for the close handler. Any other name ends the
        ' program unless debug mode is on, where the program name is set instead.
        Dim ExeName As String = ZALBEFENStart.ExeArgument.ExeName.Trim()
        If ExeName.Equals("") Then
            If Not ZALBEFENStart.appSettings.DebugMode Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                Call End_Sub()
                End
            End If
        ElseIf ExeName = "WELDETIA" Then
            Me.RUNEXENM = ExeName
        ElseIf Not ZALBEFENStart.appSettings.DebugMode Then
            MsgBox("このプログラムは正しく起動されていません。")
            Call End_Sub()
            End
        Else
            ZALBEFENStart.ExeArgument.PgName = "TOTKKAI"
        End If

        ' The form is cleared and the company record is loaded before focus is placed on field 0.
        ' Placing focus runs CtrlEnterEvent for TxtDat00.
        LblSyr.BringToFront()       ' 新規・修正・参照の表示を本体パネルの前へ
        Call CLR_SUB()              ' 変数クリア
        Call DAT_GET()              ' 会社マスタ読込
        Me.ActiveControl = Me.TxtDat(0)
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：終了処理（起動元へ戻る）
    '-------------------------------------------------------------------------------
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' RUNEXENM holds the launcher set in Form_Load, or the value chosen by the exit key in
        ' CmdFky_Click ("WELDETIA.EXE", or empty in debug mode).
        Call ZALBEFENStart.FormClosingFunc(Me, Me.RUNEXENM)
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：コントロールに共通イベントを追加する
    '-------------------------------------------------------------------------------
    Private Sub SetEvent(ByVal CtrlColl As Control)
        ' The form is clipped to the primary screen's working-area height, so it never opens
        ' taller than the usable screen.
        Dim sh As Integer = Screen.PrimaryScreen.WorkingArea.Height
        If sh < Me.Height Then
            Me.Height = sh
        End If
        For Each ctrl As Control In GetAllControls(CtrlColl)
            ' Only text boxes with names longer than six characters get the handlers, because
            ' those handlers read characters 3–5 as the group and the rest as the index
            ' ("TxtDat05" gives "Dat" and 5). Six-letter names such as TxtPre, TxtNxt and TxtKak
            ' are skipped.
            If TypeOf ctrl Is TextBox And Len(ctrl.Name) > 6 Then
                With DirectCast(ctrl, TextBox)
                    AddHandler .Enter, AddressOf CtrlEnterEvent
                    AddHandler .MouseDown, AddressOf CtrlTextMouseDownEvent
                    AddHandler .Leave, AddressOf CtrlTextLeaveEvent
                End With
            End If
        Next
        ' 立替金①②の数量取得区分は案内文が長い
        For Each ctrl As Control In {TxtDat(24), TxtDat(25), CmbDat(5), CmbDat(6)}
            ' CmbFld(5) is 24 and CmbFld(6) is 25, so this wires each of these two text fields
            ' together with its own combo box.
            AddHandler ctrl.Enter, AddressOf TatekaeKbnInp_Enter
            AddHandler ctrl.Leave, AddressOf TatekaeKbnInp_Leave
        Next
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first and puts each control before its children, so nested panels are
    ''' included.
    ''' </summary>
    Private Function GetAllControls(ByVal top As Control) As Control()
        Dim list = New ArrayList()
        For Each ctrl As Control In top.Controls
            list.Add(ctrl)
            list.AddRange(GetAllControls(ctrl))
        Next
        Return DirectCast(list.ToArray(GetType(Control)), Control())
    End Function

    Private Sub CtrlEnterEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim txt As TextBox = DirectCast(sender, TextBox)
        ' FcsNam and FcsInd are shared focus state. Form_KeyPress, DatSetFnc and FNC_SET all read
        ' them to know which field is active.
        FcsNam = txt.Name.Substring(3, 3)
        FcsInd = Integer.Parse(txt.Name.Substring(6))
        ' The field is highlighted while focused. CtrlTextLeaveEvent sets it back to white.
        txt.BackColor = Color.FromArgb(&HFF, &HFF, &H90)
        LblMsg(0).Text = ctlInpMsg(txt.Name)
        Call TxtSetSub(FcsNam, FcsInd, 0)       ' テキストボックス入力モード変更
        txt.SelectAll()
        ' Tag True means the first mouse click after entering should select all the text again;
        ' otherwise the click would move the caret and undo SelectAll. Later clicks place the
        ' caret normally.
        txt.Tag = True
        Call FNC_SET()
    End Sub

    Private Sub CtrlTextMouseDownEvent(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim txt As TextBox = DirectCast(sender, TextBox)
        If CBool(txt.Tag) Then
            txt.SelectAll()
            txt.Tag = False
        End If
    End Sub

    Private Sub CtrlTextLeaveEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sender is late-bound here. The same name parsing as CtrlEnterEvent works out which field
        ' is leaving.
        FcsNam = sender.Name.Substring(3, 3)
        FcsInd = Integer.Parse(sender.Name.Substring(6))
        sender.BackColor = Color.White
        Call TxtSetSub(FcsNam, FcsInd, 1)       ' テキストボックス表示モード変更
    End Sub

    Private Function TxtDat(ByVal index As Integer) As TextBox
        ' Looks up a control directly under PnlBody by a two-digit index: 5 gives "TxtDat05". The
        ' function-key and message helpers below use unpadded indexes on Panel1, for example
        ' "CmdFky10".
        Return DirectCast(Me.PnlBody.Controls("TxtDat" & Format(index, "00")), TextBox)
    End Function
    Private Function CmbDat(ByVal index As Integer) As ComboBox
        Return DirectCast(Me.PnlBody.Controls("CmbDat" & Format(index, "00")), ComboBox)
    End Function
    Private Function CmdFky(ByVal index As Integer) As Button
        Return DirectCast(Me.Panel1.Controls("CmdFky" & index.ToString), Button)
    End Function
    Private Function LblFky(ByVal index As Integer) As Label
        Return DirectCast(Me.Panel1.Controls("LblFky" & index.ToString), Label)
    End Function
    Private Function LblMsg(ByVal index As Integer) As Label
        Return DirectCast(Me.Panel1.Controls("LblMsg" & index.ToString), Label)
    End Function

    '-------------------------------------------------------------------------------
    '　機能：全てのキー入力をコントロールする
    '-------------------------------------------------------------------------------
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Any runtime error in this handler moves on to the next statement instead of being
        ' raised.
        On Error Resume Next

        ' Before any field has recorded focus, key presses are left untouched.
        If FcsNam = "" Then Exit Sub
        If ActiveControl Is Nothing Then Exit Sub

        If TypeOf Me.ActiveControl Is TextBox Then
            Dim txt As TextBox = DirectCast(Me.ActiveControl, TextBox)
            ' Enter and Tab are marked handled so they never reach the text box as characters.
            If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Tab) Then
                e.Handled = True
            ElseIf e.KeyChar = ChrW(Keys.Back) Then
                Exit Sub
            ElseIf System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(txt.Text) - txt.SelectionLength >= txt.MaxLength Then
                Beep() : e.Handled = True
            Else
                ' "Dat" fields check each character against their definition, "Kak" takes no typed
                ' characters, and when a non-text control is active every key is swallowed.
                Select Case FcsNam
                    Case "Dat"
                        Call ZALBEFENStart.TxtObj.ChkKpsSub(txt, SetDat(FcsInd).Set01, SetDat(FcsInd).Set06, e.KeyChar, e)
                    Case "Kak"
                        e.Handled = True
                End Select
            End If
        Else : e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' SW 0 shows the work value in the field, SW 1 the same for display (and a code on its combo),
    ''' SW 2 copies the field text into the work value.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        If FNam <> "Dat" Then Exit Sub
        Dim ITNM As String = SetDat(FInd).Set08
        ' k is the position of the field in CmbFld, or −1 when the field has no combo box: field
        ' 21 gives k = 4.
        Dim k As Integer = Array.IndexOf(CmbFld, FInd)
        Select Case SW
            Case 0, 1
                TxtDat(FInd).Text = ZALBEFENStart.TxtObj.TxtDspSub(WrkDat(FInd), ITNM, SW)
                ' Val then Format "0" removes leading zeros ("03" becomes "3"), so the value
                ' matches the combo's value strings.
                If SW = 1 And k >= 0 Then CmbDat(k).SelectedValue = Format(Val(WrkDat(FInd)), "0")
            Case 2
                ' SW 2 turns the typed text back into the stored form given by the field's Set08
                ' type.
                WrkDat(FInd) = ZALBEFENStart.TxtObj.TxtBufSub(TxtDat(FInd).Text, ITNM)
        End Select
    End Sub

    ''' <summary>
    ''' Returns 0 or 1. Checker is 0 for a valid value, 1 for an error and 2 for a value over the
    ''' limit. The result is stored and reported only when CSR_CTL is 2; otherwise the function
    ''' returns 0.
    ''' </summary>
    Private Function DatSetFnc() As Integer
        Dim RTN_STS As Integer = 0
        Dim Checker As Integer = 0

        LblMsg(1).Text = ""
        If FcsNam <> "Dat" Then Return 0

        Checker = ZALBEFENStart.TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)
        ' 区分項目：コンボボックスに無いコードは誤り
        Dim k As Integer = Array.IndexOf(CmbFld, FcsInd)
        ' The code is pushed into the combo box. If no item has that value, SelectedValue reads
        ' back different from Code, and the entry is an error. FcsNam is "Dat" here, so the
        ' SelectedIndexChanged this triggers is ignored.
        If Checker = 0 AndAlso k >= 0 Then
            Dim Code As String = Format(Val(TxtDat(FcsInd).Text), "0")
            CmbDat(k).SelectedValue = Code
            If CmbDat(k).SelectedValue <> Code Then Checker = 1
        End If
        ' 日付項目：存在しない日付は誤り
        If Checker = 0 AndAlso Strings.Left(SetDat(FcsInd).Set08, 1) = "4" Then
            Try
                ZALBEFENStart.TxtObj.TxtBufSub(TxtDat(FcsInd).Text, SetDat(FcsInd).Set08)
            Catch ex As FormatException
                Checker = 1
            End Try
        End If

        If CSR_CTL = 2 Then
            Select Case Checker
                Case 0
                    TxtSetSub(FcsNam, FcsInd, 2)
                Case 1
                    RTN_STS = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                Case 2
                    RTN_STS = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
            End Select
        End If
        BSCSHR.Sel_Set(TxtDat(FcsInd))

        Return RTN_STS
    End Function

    Private Sub CmbDat_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The previous focus is saved, and FcsInd becomes the combo's own index ("CmbDat04" gives
        ' 4), not the index of its text field.
        OldNam = FcsNam
        OldInd = FcsInd
        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))
        LblMsg(0).Text = ctlInpMsg(sender.name)
        FNC_SET()
    End Sub

    Private Sub CmbDat_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))
        ' The TxtPre and TxtNxt sentinels are turned off when a combo box loses focus.
        ' CmdFky_Leave turns them back on.
        TxtNxt.Enabled = False
        TxtPre.Enabled = False
    End Sub

    Private Sub CmbDat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim k As Integer = Val(Replace(sender.name, "CmbDat", ""))
        ' 選択中のコンボボックスのみ（DAT_GET・DatSetFncからの変更は対象外）
        If FcsNam = "Cmb" Then
            WrkDat(CmbFld(k)) = CmbDat(k).SelectedValue
            TxtDat(CmbFld(k)).Text = WrkDat(CmbFld(k))
            FcsNam = "Dat"
            FcsInd = CmbFld(k)
            CSR_CTL = 2
            SET_CSR()
        End If
    End Sub

    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter, CmdFky5.Enter, CmdFky6.Enter, CmdFky7.Enter, CmdFky8.Enter, CmdFky9.Enter, CmdFky10.Enter, CmdFky11.Enter
        Dim TmpInd As Integer = Val(Replace(sender.name, "CmdFky", ""))
        ' Focus on key 0 means the user has reached the function keys: CSR_CTL becomes 2 and the
        ' key guide is refreshed. Focus on any other key sets CSR_CTL to 0.
        If TmpInd = 0 Then
            CSR_CTL = 2
            FcsNam = "Cmd"
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Call FNC_SET()
        Else
            CSR_CTL = 0
        End If
    End Sub

    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave, CmdFky5.Leave, CmdFky6.Leave, CmdFky7.Leave, CmdFky8.Leave, CmdFky9.Leave, CmdFky10.Leave, CmdFky11.Leave
        TxtPre.Enabled = True
        TxtNxt.Enabled = True
    End Sub

    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click, CmdFky5.Click, CmdFky6.Click, CmdFky7.Click, CmdFky8.Click, CmdFky9.Click, CmdFky10.Click, CmdFky11.Click,
            LblFky0.Click, LblFky1.Click, LblFky2.Click, LblFky3.Click, LblFky4.Click, LblFky5.Click, LblFky6.Click, LblFky7.Click, LblFky8.Click, LblFky9.Click, LblFky10.Click, LblFky11.Click
        Dim FkyInd As Integer
        If TypeOf sender Is Button Then
            FkyInd = Val(Replace(sender.name, "CmdFky", ""))
        Else
            FkyInd = Val(Replace(sender.name, "LblFky", ""))
        End If
        ' Focus is saved so that a cancelled delete can put it back.
        OldNam = FcsNam
        OldInd = FcsInd

        ' Label clicks pass the same check as button clicks, so a key that FNC_SET disabled or
        ' left without a caption does nothing.
        If CmdFky(FkyInd).Text <> "" AndAlso CmdFky(FkyInd).Enabled = True Then
            Select Case FkyInd
                Case 0          ' 更新
                    ' Every field is re-checked before saving. On success the record is reloaded
                    ' and the cursor returns to field 0; on failure CHK_PUT has already placed the
                    ' cursor on the bad field.
                    If CHK_PUT() = 0 Then
                        MsgBox("データの登録が完了しました。", MsgBoxStyle.Information, "実行確認")
                        Call DAT_GET()
                        FcsNam = "Dat"
                        FcsInd = 0
                        CSR_CTL = 0
                        Call SET_CSR()
                    End If
                Case 1          ' 削除
                    If MsgBox("デ－タを削除してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "実行確認") = MsgBoxResult.Yes Then
                        Call DAT_DEL()
                        Call DAT_GET()
                        FcsNam = "Dat"
                        FcsInd = 0
                    Else
                        FcsNam = OldNam
                        FcsInd = OldInd
                    End If
                    CSR_CTL = 0
                    Call SET_CSR()
                Case 8          ' 取消
                    Call DAT_GET()
                    BSCSHR.Focus_Set(TxtDat(0))
                Case MAXFKY     ' 終了
                    RUNEXENM = ""
                    If ZALBEFENStart.appSettings.DebugMode = False Then
                        RUNEXENM = "WELDETIA.EXE"
                    End If
                    Call End_Sub()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' One character per function key; "1" enables it. Without update rights F1 and F2 stay off.
    ''' </summary>
    Private Sub FNC_SET()
        ' Character I+1 of GUIDE controls key I: "110000001001" enables keys 0, 1, 8 and 11.
        Dim GUIDE As String
        Select Case FcsNam
            Case "Dat", "Cmb", "Kak", "Cmd"
                GUIDE = "110000001001"
            Case Else
                GUIDE = "000000000000"
        End Select
        ' A nonzero AccKbn clears the first two characters, so keys 0 and 1 (update and delete)
        ' stay disabled.
        If ZALBEFENStart.ExeArgument.AccKbn <> 0 Then
            Mid(GUIDE, 1, 2) = "00"
        End If
        For I As Integer = 0 To MAXFKY
            ' A key is enabled only if its guide character is "1" and its caption is not blank.
            ' The label follows the button.
            CmdFky(I).Enabled = Mid(GUIDE, I + 1, 1) = "1" And Trim(CmdFky(I).Text) <> ""
            LblFky(I).Enabled = CmdFky(I).Enabled
        Next
    End Sub

    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter
        ' Entering a sentinel box changes the focus state and lets SET_CSR move the cursor away
        ' (CSR_CTL 1 here, 2 in TxtNxt_Enter). The box is then disabled so it cannot be entered
        ' again.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False
    End Sub

    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNxt.Enter
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtNxt.TabStop = False
        TxtNxt.Enabled = False
    End Sub

    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKak.Enter
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        SET_CSR()
        TxtKak.TabStop = False
        TxtKak.Enabled = False
    End Sub

    ''' <summary>
    ''' Checks every field from its work value, stopping with the cursor on the first bad one; when
    ''' all pass the company row is saved.
    ''' </summary>
    Private Function CHK_PUT() As Integer
        ' CSR_CTL 2 is needed so that DatSetFnc stores each value and reports errors. Each field's
        ' work value is shown, checked and shown again in display form. The first failure sets
        ' CSR_CTL to 0, puts the cursor there and returns 1 before DAT_PUT runs.
        CSR_CTL = 2
        For I As Integer = 0 To MAXDAT
            FcsNam = "Dat"
            FcsInd = I
            TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                CSR_CTL = 0
                SET_CSR()
                Return 1
            Else
                TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next
        ' The rows are written only after all fields 0 to MAXDAT have passed.
        DAT_PUT()
        ChkAndCreate_TantoData()
        Return 0
    End Function

    Private Sub DAT_DEL()
        Using sqlCon As New SQLite.SQLiteConnection(ZALBEFENStart.GetConnectionString)
            sqlCon.Open()
            Using sqlCmd As SQLite.SQLiteCommand = sqlCon.CreateCommand
                ' The table and key-column names come from BSCSHR and are built into the SQL text.
                ' The key value "0000" is passed as a parameter.
                sqlCmd.CommandText = String.Format("DELETE FROM {0} WHERE {1} = @KEY", BSCSHR.FILTBL(BSCSHR.KKAI), BSCSHR.FILITM(BSCSHR.KKAI, 0))
                sqlCmd.Parameters.AddWithValue("@KEY", "0000")
                sqlCmd.ExecuteNonQuery()
            End Using
        End Using
        ' The company master is read again after the connection is released. The Using blocks
        ' close the command and the connection even if the delete throws.
        ZALBEFENStart.MSTKAI.Read()
    End Sub

End Class
