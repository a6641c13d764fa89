' Lets the user set the conditions for five reports, chosen in field 0, and then print, preview or
' export them to CSV. Twenty-two text fields, four combo boxes, and the calendar and lookup
' dialogs all feed one stored-value array, WrkDat. The input rules for that array come from the
' SetDat table built in IntSetSub. Focus events record the current control in FcsNam and FcsInd; a
' forward move goes through DatSetFnc, which validates and stores the text, and SET_CSR then picks
' the next control according to CSR_CTL. A function-key click revalidates every field with
' CHK_PUT, copies WrkDat into shared print variables, picks the report ID and opens the output
' dialog.
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.IXRELIA
Imports PELROTEC.ZalbefenToti

Public Class TOTPPRTF

    ''' <summary>
    ''' Highest field index. WrkDat, SetDat and the boxes TxtDat00 to TxtDat21 all run from 0 to
    ''' this value, 22 fields in all.
    ''' </summary>
    Private MAXDAT As Integer = 21
    ''' <summary>
    ''' Index of the last combo box, CmbDat03. SET_CSR uses it to leave the combo row.
    ''' </summary>
    Private MAXCMB As Integer = 3
    Private MAXLBL As Integer = 0
    ''' <summary>
    ''' Index of the last function key, CmdFky4. FNC_SET and the tab setup loop from 0 up to it.
    ''' </summary>
    Private MAXFKY As Integer = 4
    ''' <summary>
    ''' Index of the last calendar button, BtnDtA07. Button n serves date field n + 6, so the eight
    ''' buttons cover fields 6 to 13.
    ''' </summary>
    Private MAXBtnDtA As Integer = 7

    ''' <summary>
    ''' Input rules per field, indexed like WrkDat and filled in IntSetSub. Set01 and Set06 drive
    ''' the keystroke checks, Set02 gives the width of the defaults, and Set08 gives the display and
    ''' storage pattern.
    ''' </summary>
    Private SetDat() As SetDef
    ''' <summary>
    ''' Stored value of each field, kept apart from the text on screen. Confirmed entries, lookups
    ''' and calendar picks land here, and the print step reads only this array.
    ''' </summary>
    Private WrkDat(MAXDAT) As Object    '作業用

    ''' <summary>
    ''' Index and three-letter group of the control that last had focus, taken from its name ("Dat",
    ''' "Cmb", "Kak", "Cmd" or "Btn"). Validation, cursor moves and key enabling all branch on these
    ''' two values.
    ''' </summary>
    Dim FcsInd As Integer       'ﾌｫｰｶｽｲﾝﾃﾞｯｸｽ
    Dim FcsNam As String        'カレントフィ－ルド名
    ''' <summary>
    ''' Snapshot of FcsNam and FcsInd taken when a function key is clicked. It is restored when a
    ''' dialog is cancelled, so focus returns to the same field.
    ''' </summary>
    Dim OldInd As Integer
    Dim OldNam As String
    ''' <summary>
    ''' Direction for SET_CSR: 1 is back, 2 is forward, and any other value stays on the current
    ''' control. SET_CSR resets it to 0, and DatSetFnc only reports errors and stores when it is 2.
    ''' </summary>
    Dim CSR_CTL As Integer      'カーソル移動制御
    ''' <summary>
    ''' Name handed to FormClosingFunc on close. It is set to the launcher name at load and changed
    ''' by the exit key.
    ''' </summary>
    Dim RUNEXENM As String      ' 起動元EXE名
    Dim PGNAM_SET As String     'ASSEMBLY名
    Private KFlg As Integer     'コンボボックス選択用フラグ
    ''' <summary>
    ''' Guidance text per control name, shown in LblMsg(0) when a text box or combo box gets focus.
    ''' </summary>
    Private ctlInpMsg As Hashtable

    ''' <summary>
    ''' Shrinks the form to the screen's working height, then wires the focus and mouse handlers to
    ''' the data text boxes. The length test passes names such as TxtDat05 but skips six-letter
    ''' names like TxtPre, TxtNxt and TxtKak. For those, the handlers' Substring(6) would give an
    ''' empty string and Integer.Parse would throw.
    ''' </summary>
    Private Sub SetEvent(ByVal CtrlColl As Control)

        '　モニタの解像度により、項目の大きさを変更する
        Dim workarea_h As Integer = Screen.PrimaryScreen.WorkingArea.Height
        If workarea_h < Me.Height Then Me.Height = workarea_h

        ' GetAllControls flattens the whole control tree, so boxes nested inside panels are wired
        ' too.
        For Each CurControl As Control In GetAllControls(CtrlColl)
            If TypeOf CurControl Is TextBox _
                    And Len(CurControl.Name) > 6 Then
                Dim txt = DirectCast(CurControl, TextBox)
                AddHandler txt.Enter, AddressOf CtrlEnterEvent
                AddHandler txt.MouseDown, AddressOf CtrlTextMouseDownEvent
                AddHandler txt.Leave, AddressOf CtrlTextLeaveEvent
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns every descendant of top, depth first with each parent ahead of its children, by
    ''' recursing into each child's own Controls collection.
    ''' </summary>
    Private Function GetAllControls(ByVal top As Control) As Control()
        Try
            Dim al As New ArrayList
            Dim ctl As Control

            For Each ctl In top.Controls
                al.Add(ctl)
                al.AddRange(GetAllControls(ctl))
            Next ctl
            Return DirectCast(al.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Runs on entry into a data box. It records the box's group and index, highlights it, shows
    ''' the guidance, swaps in the editable form of the stored value and selects it all, then sets
    ''' which keys are usable.
    ''' </summary>
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As System.EventArgs)

        If (TypeOf sender Is TextBox) Then
            Dim txt = DirectCast(sender, TextBox)

            ' フィ－ルド名とインデックス№をｾｯﾄする
            FcsNam = sender.name.ToString.Substring(3, 3)
            ' Characters 6 onward give the index. For example, TxtDat05 yields group "Dat" from
            ' characters 3 to 5 and index 5.
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))

            ' 入力エリアに色をつける
            sender.BackColor = Color.FromArgb(255, 255, 144)

            ' A Hashtable returns Nothing for an absent key, so a box without an entry simply
            ' blanks the guidance line.
            LblMsg(0).Text = ctlInpMsg(sender.name)

            ' Mode 0 shows the WrkDat value unformatted, so the user edits the raw value rather
            ' than its display form.
            TxtSetSub(FcsNam, FcsInd, 0)

            DirectCast(sender, TextBox).SelectAll()

            ' One-shot flag for CtrlTextMouseDownEvent. When focus arrives by mouse, the click
            ' would otherwise drop the selection made just above.
            txt.Tag = True

            ' ﾌｧﾝｸｼｮﾝｷｰの設定
            FNC_SET()
        End If

    End Sub

    ''' <summary>
    ''' Reselects all the text on the first click after entry and then clears the flag, so later
    ''' clicks place the caret normally.
    ''' </summary>
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim txt As TextBox
        If (TypeOf sender Is TextBox) Then
            txt = DirectCast(sender, TextBox)
            If txt.Tag Then
                DirectCast(sender, TextBox).SelectAll()
                txt.Tag = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when a data box loses focus: restores the colour and redraws the box in display form
    ''' from WrkDat. Text not yet confirmed through DatSetFnc is therefore replaced by the stored
    ''' value.
    ''' </summary>
    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As System.EventArgs)

        If (TypeOf sender Is TextBox) Then

            ' フィ－ルド名とインデックス№をｾｯﾄする
            FcsNam = sender.name.ToString.Substring(3, 3)
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))

            ' 入力エリアの色を戻す
            sender.BackColor = Color.White

            ' Mode 1 formats the stored value and also refreshes dependent labels through
            ' LblSetSub.
            TxtSetSub(FcsNam, FcsInd, 1)

        End If

    End Sub

    ''' <summary>
    ''' Looks up a form-level control by name with a two-digit suffix, so index 0 gives LblDsp00.
    ''' TxtDat and CmbDat below follow the same pattern.
    ''' </summary>
    Private Function LblDsp(ByVal index As Integer) As Label

        Return DirectCast(Controls("LblDsp" & Format(index, "00")), Label)

    End Function

    Private Function TxtDat(ByVal index As Integer) As TextBox

        Return DirectCast(Controls("TxtDat" & Format(index, "00")), TextBox)

    End Function

    Private Function CmbDat(ByVal index As Integer) As ComboBox

        Return DirectCast(Controls("CmbDat" & Format(index, "00")), ComboBox)

    End Function

    ''' <summary>
    ''' The function-key row lives in Panel1 and uses an unpadded suffix, so index 3 finds CmdFky3.
    ''' LblFky and LblMsg follow the same rule.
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
    ''' Calendar buttons use a two-digit suffix, so index 7 finds BtnDtA07.
    ''' </summary>
    Private Function BtnDtA(ByVal index As Integer) As Button

        Return DirectCast(Controls("BtnDtA" + index.ToString("D2")), Button)

    End Function

    ''' <summary>
    ''' Shading-colour buttons BtnDat00 to BtnDat07 are found the same way.
    ''' </summary>
    Private Function BtnDat(ByVal index As Integer) As Button

        Return DirectCast(Controls("BtnDat" + index.ToString("D2")), Button)

    End Function

    ''' <summary>
    ''' Start-up order matters here. Events are wired and the start-up check is run before
    ''' IntSetSub. The launcher test then fixes ExeArgument.PgName, whose last digit CLR_SUB turns
    ''' into the default report type.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ArgsGenerate(System.Environment.CommandLine)

        '　コントロールイベントの設定
        SetEvent(Me)

        ' A nonzero start-up result closes the form and ends the process at once.
        If (PG_StartUp(0) <> 0) Then
            'ＰＧ立ち上げ処理
            End_Sub()
            End
        End If

        '構造体、変数の初期化
        Call IntSetSub()

        ' The launching program decides how to proceed. An empty name is allowed only in debug
        ' mode, where the user picks a report. The main launcher's name is kept for the close
        ' step. Any other name is allowed only in debug mode and defaults to report 1.
        Select Case ExeArgument.ExeName.Trim
            Case "" ' ACUSTART:起動コマンド
                If appSettings.DebugMode Then
                    ExeArgument.PgName = GET_PGNAM()
                    ' An empty result from GET_PGNAM means no listed report was chosen, so the
                    ' form closes.
                    If ExeArgument.PgName.Equals("") Then
                        End_Sub()
                        Return
                    End If
                Else
                    MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                    End_Sub()
                    End
                End If
            Case "WELDETIA"
                RUNEXENM = ExeArgument.ExeName.Trim
            Case Else
                If Not appSettings.DebugMode Then
                    MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.OkOnly, Nothing)
                    End_Sub()
                    End
                Else
                    ' The trailing 1 makes CLR_SUB default field 0 to report type 1.
                    ExeArgument.PgName = "TOTPPRT1"
                End If
        End Select

        KFlg = 0    'テキストボックスイベント用フラグ

        ' The initial shading colour comes from the shared setting and is previewed on LblDsp(0).
        ' BtnDat_Click changes both later.
        PrtKbn = MSTKAI.KAI039
        LblDsp(0).BackColor = Get_ShadedColor(MSTKAI.KAI039)    '網掛け初期値

        ' Fills WrkDat with defaults and shows them. It needs the SetDat table and the bound
        ' combos built by IntSetSub.
        Call CLR_SUB()              'ワークの初期化

        ' Setting ActiveControl fires CtrlEnterEvent for field 0, which sets FcsNam and so lets
        ' key handling begin.
        ActiveControl = TxtDat(0)

    End Sub

    ''' <summary>
    ''' Passes the launcher name to FormClosingFunc, then drops both work arrays.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        FormClosingFunc(Me, RUNEXENM)

        SetDat = Nothing

        WrkDat = Nothing

    End Sub

    Private Sub End_Sub()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds all per-form state: the SetDat rule table, the guidance map, the four combo data
    ''' sources, the tooltips, the key captions, the shading buttons and the tab order. It is called
    ''' only from Form_Load.
    ''' </summary>
    Private Sub IntSetSub()

        SetDat = Nothing
        WrkDat = Nothing
        ' Both arrays get indexes 0 to MAXDAT, 22 entries, one per TxtDat box.
        ReDim SetDat(MAXDAT)
        ReDim WrkDat(MAXDAT)

        ' Format　SetDef
        ' Set01 - ｺﾝﾄﾛｰﾙ状態(1:入力可,2:入力禁,3:固定,4:使用せず)
        ' Set02 - 入力ﾊﾞｲﾄ(半角数で指定 例:全角10は20)
        ' Set03 - 小数点以下桁数
        ' Set04 - 入力最大値(整数部と小数点以下の合計)
        ' Set05 - 左記 \ﾏｰｸ表示(0:表示しない 1:表示する)
        ' Set06 - Gｵｰﾙ(0:ｵｰﾙ可 2:半角英数字 3:半角ｶﾅ 5:半角ｶﾅｽﾍﾟｰｽ可 7:全角英数字 8:全角ｶﾅ 9:全角漢字 10:全角ひらがな)
        ' Set07 - καβ(0:右寄せしない 8:右寄せする)
        ' Set08 - <ｾｯﾄﾒｯｾｰｼﾞ指定>ﾃﾞｰﾀ無    - 元号(付加日付使用時 添字12) 
        '                 全角数字6文字の場合 - 年月
        '                 全角数字8文字の場合 - 年月日
        '                          その他     - Nothing
        '
        '                <ﾒｯｾｰｼﾞNГ指定>     - N:入力制限ﾀｲﾌﾟに対応するN番号
        '                          その他     - Nothing

        Dim I As Integer
        ' Every case sets Set01 to 1, so all 22 fields accept input. The groups follow the
        ' guidance texts: 0 is report type, 1 print order, 2 and 4 start and end year, 3 and 5
        ' receipt number, 6 to 13 start and end date pairs, 14 to 19 start and end code pairs, 20
        ' fee class and 21 corporate class.
        For I = 0 To MAXDAT

            With SetDat(I)
                Select Case I
                  Case 0
                    .Set01 = 1          'INPUT:0
                    .Set02 = 1          '   ""
                    .Set03 = 1          '   ""
                    .Set04 = 5          '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "901   "   '   ""
                  Case 1
                    .Set01 = 1          'INPUT:0
                    .Set02 = 1          '   ""
                    .Set03 = 0          '   ""
                    .Set04 = 1          '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "901   "   '   ""
                  ' Years are four digits, up to 9999. That maximum is also the open-end default
                  ' that CLR_SUB puts in field 4.
                  Case 2, 4
                    .Set01 = 1          'INPUT:0
                    .Set02 = 4          '   ""
                    .Set03 = 0          '   ""
                    .Set04 = 9999       '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "004 1 "   '   ""
                  ' Receipt numbers are five digits, up to 99999.
                  Case 3, 5
                    .Set01 = 1          'INPUT:0
                    .Set02 = 5          '   ""
                    .Set03 = 0          '   ""
                    .Set04 = 99999      '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "005 1 "   '   ""
                  ' Dates are eight digits with a maximum of 99991231, meaning year, month and day
                  ' run together.
                  Case 6 To 13
                    .Set01 = 1          'INPUT:0
                    .Set02 = 8          '   ""
                    .Set03 = 0          '   ""
                    .Set04 = 99991231   '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "408 0/"   '   ""
                  ' Summary codes are two digits. Code fields 18 and 19 below use the same width.
                  Case 14, 15
                    .Set01 = 1          'INPUT:0
                    .Set02 = 2          '   ""
                    .Set03 = 0          '   ""
                    .Set04 = 99         '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "002 1 "   '   ""
                  ' Referrer codes are five digits.
                  Case 16, 17
                    .Set01 = 1          'INPUT:0
                    .Set02 = 5          '   ""
                    .Set03 = 0          '   ""
                    .Set04 = 99999      '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "005 1 "   '   ""
                  Case 18, 19
                    .Set01 = 1          'INPUT:0
                    .Set02 = 2          '   ""
                    .Set03 = 0          '   ""
                    .Set04 = 99         '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "002 1 "   '   ""
                  ' Single-digit class fields. DatSetFnc narrows the accepted values further.
                  Case 20, 21
                    .Set01 = 1          'INPUT:0
                    .Set02 = 1          '   ""
                    .Set03 = 0          '   ""
                    .Set04 = 9          '   ""
                    .Set05 = 0          '   ""
                    .Set06 = 0          '   ""
                    .Set07 = 8          '   ""
                    .Set08 = "901   "   '   ""
                End Select
            End With

        Next

        ' Keys are control names exactly as CtrlEnterEvent and CmbDat_Enter read them from
        ' sender.name.
        ctlInpMsg = New Hashtable() From {
            {"TxtDat00", "印刷区分を入力して下さい。"},
            {"TxtDat01", "印刷順を入力して下さい。"},
            {"TxtDat02", "開始処理年度を入力して下さい。"},
            {"TxtDat03", "開始受付番号を入力して下さい。"},
            {"TxtDat04", "終了処理年度を入力して下さい。"},
            {"TxtDat05", "終了受付番号を入力して下さい。"},
            {"TxtDat06", "開始受託日付を入力して下さい。"},
            {"TxtDat07", "終了受託日付を入力して下さい。"},
            {"TxtDat08", "開始申請日付を入力して下さい。"},
            {"TxtDat09", "終了申請日付を入力して下さい。"},
            {"TxtDat10", "開始請求日付を入力して下さい。"},
            {"TxtDat11", "終了請求日付を入力して下さい。"},
            {"TxtDat12", "開始代金受領日付を入力して下さい。"},
            {"TxtDat13", "終了代金受領日付を入力して下さい。"},
            {"TxtDat14", "開始集計コードを入力して下さい。"},
            {"TxtDat15", "終了集計コードを入力して下さい。"},
            {"TxtDat16", "開始紹介者コードを入力して下さい。"},
            {"TxtDat17", "終了紹介者コードを入力して下さい。"},
            {"TxtDat18", "開始差出人コードを入力して下さい。"},
            {"TxtDat19", "終了差出人コードを入力して下さい。"},
            {"TxtDat20", "報酬区分を入力して下さい。(0:土地 1:建物 9:全て)"},
            {"TxtDat21", "法人区分を入力して下さい。(1:法人 2:個人 9:全て)"},
            {"CmbDat00", "印刷区分を選択してください。"},
            {"CmbDat01", "印刷区分を選択してください。"},
            {"CmbDat02", "報酬区分を選択してください。"},
            {"CmbDat03", "法人区分を選択してください。"}
        }

        ' DataSource設定用DataTableセット
        ' 印刷区分
        Dim dt As DataTable
        ' Each combo is bound to a two-column table. SKB000 holds the code and is the ValueMember;
        ' SKB001 holds the caption. The codes are strings, so DatSetFnc and CLR_SUB select rows by
        ' text such as "1".
        Dim dr As DataRow
        dt = New DataTable
        dt.Columns.Add("SKB000", GetType(String))
        dt.Columns.Add("SKB001", GetType(String))

        dr = dt.NewRow
        dr("SKB000") = "1"
        dr("SKB001") = "事 　件　 簿"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "2"
        dr("SKB001") = "報酬額集計表"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "3"
        dr("SKB001") = "年 間 集 計 表"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "4"
        dr("SKB001") = "紹介者別集計表"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "5"
        dr("SKB001") = "代金受領日一覧表"
        dt.Rows.Add(dr)

        dt.AcceptChanges()

        ' The combo gets a copy of the table. The same dt variable is then pointed at a new table
        ' for the next combo.
        CmbDat(0).DataSource = dt.Copy
        CmbDat(0).ValueMember = "SKB000"
        CmbDat(0).DisplayMember = "SKB001"
        ' Report-type codes 1 to 5 match the ExeArgument.PgName suffixes chosen in CmdFky_Click.
        CmbDat(0).SelectedIndex = 0

        '----------------------------------------
        ' 印刷順設定用DataTableセット
        dt = New DataTable
        dt.Columns.Add("SKB000", GetType(String))
        dt.Columns.Add("SKB001", GetType(String))

        dr = dt.NewRow
        dr("SKB000") = "0"
        dr("SKB001") = "受付番号順"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "1"
        dr("SKB001") = "差出人CD+受付番号順"
        dt.Rows.Add(dr)

        dt.AcceptChanges()

        CmbDat(1).DataSource = dt.Copy
        CmbDat(1).ValueMember = "SKB000"
        CmbDat(1).DisplayMember = "SKB001"
        ' Print order: code 0 sorts by receipt number, and code 1 sorts by sender code and then
        ' receipt number.
        CmbDat(1).SelectedIndex = 0

        '----------------------------------------
        ' 報酬区分
        '----------------------------------------
        dt = New DataTable
        dt.Columns.Add("SKB000", GetType(String))
        dt.Columns.Add("SKB001", GetType(String))

        dr = dt.NewRow
        dr("SKB000") = "0"
        dr("SKB001") = "土地"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "1"
        dr("SKB001") = "建物"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "9"
        dr("SKB001") = "全て"
        dt.Rows.Add(dr)

        dt.AcceptChanges()

        CmbDat(2).DataSource = dt.Copy
        CmbDat(2).ValueMember = "SKB000"
        CmbDat(2).DisplayMember = "SKB001"
        ' Index 2 is code 9, meaning all classes. This matches the "9" default that CLR_SUB stores
        ' in field 20.
        CmbDat(2).SelectedIndex = 2

        '----------------------------------------
        ' 法人区分
        '----------------------------------------
        dt = New DataTable
        dt.Columns.Add("SKB000", GetType(String))
        dt.Columns.Add("SKB001", GetType(String))

        dr = dt.NewRow
        dr("SKB000") = "1"
        dr("SKB001") = "法人"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "2"
        dr("SKB001") = "個人"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("SKB000") = "9"
        dr("SKB001") = "全て"
        dt.Rows.Add(dr)

        dt.AcceptChanges()

        CmbDat(3).DataSource = dt.Copy
        CmbDat(3).ValueMember = "SKB000"
        CmbDat(3).DisplayMember = "SKB001"
        ' Also starts on code 9, matching field 21's default.
        CmbDat(3).SelectedIndex = 2
        '----------------------------------------

        ToolTip1.IsBalloon = True
        ' The loop runs from 0 to MAXBtnDtA, so all eight calendar buttons get the tooltip.
        For I = 0 To MAXBtnDtA
            ToolTip1.SetToolTip(BtnDtA(I), "カレンダーから日付を入力できます。")
        Next
        ' The leading line break pushes each caption onto the button's second line. FNC_SET and
        ' CmdFky_Click treat a blank caption as an unused key, so these captions put all five keys
        ' in use.
        CmdFky(0).Text = vbCrLf + "印　刷"
        CmdFky(1).Text = vbCrLf + "ﾌﾟﾚﾋﾞｭｰ"
        CmdFky(2).Text = vbCrLf + "CSV出力"
        CmdFky(3).Text = vbCrLf + "照　会"
        CmdFky(4).Text = vbCrLf + "終　了"
        ' Balloon style is switched off before the key tooltips are set.
        ToolTip1.IsBalloon = False
        ToolTip1.SetToolTip(CmdFky(0), "印刷します。")
        ToolTip1.SetToolTip(CmdFky(1), "印刷プレビューを画面に表示します。")
        ToolTip1.SetToolTip(CmdFky(3), "照会画面を表示します。")
        ToolTip1.SetToolTip(CmdFky(4), "終了します。")

        ' 網掛け色ボタンの初期値
        For I = 0 To 7
            BtnDat(I).BackColor = Get_ShadedColor(I)
        Next

        ' Tab indexes rise from 0 in this order: combo 0, fields 0 to 21, TxtPre, the five keys,
        ' TxtNxt, then TxtKak. TabStop is cleared on all of them except TxtKak, and SET_CSR also
        ' clears it on each control it leaves.
        Dim T_INDEX As Integer = 0

        ' 印刷区分コンボボックス
        CmbDat(0).TabIndex = T_INDEX : T_INDEX += 1
        CmbDat(0).TabStop = False

        ' 入力項目のタブ順セット
        For I = 0 To MAXDAT
            TxtDat(I).TabIndex = T_INDEX : T_INDEX += 1
            TxtDat(I).TabStop = False
        Next

        ' TxtPre, TxtNxt and TxtKak sit around the key row as focus traps. Their Enter handlers
        ' immediately send focus on through SET_CSR.
        TxtPre.TabIndex = T_INDEX : T_INDEX += 1
        TxtPre.TabStop = False
        For I = 0 To MAXFKY
            CmdFky(I).TabIndex = T_INDEX : T_INDEX += 1
            CmdFky(I).TabStop = False
            ' Key fonts are reset to size 10 in the same font family.
            CmdFky(I).Font = New Font(CmdFky(I).Font.FontFamily, 10)
        Next
        TxtNxt.TabIndex = T_INDEX : T_INDEX += 1
        TxtNxt.TabStop = False
        TxtKak.TabIndex = T_INDEX : T_INDEX += 1

    End Sub

    ''' <summary>
    ''' Puts default values into WrkDat and shows each field in display form. It is called only from
    ''' Form_Load.
    ''' </summary>
    Private Sub CLR_SUB()

        Dim i As Integer
        For i = 0 To MAXDAT

            ' Every field passes this test with the current SetDat table. The Else branch blanks
            ' any field whose Set01 is not 1.
            If SetDat(i).Set01 = 1 Then

                Select Case i

                  Case 0

                    Dim pTmp As Integer
                    ' The last character of the program name gives the report type; for example,
                    ' TOTPPRT3 gives 3. A non-digit there makes Integer.Parse throw.
                    pTmp = Integer.Parse(Strings.Right(ExeArgument.PgName, 1))
                    WrkDat(i) = pTmp

                  Case 2

                    ' The start year defaults to the shared processing year.
                    WrkDat(i) = MSTKAI.SyrNendo

                  ' Start codes default to zeros across the width given by Set02. For example,
                  ' field 3 (width 5) gets "00000" and field 14 gets "00".
                  Case 3, 14, 16, 18
                    WrkDat(i) = New String("0"c, SetDat(i).Set02)

                  ' End codes default to nines across the width: field 4 gets "9999", field 5
                  ' "99999" and field 19 "99". CmdFky_Click tests for the 9999 end year to tell
                  ' whether the end of the range is still open.
                  Case 4, 5, 17, 19
                    WrkDat(i) = New String("9"c, SetDat(i).Set02)

                  ' The summary-code end defaults to "97" rather than all nines.
                  Case 15

                    WrkDat(i) = "97"

                  ' Both class fields default to 9, meaning all.
                  Case 20, 21

                    WrkDat(i) = "9"

                  ' Field 1 and date fields 6 to 13 keep whatever WrkDat holds, which is Nothing
                  ' straight after IntSetSub.
                  Case Else

                End Select

            Else

                WrkDat(i) = ""

            End If

            ' Shows each default in display form. Field 0 is handled on the first pass.
            TxtSetSub("Dat", i, 1)

            ' Runs on every pass, but only field 0's text matters here: "1" selects the combo row
            ' with code 1. FcsNam is not "Cmb" at this point, so CmbDat_SelectedIndexChanged
            ' ignores the change.
            CmbDat(0).SelectedValue = Format(Integer.Parse(TxtDat(0).Text), "0")

        Next

        ' Clears both message lines and disables the three focus-trap boxes.
        LblMsg(0).Text = ""
        LblMsg(1).Text = ""
        TxtPre.Enabled = False
        TxtNxt.Enabled = False
        TxtKak.Enabled = False

    End Sub

    ''' <summary>
    ''' Filters typed characters for the data boxes. On Error Resume Next makes any runtime error in
    ''' this handler pass silently.
    ''' </summary>
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KEY As String

        On Error Resume Next

        ' ﾌｫｰｶｽイベントが発生していないときのキー入力はエラー
        If FcsNam = "" Then Exit Sub

        ' Enter and Tab are swallowed here because cursor moves happen in Form_KeyDown. Backspace
        ' is let through without any checks.
        If (TypeOf Me.ActiveControl Is TextBox) Then

            If e.KeyChar = Chr(Keys.Enter) Then
                e.Handled = True
            ElseIf e.KeyChar = Chr(Keys.Tab) Then
                e.Handled = True
            ElseIf e.KeyChar = Chr(Keys.Back) Then
                Exit Sub
            End If

            ' 文字数、全角文字位置チェック処理
            Dim sLen As Integer
            ' The byte count uses the system default code page, so a double-byte character counts
            ' as two. Selected text is subtracted because typing replaces it. For example, with
            ' MaxLength 5 and text "12345" with nothing selected, the count is 5 and the key is
            ' refused; with everything selected, the count is 0 and the key is allowed.
            Dim ML As Integer
            ML = DirectCast(Me.ActiveControl, TextBox).MaxLength
            sLen = System.Text.Encoding.Default.GetByteCount(DirectCast(Me.ActiveControl, TextBox).Text) - DirectCast(Me.ActiveControl, TextBox).SelectionLength
            If sLen >= ML Then
                Call Beep()
                e.Handled = True
            End If

            KEY = e.KeyChar

            Dim Kpsitm0 As Integer
            Dim Kpsitm1 As Integer

            ' Data fields pass their Set01 state and Set06 character class to TxtObj.ChkKpsSub.
            ' The confirm box swallows every key. Other groups leave the key untouched.
            Select Case FcsNam
                Case "Dat"
                    Kpsitm0 = SetDat(FcsInd).Set01
                    Kpsitm1 = SetDat(FcsInd).Set06
                Case "Kak"
                    e.Handled = True
                Case Else
                    Exit Sub
            End Select

            TxtObj.ChkKpsSub(Me.ActiveControl, Kpsitm0, Kpsitm1, KEY, e)

        Else
            ' Any other focused control, such as a combo box, receives no typed characters.
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Handles navigation and function keys for the whole form. On a combo, Up and Down are left to
    ''' the combo itself; elsewhere they move like Shift+Enter and Enter.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown


        ' Any key clears the error line left by a failed check.
        If LblMsg(1).Text <> "" Then LblMsg(1).Text = ""

        If TypeOf Me.ActiveControl Is ComboBox Then
            If (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then
                Call Csr_Back()
            End If
            If (e.KeyCode = Keys.Tab And e.Shift = False) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then
                Call CSR_NEXT()
            End If
            ' Space opens or closes the list of the focused combo.
            If e.KeyCode = Keys.Space Then
                DirectCast(Me.ActiveControl, ComboBox).DroppedDown = Not DirectCast(Me.ActiveControl, ComboBox).DroppedDown
            End If
        Else
            If e.KeyCode = Keys.Up Or (e.KeyCode = Keys.Tab And e.Shift) Or (e.KeyCode = Keys.Enter And e.Shift) Then
                Call Csr_Back()
            End If
            If e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Tab And e.Shift = False) Or (e.KeyCode = Keys.Enter And e.Shift = False) Then
                Call CSR_NEXT()
            End If
        End If

        ' Keys go through PerformClick, so they take the same path as a mouse click, including
        ' CmdFky_Click's enabled check. CSV output has no key.
        If e.KeyCode = Keys.F1 Then CmdFky(0).PerformClick()    '印刷
        If e.KeyCode = Keys.F2 Then CmdFky(1).PerformClick()    'プレビュー
        If e.KeyCode = Keys.F4 Then CmdFky(3).PerformClick()    '照会
        If e.KeyCode = Keys.F12 Then CmdFky(4).PerformClick()   '終了
        If e.KeyCode = Keys.Escape Then CmdFky(4).PerformClick()   '終了

    End Sub

    ''' <summary>
    ''' Moving back never validates, so unconfirmed text in the field being left is dropped when its
    ''' Leave handler redraws the stored value.
    ''' </summary>
    Private Sub Csr_Back()

        CSR_CTL = 1

        Call SET_CSR()

    End Sub

    ''' <summary>
    ''' Moving forward only happens when DatSetFnc accepts and stores the current field. Otherwise
    ''' focus stays put and the error shows in LblMsg(1).
    ''' </summary>
    Private Sub CSR_NEXT()

        CSR_CTL = 2

        If DatSetFnc() = 0 Then

            Call SET_CSR()

        End If

    End Sub

    ''' <summary>
    ''' Chooses the next control from FcsNam, FcsInd and CSR_CTL, then resets CSR_CTL to 0. Groups
    ''' not listed, such as "Btn", leave focus where it is.
    ''' </summary>
    Private Sub SET_CSR()

        ' Clears the tab stop of the control being left.
        Me.ActiveControl.TabStop = False
        Select Case FcsNam
            Case "Dat"
                Select Case CSR_CTL

                    ' Moving back from field 0 stays on field 0; otherwise focus goes up one
                    ' field.
                    Case 1

                        If FcsInd = 0 Then
                            Call Focus_Set(TxtDat(0))
                        Else
                            Call Focus_Set(TxtDat(FcsInd - 1))
                        End If

                    ' Moving forward from field 21 goes to the TxtKak trap, which passes focus on
                    ' to key 1.
                    Case 2

                        If FcsInd = MAXDAT Then
                            Call Focus_Set(TxtKak)
                        Else
                            Call Focus_Set(TxtDat(FcsInd + 1))
                        End If

                    Case Else

                        Call Focus_Set(TxtDat(FcsInd))

                End Select
            Case "Cmb"
                Select Case CSR_CTL

                    ' Moving back from combo 3 jumps to field 21 instead of combo 2. Combo 0 stays
                    ' put.
                    Case 1
                        Select Case FcsInd
                        Case 0
                            Call Focus_Set(CmbDat(0))
                        Case MAXCMB
                            Call Focus_Set(TxtDat(MAXDAT))
                        Case Else
                            Call Focus_Set(CmbDat(FcsInd - 1))
                        End Select

                    ' Moving forward from combo 0 goes to field 0 and from combo 3 to TxtKak;
                    ' otherwise focus goes to the next combo.
                    Case 2
                        Select Case FcsInd
                        Case 0
                            Call Focus_Set(TxtDat(0))
                        Case MAXCMB
                            Call Focus_Set(TxtKak)
                        Case Else
                            Call Focus_Set(CmbDat(FcsInd + 1))
                        End Select

                    Case Else

                        Call Focus_Set(CmbDat(FcsInd))

                End Select
            ' From the key row or the confirm box, moving back returns to field 21, moving forward
            ' goes to key 1, and no direction goes to key 0.
            Case "Kak", "Cmd"

                Select Case CSR_CTL
                    Case 1
                        Call Focus_Set(TxtDat(MAXDAT))

                    Case 2
                        If FcsNam = "Kak" Then
                            Call Focus_Set(CmdFky(1))
                        Else
                            Call Focus_Set(CmdFky(1))
                        End If

                    Case Else
                        Call Focus_Set(CmdFky(0))
                End Select

        End Select

        ' Every call leaves CSR_CTL at 0, so callers must set the direction before each call.
        CSR_CTL = 0

    End Sub

    ''' <summary>
    ''' Validates the focused field and, on a forward move, stores it into WrkDat. It returns 1 when
    ''' the field is rejected and 0 otherwise. When CSR_CTL is not 2, nothing is reported or stored
    ''' and the result stays 0. FcsNam and FcsInd are saved first and restored at the end.
    ''' </summary>
    Private Function DatSetFnc() As Integer

        Dim CsrInd As Integer
        Dim CsrNam As String
        Dim RESET_FLG As Integer
        Dim MSG As String

        MSG = ""
        CsrInd = FcsInd
        CsrNam = FcsNam
        RESET_FLG = 0

        LblMsg(1).Text = ""

        Select Case FcsNam

            Case "Dat"

                ' 初期入力エラーチェック
                RESET_FLG = TxtObj.ChkDatFnc(TxtDat(FcsInd), SetDat, FcsInd)

                Dim n_Value As Integer
                n_Value = 0
                ' n_Value stays 0 when the text is blank or not a number, so blank and zero are
                ' treated alike below.
                Integer.TryParse(TxtDat(FcsInd).Text, n_Value)

                Select Case FcsInd

                    Case 0      'INPUT:0

                        ' Updates the paper-size label for the chosen report type.
                        LblSetSub(FcsNam, FcsInd)   '用紙ｾｯﾄ

                    ' A blank or zero end date takes the start date's stored value, so a one-day
                    ' range needs only the start date.
                    Case 7, 9, 11, 13
                        If n_Value = 0 Then
                            TxtDat(FcsInd).Text = WrkDat(FcsInd - 1)
                        End If
                    Case 20
                      ' Fee class accepts 0, 1 or 9. For example, 5 sets the error flag while 9
                      ' passes.
                      If n_Value > 1 AndAlso n_Value <> 9 Then
                        RESET_FLG = 1
                      End If
                    Case 21
                      ' Corporate class accepts 1, 2 or 9, so 0 and 3 are both rejected.
                      If (n_Value < 1 OrElse n_Value > 2) AndAlso n_Value <> 9 Then
                        RESET_FLG = 1
                      End If
                End Select


                ' The remaining steps run only on fields that have passed the checks so far.
                If RESET_FLG = 0 Then

                    Select Case FcsInd

                        ' ｺﾝﾎﾞﾎﾞｯｸｽに値をｾｯﾄ
                        Case 0
                            ' Keeps the combo in step with the typed code: Val and then Format
                            ' turn " 3" into "3", which matches SKB000. FcsNam is "Dat" here, so
                            ' the combo's change handler does nothing.
                            CmbDat(0).SelectedValue = Format(Val(TxtDat(0).Text), "0")

                          Case 1
                            CmbDat(1).SelectedValue = Format(Val(TxtDat(1).Text), "0")

                          Case 20
                            CmbDat(2).SelectedValue = Format(Val(TxtDat(20).Text), "0")

                          Case 21
                            CmbDat(3).SelectedValue = Format(Val(TxtDat(21).Text), "0")

                    End Select

                    Select Case FcsInd
                      ' Nonzero dates must pass TxtObj.DATE_CHG; a nonzero return marks the date
                      ' as invalid.
                      Case 6 To 13
                        If n_Value <> 0 Then
                          Dim pdat0 As String = TxtDat(FcsInd).Text
                          Dim pdat1 As String = 0
                          If TxtObj.DATE_CHG(pdat0, pdat1, 0) <> 0 Then
                            RESET_FLG = -1
                            MSG = "日付に誤りがあります。データを確認して下さい。"
                          End If
                        End If

                   End Select
                    ' Upper-cases the text before the blank-end defaults and the range checks read
                    ' it.
                    TxtDat(FcsInd).Text = TxtDat(FcsInd).Text.ToUpper
                    '入力項目のセット値処理
                    SET_TxtDatValue()

                    ' 開始・終了の大小チェック
                    Select Case FcsInd
                        ' Receipt range check: each year is joined with its receipt number and the
                        ' start is compared with the end. It uses the stored years and the receipt
                        ' numbers as currently shown.
                        Case 5
                            If WrkDat(2) + TxtDat(3).Text > WrkDat(4) + TxtDat(5).Text Then
                                RESET_FLG = -1
                                MSG = "終了コードが開始コードより小さくなっています。データを確認して下さい。"
                            End If

                        Case 7, 9, 11, 13

                            ' A nonzero n_Value counts as True, so a blank end date skips the
                            ' order check.
                            If n_Value Then
                              ' Dates are eight-digit yyyymmdd text, so string order equals date
                              ' order. For example, "20240105" < "20240110". The start is read
                              ' stored, as its field shows it with slashes.
                              If Trim(WrkDat(FcsInd - 1)) > Trim(TxtDat(FcsInd).Text) Then
                                RESET_FLG = -1
                                MSG = "終了日付が開始日付より小さくなっています。データを確認して下さい。"
                              End If

                            End If
                        Case 15, 17, 19
                            ' Code ranges compare the stored start with the typed end. For
                            ' example, start 20 with end "15" is rejected.
                            If WrkDat(FcsInd - 1) > Val(TxtDat(FcsInd).Text) Then
                              RESET_FLG = -1
                              MSG = "終了コードが開始コードより小さくなっています。データを確認して下さい。"
                            End If
                        End Select

                End If

        End Select

        ' Only forward moves report errors or store. A passing field is written to WrkDat through
        ' TxtSetSub mode 2.
        If CSR_CTL = 2 Then

            ' Flag values: 0 means accepted, 1 a general input error, 2 a value over the limit,
            ' and -1 the specific message built above.
            Select Case RESET_FLG
                Case 0
                    DatSetFnc = 0
                    Call TxtSetSub(FcsNam, FcsInd, 2)
                Case 1
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力内容に誤りがあります。データを確認して下さい。"
                Case 2
                    DatSetFnc = 1
                    LblMsg(1).Text = "入力値が上限を越えています。データを確認して下さい。"
                Case -1
                    DatSetFnc = 1
                    LblMsg(1).Text = MSG
            End Select

        End If

        Select Case FcsNam
            Case "Dat"
                Call Sel_Set(TxtDat(FcsInd))
        End Select

        ' Restores the focus state saved on entry.
        FcsNam = CsrNam
        FcsInd = CsrInd

    End Function

    ''' <summary>
    ''' Refreshes labels that depend on a field, and only field 0 has an effect. Report type 3 is
    ''' shown as A4 portrait; every other type is shown as A4 landscape.
    ''' </summary>
    Private Sub LblSetSub(ByVal FNam, ByVal FInd)

        Select Case FNam
            Case "Key"

                Select Case FInd
                    Case 0
                    Case 1
                End Select

            Case "Dat"

                Select Case FInd

                    Case 0
                        Dim PrtTyp As Integer
                        ' Integer.Parse throws if field 0 holds no number.
                        PrtTyp = Integer.Parse(TxtDat(0).Text)

                        If PrtTyp = 3 Then
                            LblSyr.Text = "A4縦"
                        Else
                            LblSyr.Text = "A4横"
                        End If

                    Case 1

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' SW 0: shows WrkDat as typed (for editing); SW 1: shows it formatted, then LblSetSub; SW 2:
    ''' stores the typed text into WrkDat.
    ''' </summary>
    Private Sub TxtSetSub(ByVal FNam As String, ByVal FInd As Integer, ByVal SW As Integer)
        ' Both directions use the field's Set08 pattern.
        If SW = 2 Then
            WrkDat(FInd) = TxtObj.TxtBufSub(TxtDat(FInd).Text, SetDat(FInd).Set08)
        Else
            TxtDat(FInd).Text = TxtObj.TxtDspSub(WrkDat(FInd), SetDat(FInd).Set08, SW)
            If SW = 1 Then LblSetSub(FNam, FInd)
        End If
    End Sub

    '２０１５．１０．２２  コンボボックス制御追加
    Private Sub CmbDat_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmbDat00.Enter, CmbDat02.Enter, CmbDat03.Enter, CmbDat01.Enter

        ' Records the combo as the focused control; for example, CmbDat02 gives index 2. It then
        ' shows the guidance and updates the keys, and FNC_SET leaves the inquiry key off for
        ' combos.
        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))

        LblMsg(0).Text = ctlInpMsg(sender.name)

        Call FNC_SET()

    End Sub

    ''' <summary>
    ''' Disables the two key-row traps again when a combo loses focus.
    ''' </summary>
    Private Sub CmbDat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmbDat00.Leave, CmbDat02.Leave, CmbDat03.Leave, CmbDat01.Leave

        FcsNam = "Cmb"
        FcsInd = Val(Replace(sender.name, "CmbDat", ""))

        TxtNxt.Enabled = False
        TxtPre.Enabled = False

    End Sub

    ''' <summary>
    ''' Acts only when FcsNam is "Cmb", meaning the user is on a combo, so changes made from code
    ''' while a data field has focus are ignored. The chosen code is stored in WrkDat and shown in
    ''' the matching field without going through DatSetFnc, and then focus jumps ahead.
    ''' </summary>
    Private Sub CmbDat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmbDat00.SelectedIndexChanged, CmbDat02.SelectedIndexChanged, CmbDat03.SelectedIndexChanged, CmbDat01.SelectedIndexChanged

        Dim Nam As String, Ind As Integer
        Nam = Mid(sender.name, 4, 3)
        Ind = Val(Mid(sender.name, 7))

        If FcsNam = "Cmb" Then
            Select Case Ind
                '印刷指定
                Case 0
                    ' Combo 0 feeds field 0 and updates the paper label, then focus goes to field
                    ' 1. FcsInd is preset to the target, and CSR_CTL 0 makes SET_CSR focus that
                    ' index.
                    WrkDat(0) = CmbDat(Ind).SelectedValue
                    TxtDat(0).Text = WrkDat(0)
                    Call LblSetSub("Dat", 0)

                    FcsNam = "Dat"
                    FcsInd = 1
                    CSR_CTL = 0
                    Call SET_CSR()

                    '印刷順指定
                Case 1
                    ' Combo 1 feeds field 1, and focus goes to field 2.
                    WrkDat(1) = CmbDat(Ind).SelectedValue
                    TxtDat(1).Text = WrkDat(1)

                    FcsNam = "Dat"
                    FcsInd = 2
                    CSR_CTL = 0
                    Call SET_CSR()

                    '報酬区分指定
                Case 2
                    ' Combo 2 feeds field 20, and focus goes to field 21.
                    WrkDat(20) = CmbDat(Ind).SelectedValue
                    TxtDat(20).Text = WrkDat(20)

                    FcsNam = "Dat"
                    FcsInd = 21
                    CSR_CTL = 0
                    Call SET_CSR()

                Case 3
                    ' Combo 3 feeds field 21. With group "Kak" and no direction, SET_CSR sends
                    ' focus to key 0.
                    WrkDat(21) = CmbDat(Ind).SelectedValue
                    TxtDat(21).Text = WrkDat(21)

                    FcsNam = "Kak"
                    FcsInd = 0
                    CSR_CTL = 0
                    Call SET_CSR()

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Entering a key button sets the direction: key 0 sets forward and any other key sets none.
    ''' Only key 1 shows the key-row guidance and updates the key states.
    ''' </summary>
    Private Sub CmdFky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdFky0.Enter, CmdFky1.Enter, CmdFky2.Enter, CmdFky3.Enter, CmdFky4.Enter

        Dim PFunc As Integer

        PFunc = Val(Replace(sender.name, "CmdFky", ""))

        If PFunc <> 0 Then
            CSR_CTL = 0
        Else
            CSR_CTL = 2
        End If

        If PFunc = 1 Then
            LblMsg(0).Text = "デ－タを確認後､ファンクションキ－の選択を行って下さい｡"
            Call FNC_SET()
        End If

    End Sub

    ''' <summary>
    ''' Re-enables the two traps, so focus leaving the key row is caught again.
    ''' </summary>
    Private Sub CmdFky_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdFky0.Leave, CmdFky1.Leave, CmdFky2.Leave, CmdFky3.Leave, CmdFky4.Leave
        TxtPre.Enabled = True
        TxtNxt.Enabled = True
    End Sub

    ''' <summary>
    ''' Handles both the key buttons and their labels, taking the index from the name; for example,
    ''' LblFky2 gives 2. A key with a blank caption or a disabled state does nothing.
    ''' </summary>
    Private Sub CmdFky_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles LblFky4.Click, LblFky3.Click, LblFky2.Click, LblFky1.Click, LblFky0.Click, CmdFky0.Click, CmdFky1.Click, CmdFky2.Click, CmdFky3.Click, CmdFky4.Click

        Dim PFunc As Integer
        If TypeOf sender Is Button Then
            PFunc = Val(Replace(sender.name, "CmdFky", ""))
        Else
            PFunc = Val(Replace(sender.name, "LblFky", ""))
        End If

        ' Saved so that a cancelled dialog can restore focus to the field the user was on.
        OldNam = FcsNam
        OldInd = FcsInd

        If CmdFky(PFunc).Text = "" Then
        ElseIf CmdFky(PFunc).Enabled = False Then
        Else
            Select Case PFunc
                ' Print, preview and CSV share one path; PFunc picks the kind of output later. The
                ' colour chosen for the current report is saved first.
                Case 0, 1, 2

                    '各帳簿毎の色情報更新
                    Update_SharderColor(PrtKbn)

                    ' CHK_PUT revalidates and stores every field. If it fails, it has already put
                    ' focus on the bad field.
                    If CHK_PUT() = 0 Then

                        '印刷・ﾌﾟﾚﾋﾞｭｰ
                        PrtMode = PFunc
                        PrtStp = 0

                        ' PrtMode carries the key index (0 print, 1 preview, 2 CSV). The stored
                        ' conditions are then copied into shared print variables: field 0 is
                        ' report type, 20 fee class, 21 corporate class and 1 print order.
                        PrtKbn1 = WrkDat(0)     ' 処理区分
                        PrtKbn2 = WrkDat(20)    ' 報酬区分
                        PrtKbn3 = WrkDat(21)    ' 法人区分

                        ' フォーマット作成に引き渡す変数へ値を格納

                        PrtScd1 = WrkDat(2) & WrkDat(3)
                        ' Receipt bounds join year and number, with the start from fields 2 and 3
                        ' and the end from 4 and 5. For example, "1234" and "00001" give
                        ' "123400001". Date pairs 6/7, 8/9 and 10/11 become ranges 2 to 4, pair
                        ' 12/13 becomes range 7, and codes 14/15, 16/17 and 18/19 become ranges 5,
                        ' 6 and 8.
                        PrtEcd1 = WrkDat(4) & WrkDat(5)
                        PrtScd2 = WrkDat(6)
                        PrtEcd2 = WrkDat(7)
                        PrtScd3 = WrkDat(8)
                        PrtEcd3 = WrkDat(9)
                        PrtScd4 = WrkDat(10)
                        PrtEcd4 = WrkDat(11)

                        PrtScd5 = WrkDat(14)
                        PrtEcd5 = WrkDat(15)

                        PrtScd6 = WrkDat(16)
                        PrtEcd6 = WrkDat(17)

                        PrtKbn4 = WrkDat(1)     ' 印刷順

                        PrtScd7 = WrkDat(12)
                        PrtEcd7 = WrkDat(13)

                        PrtScd8 = WrkDat(18)
                        PrtEcd8 = WrkDat(19)

                        '----------------------------------------------------------------------------
                        ' 帳票制御名称変更
                        '----------------------------------------------------------------------------
                        Select Case PrtKbn1
                            Case 1
                                ExeArgument.PgName = "TOTPPRT1" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
                                G_RPT_TTL = "事件簿"
                            Case 2
                                ExeArgument.PgName = "TOTPPRT2" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
                                G_RPT_TTL = "報酬額集計表"
                            Case 3
                                ExeArgument.PgName = "TOTPPRT3" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
                                G_RPT_TTL = "年間集計表"
                            Case 4
                                ExeArgument.PgName = "TOTPPRT4" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
                                G_RPT_TTL = "紹介者別集計表"
                            Case 5
                                ExeArgument.PgName = "TOTPPRT5" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
                                G_RPT_TTL = "代金受領日一覧表"

                        End Select

                        '----------------------------------------------------------------------------
                        ' 印刷処理
                        '----------------------------------------------------------------------------
                        Select Case PFunc
                            ' Refresh paints the wait message immediately, before the output
                            ' dialog opens.
                            Case 0
                                OutKbn = 0
                                LblMsg(0).Text = "印刷処理中です。しばらくお待ち下さい。"
                                LblMsg(0).Refresh()
                            Case 1
                                OutKbn = 1
                                LblMsg(0).Text = "印刷プレビュー処理中です。しばらくお待ち下さい。"
                                LblMsg(0).Refresh()
                            ' The CSV file name defaults to the report title in the configured
                            ' folder. Cancelling the save dialog restores the focus state and
                            ' returns without output.
                            Case 2
                                G_FIL_NAM = G_RPT_TTL & ".csv"

                                Dim sfd As New System.Windows.Forms.SaveFileDialog()
                                sfd.FileName = G_FIL_NAM
                                sfd.InitialDirectory = appSettings.CsvPath
                                sfd.Filter _
                                    = "CSVﾌｧｲﾙ(*.csv)|*.csv|ﾃｷｽﾄﾌｧｲﾙ(*.txt)|*.txt|すべてのファイル(*.*)|*.*"
                                sfd.FilterIndex = 1
                                sfd.Title = "保存先のファイルを選択してください"
                                sfd.RestoreDirectory = True

                                If sfd.ShowDialog() = DialogResult.OK Then
                                    G_FIL_NAM = sfd.FileName
                                Else
                                    FcsNam = OldNam
                                    FcsInd = OldInd
                                    Exit Sub
                                End If

                                LblMsg(0).Text = "CSV出力中です。しばらくお待ち下さい。"
                                LblMsg(0).Refresh()
                        End Select

                        ' The output dialog opens modally once all shared variables are set, and
                        ' the key-row message is restored after it closes.
                        Dim SelfDlg As New BSCSELF

                        SelfDlg.ShowDialog(Me)

                        SelfDlg.Dispose()

                        LblMsg(0).Text = "デ－タを確認後､ＰＦキ－の選択を行って下さい｡"
                        LblMsg(0).Refresh()
                    End If


                ' Lookup for the field that last had focus. FNC_SET enables this key only for data
                ' fields 2 to 13 and 16 to 19.
                Case 3

                    ' 照会

                    Dim INQ0_DLG As BSCINQ0.BSCINQ0F    '件数照会
                    Dim INQ1_DLG As BSCINQ1.BSCINQ1F    '１コード照会
                    Dim CALNDR_DLG As CalenderF                 'カレンダー

                    Select Case FcsInd

                        '開始・終了受付番号
                        Case 2, 3, 4, 5

                            ' 事件簿照会
                            INQ0_DLG = New BSCINQ0.BSCINQ0F(PELROTEC.BSCSHR.JB01, 0, 0, "", "")

                            INQ0_DLG.ShowDialog()

                            If INQ0_DLG.SelCD <> "" Then

                                ' A chosen receipt code is split with Mid: characters 1 to 4
                                ' become the year, characters 6 to 10 become the number, and
                                ' character 5 is skipped.
                                Select Case FcsInd
                                    Case 2, 3
                                        WrkDat(2) = Mid(INQ0_DLG.SelCD, 1, 4)
                                        WrkDat(3) = Mid(INQ0_DLG.SelCD, 6, 5)
                                        TxtSetSub("Dat", 2, 1)
                                        TxtSetSub("Dat", 3, 1)

                                        ' While the end year is still the 9999 default, picking a
                                        ' start also fills the end, giving a one-record range.
                                        If WrkDat(4) = 9999 Then
                                            WrkDat(4) = Mid(INQ0_DLG.SelCD, 1, 4)
                                            WrkDat(5) = Mid(INQ0_DLG.SelCD, 6, 5)
                                            TxtSetSub("Dat", 4, 1)
                                            TxtSetSub("Dat", 5, 1)
                                        End If

                                    Case 4, 5
                                        WrkDat(4) = Mid(INQ0_DLG.SelCD, 1, 4)
                                        WrkDat(5) = Mid(INQ0_DLG.SelCD, 6, 5)
                                        TxtSetSub("Dat", 4, 1)
                                        TxtSetSub("Dat", 5, 1)

                                End Select

                                ' A pick validates the current field and moves on. A cancel
                                ' restores the saved focus and stays on the field.
                                Call CSR_NEXT()

                            Else
                                FcsNam = OldNam
                                FcsInd = OldInd
                                CSR_CTL = 0
                                SET_CSR()
                            End If
                            INQ0_DLG.Dispose()

                        ' Dates open the calendar at the stored value. A pick is stored and shown
                        ' formatted, and focus moves forward; a cancel changes nothing.
                        Case 6 To 13
                            ' カレンダー呼び出し
                            PrtYmd = WrkDat(FcsInd)
                            CALNDR_DLG = New CalenderF()
                            CALNDR_DLG.InitDate = PrtYmd
                            CALNDR_DLG.ShowDialog()
                            If CALNDR_DLG.RtnDate <> "" Then
                                WrkDat(FcsInd) = CALNDR_DLG.RtnDate
                                FcsNam = "Dat"
                                CSR_CTL = 2
                                TxtSetSub(FcsNam, FcsInd, 1)
                                SET_CSR()
                            End If
                            CALNDR_DLG.Dispose()


                        ' 開始・終了集計コード
                        Case 14, 15
                            ' 任意項目１　照会
                            INQ1_DLG = New BSCINQ1.BSCINQ1F(MITD, 0, 0, "", "")

                            ' Summary codes come from the MITD lookup. The pick is written to both
                            ' WrkDat and the box, then CSR_NEXT checks it like typed input.
                            INQ1_DLG.ShowDialog()

                            '任意項目１が選択されている場合
                            If INQ1_DLG.SelCD <> "" Then
                                WrkDat(FcsInd) = INQ1_DLG.SelCD
                                TxtDat(FcsInd).Text = WrkDat(FcsInd)
                                Call CSR_NEXT()
                            Else
                                FcsNam = OldNam
                                FcsInd = OldInd
                                CSR_CTL = 0
                                SET_CSR()
                            End If
                            INQ1_DLG.Dispose()

                        ' 紹介者 開始・終了任意項目１　任意項目1のコード照会
                        Case 16, 17
                            ' Referrer codes use the same MITD lookup and the same flow.
                            INQ1_DLG = New BSCINQ1.BSCINQ1F(MITD, 0, 0, "", "")

                            INQ1_DLG.ShowDialog()

                            '任意項目１が選択されている場合
                            If INQ1_DLG.SelCD <> "" Then
                                WrkDat(FcsInd) = INQ1_DLG.SelCD
                                TxtDat(FcsInd).Text = WrkDat(FcsInd)
                                Call CSR_NEXT()
                            Else
                                FcsNam = OldNam
                                FcsInd = OldInd
                                CSR_CTL = 0
                                SET_CSR()
                            End If
                            INQ1_DLG.Dispose()

                        ' 差出人
                        Case 18, 19

                            ' 担当者マスタより取得
                            INQ1_DLG = New BSCINQ1.BSCINQ1F(MTNT, 0, 0, "", "")

                            INQ1_DLG.ShowDialog()

                            If INQ1_DLG.SelCD <> "" Then

                                WrkDat(FcsInd) = INQ1_DLG.SelCD
                                TxtDat(FcsInd).Text = WrkDat(FcsInd)
                                Call CSR_NEXT()

                            Else
                                FcsNam = OldNam
                                FcsInd = OldInd
                                CSR_CTL = 0
                                SET_CSR()
                            End If
                            INQ1_DLG.Dispose()

                    End Select
                ' Outside debug mode, the close step is told to return to the main launcher.
                Case 4
                    RUNEXENM = ""           ' 起動元EXE名
                    If Not appSettings.DebugMode Then RUNEXENM = "WELDETIA.EXE"
                    End_Sub()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Enables keys from a five-character mask, one character per key 0 to 4; a key needs a 1 and a
    ''' non-blank caption. Data fields 2 to 13 and 16 to 19 get "11111", which turns on inquiry key
    ''' 3. Other known groups get "11101", and an unknown group turns every key off.
    ''' </summary>
    Private Sub FNC_SET()
        Dim FNC As String, i As Integer

        Select Case FcsNam

            Case "Dat"
                Select Case FcsInd
                    Case 2 To 13, 16 To 19
                        FNC = "11111"
                    Case Else
                        FNC = "11101"
                End Select
            Case "Cmb"
                FNC = "11101"
            Case "Btn"
                FNC = "11101"
            Case "Kak", "Cmd"
                FNC = "11101"
            Case Else
                FNC = "00000"

        End Select

        For i = 0 To MAXFKY
            ' Trim strips only spaces, so the leading line break in each caption counts as
            ' content.
            If Mid(FNC, i + 1, 1) = "1" And Trim(CmdFky(i).Text) <> "" Then
                CmdFky(i).Enabled = True
                LblFky(i).Enabled = True
            Else
                CmdFky(i).Enabled = False
                LblFky(i).Enabled = False
            End If
        Next

    End Sub

    '移動設定
    Private Sub TxtPre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPre.Enter

        ' Trap before the key row: when focus lands here, the "Cmd" back case sends it to field
        ' 21, and the trap then disables itself.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 1
        Call SET_CSR()
        TxtPre.TabStop = False
        TxtPre.Enabled = False

    End Sub

    Private Sub TxtNxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNxt.Enter

        ' Trap after the keys: sends focus forward to key 1, then disables itself.
        FcsNam = "Cmd"
        FcsInd = 0
        CSR_CTL = 2
        Call SET_CSR()
        TxtNxt.TabStop = False
        TxtNxt.Enabled = False

    End Sub

    Private Sub TxtKak_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKak.Enter

        ' Confirm box, reached after field 21: passes focus on to key 1, then disables itself.
        FcsNam = "Kak"
        FcsInd = 0
        CSR_CTL = 2
        Call SET_CSR()
        TxtKak.TabStop = False
        TxtKak.Enabled = False

    End Sub

    ''' <summary>
    ''' Revalidates every field in order as a forward move. For each field it shows the raw value,
    ''' runs DatSetFnc (which stores it), then redraws it formatted. The first rejected field gets
    ''' focus and 1 is returned; 0 means all 22 fields passed.
    ''' </summary>
    Private Function CHK_PUT() As Integer

        Dim inti As Integer

        CSR_CTL = 2

        For inti = 0 To MAXDAT
            FcsNam = "Dat"
            FcsInd = inti
            Call TxtSetSub(FcsNam, FcsInd, 0)
            If DatSetFnc() <> 0 Then
                ' CSR_CTL 0 makes SET_CSR focus the rejected field itself.
                CSR_CTL = 0
                Call SET_CSR()
                CHK_PUT = 1
                Exit Function
            Else
                Call TxtSetSub(FcsNam, FcsInd, 1)
            End If
        Next
        CHK_PUT = 0

    End Function

    ''' <summary>
    ''' Fills in end values left blank or zero before DatSetFnc's range checks. With every Set01 at
    ''' 1, the first branch runs. End fields 15, 17 and 19 copy a nonzero start; otherwise field 15
    ''' becomes "89", and fields 17 and 19 become nines across MaxLength, for example "99999" for a
    ''' box five characters wide.
    ''' </summary>
    Private Sub SET_TxtDatValue()

        Dim flgKsn As Boolean = True
        Dim Scd As Integer
        If SetDat(FcsInd).Set01 = 1 Then
            ' 0データの場合は空白を無視する
            If Integer.TryParse(TxtDat(FcsInd).Text, Scd) Then
                ' flgKsn stays True when the text is not an integer, such as a blank, and
                ' otherwise is True only for 0.
                flgKsn = Scd.Equals(0)
            End If
            Select Case FcsInd
                Case 15
                    If flgKsn Then
                        If Val(TxtDat(FcsInd - 1).Text) <> 0 Then
                            TxtDat(FcsInd).Text = TxtDat(FcsInd - 1).Text
                        Else
                            TxtDat(FcsInd).Text = "89"
                        End If
                    End If
                Case 17, 19
                    If flgKsn Then
                        If Val(TxtDat(FcsInd - 1).Text) <> 0 Then
                          TxtDat(FcsInd).Text = TxtDat(FcsInd - 1).Text
                        Else
                          TxtDat(FcsInd).Text = New String("9"c, TxtDat(FcsInd).MaxLength)
                        End If
                    End If
            End Select
            Exit Sub
        Else
            ' When Set01 is not 1, a blank end field among 4, 5, 7, 9, 11, 15, 17 and 19 copies
            ' the text of the field before it.
            flgKsn = TxtDat(FcsInd).Text.Trim.Equals("")
            Select Case FcsInd
                Case 4
                Case 5
                Case 6, 8, 10, 12, 14, 16, 18
                    Exit Sub
                Case 7
                Case 9
                Case 11
                Case 15
                Case 17
                Case 19
                Case Else
                    Exit Sub
            End Select
            If flgKsn Then
                If Trim(TxtDat(FcsInd - 1).Text) <> "" Then
                    TxtDat(FcsInd).Text = TxtDat(FcsInd - 1).Text
                Else
                    TxtDat(FcsInd).Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Printer setup for the report picked in field 0. It switches the report ID, shows the printer
    ''' dialog, and saves the settings only when the dialog returns True.
    ''' </summary>
    Private Sub SETPRT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SETPRT.Click

        ' 帳票制御名称変更
        Select Case WrkDat(0)
            Case "1"
                ExeArgument.PgName = "TOTPPRT1" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
            Case "2"
                ExeArgument.PgName = "TOTPPRT2" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
            Case "3"
                ExeArgument.PgName = "TOTPPRT3" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
            Case "4"
                ExeArgument.PgName = "TOTPPRT4" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
            Case "5"
                ExeArgument.PgName = "TOTPPRT5" ' 帳票制御用ﾌﾟﾛｸﾞﾗﾑID([ﾌｫｰﾑ名])
        End Select

        PELROTEC.BSCPRT.LoadPrinterDef("")
        If PELROTEC.BSCPRT.ShowDlg(0) Then
            PELROTEC.BSCPRT.SavePrinterDef("")
        End If

    End Sub

    ''' <summary>
    ''' Picks shading colour 0 to 7 from the button name (BtnDat05 gives 5) and previews it.
    ''' CmdFky_Click saves the colour through Update_SharderColor.
    ''' </summary>
    Private Sub BtnDat_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles BtnDat00.Click, BtnDat01.Click, BtnDat02.Click, _
                BtnDat03.Click, BtnDat04.Click, BtnDat05.Click, _
                BtnDat06.Click, BtnDat07.Click
        FcsNam = "Btn"
        FcsInd = Val(Replace(sender.name, "BtnDat", ""))
        PrtKbn = FcsInd

        LblDsp(0).BackColor = Get_ShadedColor(PrtKbn)
    End Sub

    ''' <summary>
    ''' Calendar button n edits date field n + 6; for example, BtnDtA03 opens field 9. On a pick,
    ''' the date is stored and shown and focus moves forward. On a cancel, only FcsInd has changed.
    ''' </summary>
    Private Sub BtnDtA_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles BtnDtA00.Click, BtnDtA01.Click, BtnDtA02.Click, BtnDtA03.Click, BtnDtA04.Click, BtnDtA05.Click, BtnDtA06.Click, BtnDtA07.Click
        Dim CALNDR_DLG As CalenderF    'カレンダー

        FcsInd = Integer.Parse(Replace(sender.name, "BtnDtA", "")) + 6

        ' カレンダー呼び出し
        PrtYmd = WrkDat(FcsInd)
        CALNDR_DLG = New CalenderF()
        CALNDR_DLG.InitDate = PrtYmd
        CALNDR_DLG.ShowDialog()
        If CALNDR_DLG.RtnDate <> "" Then
            WrkDat(FcsInd) = CALNDR_DLG.RtnDate
            FcsNam = "Dat"
            CSR_CTL = 2
            TxtSetSub(FcsNam, FcsInd, 1)
            SET_CSR()
        End If
        CALNDR_DLG.Dispose()

    End Sub

    ''' <summary>
    ''' Debug-only prompt asking which report to run. An empty result tells Form_Load to close.
    ''' </summary>
    Public Function GET_PGNAM() As String
        GET_PGNAM = ""
        Dim msgkmk As String = "デバッグ処理選択"
        Dim DBGNO As String

        DBGNO = InputBox("デバッグを行う処理の番号を入力して下さい。" + vbCr + vbLf + "  1 : 事件簿" + vbCr + vbLf +
                         "  2 : 報酬額集計表" + vbCr + vbLf + "  3 : 年間集計表" + vbCr + vbLf + "  4 : 紹介者別集計表" + vbCr + vbLf +
                         "  5 : 代金受領日一覧表" + vbCr + vbLf, msgkmk, , -1, -1)

        ' A blank answer becomes 99, which falls through to the message branch.
        If DBGNO = "" Then DBGNO = 99
        Select Case CInt(DBGNO)
            Case 1
                GET_PGNAM = "TOTPPRT1"
            Case 2
                GET_PGNAM = "TOTPPRT2"
            Case 3
                GET_PGNAM = "TOTPPRT3"
            Case 4
                GET_PGNAM = "TOTPPRT4"
            Case 5
                GET_PGNAM = "TOTPPRT5"
            Case Else
                DlgTTL = "入力確認"
                DlgMSG = "一覧にない番号を選択されました。処理を終了します。"
                DlgDEF = 16
                MsgBox(DlgMSG, DlgDEF, DlgTTL)
                GET_PGNAM = ""
        End Select

    End Function

End Class
