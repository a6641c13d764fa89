' Starts the case billing entry form and wires up its controls. Form_Load reads the launch
' arguments and checks them, splits SendCode1 into the case keys JikenKey0 to JikenKey3, and
' passes those keys to the tab page, the fee control and the data load. SetEvent attaches focus,
' click and scroll handlers to controls found by walking the control tree. Those handlers read
' each control's name to get a group and an index, and pass them to TxtSetSub and SET_CSR. Small
' lookup helpers rebuild control names from a prefix and an index, so the designer names must keep
' that pattern.
Imports PELROTEC.BSCSHR.NHCSSUB
Imports PELROTEC.BSCSHR.JBSHR
Imports PELROTEC.BSCSHR
Imports PELROTEC.BSCKESI
Imports PELROTEC.BSCKINZ
Imports System.Data.SQLite
Imports PELROTEC.BSCNHCS0
Imports PELROTEC.ZalbefenToti
Imports PELROTEC.ZALBEFENStart

Partial Public Class CaseBillingForm
    Inherits System.Windows.Forms.Form

#Region "変数定義"
    ''' <summary>
    ''' Work arrays sized by upper bound: 100 slots each for the main, A and B groups, 6 for C and 3
    ''' for D. FormClosing sets them to Nothing, so nothing may use them after closing.
    ''' </summary>
    Dim MainWorkValues(99) As Object                                      '算定区分
    Dim DtAWorkValues(99) As Object                                      '算定区分
    Dim DtBWorkValues(99) As Object                                      '算定区分
    Dim DtCWorkValues(5) As Object                                      '算定区分
    Dim DtDWorkValues(2) As Object                                      '算定区分
    '***2013.02.13 車いす対応 Start
    Dim GridBarSw As Boolean = False
    '***2013.02.13 車いす対応 End
#End Region

    ''' <summary>
    ''' InitializeComponent has to run before Form_Load, because every lookup helper searches for
    ''' the controls it creates by name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "フォームロード"

    ''' <summary>
    ''' Steps run in a fixed order: parse arguments, attach handlers, start up, validate the launch
    ''' name, set the keys, then build the tab page, fee control and data that read those keys.
    ''' </summary>
    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '----------------------------------------------------------------------
        ' フォームロード
        '----------------------------------------------------------------------
        'フォーム初期設定
        ArgsGenerate(Environment.CommandLine)
        ' Handlers go only to controls that exist at this moment, because GetAllControls takes its
        ' snapshot when called.
        SetEvent(Me)
        ' A non-zero result from PG_StartUp closes the form and then ends the whole process with
        ' End.
        If PG_StartUp(0) <> 0 Then
            End_Sub()
            End
        End If

        ' An empty launch name is allowed only in debug mode, where RUNEXENM becomes
        ' "TOTJB01.EXE". A name starting with "TOTJB" sets "TOTJB01". Any other name is refused
        ' outside debug mode; in debug mode it sets only PgName and leaves RUNEXENM as it was.
        Dim RUN_EXE_NAME As String = ExeArgument.ExeName.Trim
        If ExeArgument.ExeName.Trim.Equals("") = True Then
            If appSettings.DebugMode = False Then
                MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.Critical)
                End_Sub()
                End
            Else
                RUNEXENM = "TOTJB01.EXE"
            End If
        ElseIf RUN_EXE_NAME.StartsWith("TOTJB") Then
            RUNEXENM = "TOTJB01"
        ElseIf appSettings.DebugMode = False Then
            MsgBox("このプログラムは正しく起動されていません。", MsgBoxStyle.OkOnly)
            End_Sub()
            End
        Else
            ExeArgument.PgName = "TOTJB10"
        End If


        ' The fixed keys are used only in debug mode when SendCode1 is empty. Otherwise SendCode1
        ' is cut by position into pieces of 4, 5, 1 and 2 characters.
        If appSettings.DebugMode() = True And ExeArgument.SendCode1 = "" Then
            JikenKey0 = "2023"
            JikenKey1 = "00122"
            JikenKey2 = "0"
            JikenKey3 = "02"
            NENJI_KEY = 0
        Else
            JikenKey0 = Mid(ExeArgument.SendCode1, 1, 4)
            JikenKey1 = Mid(ExeArgument.SendCode1, 5, 5)
            JikenKey2 = Mid(ExeArgument.SendCode1, 10, 1)
            ' Position 11 follows the 4+5+1 characters before it. For example, "202300122002"
            ' gives year "2023", number "00122", code "0" and code "02".
            JikenKey3 = Mid(ExeArgument.SendCode1, 11, 2)
            ' A non-empty SendCode2 must be numeric, or Integer.Parse throws. When it is empty,
            ' NENJI_KEY is 0, which hides the year labels below.
            If ExeArgument.SendCode2 <> "" Then
                NENJI_KEY = Integer.Parse(ExeArgument.SendCode2)
            Else
                NENJI_KEY = 0
            End If
        End If

        '年次設定があればそれを表示する
        If NENJI_KEY = 0 Then
            NendoBak.Visible = False
            NendoLbl.Visible = False
        Else
            NendoBak.Visible = True
            NendoLbl.Visible = True
        End If


        ' 診療年月日を配置
        PELROTEC.ZalbefenToti.JikenTabPage_Create(TabControl2, JikenKey0, JikenKey1, JikenKey2, JikenKey3, 9)

        '項目設定サブ
        IntSetSub()
        '料金表示設定 
        RyoukinControl1.PageNo = 10
        ' ReadCode joins the last two keys as text, so "0" and "02" give "002", before Dat_Get(0)
        ' loads with it.
        RyoukinControl1.KeyNendo = JikenKey0
        RyoukinControl1.KeyNumber = JikenKey1
        RyoukinControl1.ReadCode = JikenKey2 + JikenKey3
        RyoukinControl1.Dat_Get(0)
        'クリア処理
        CLR_SUB(0)
        '初期データ取得
        DAT_GET(JikenKey2, JikenKey3)
        Ryohi_Tanka_Get()

        'データグリッドビュー以外へフォーカスを持たせる
        Me.ActiveControl = TxtDtB(0)

    End Sub

    ''' <summary>
    ''' FormClosingFunc gets the launch name chosen in Form_Load, and then the set objects and work
    ''' arrays are released.
    ''' </summary>
    Private Sub Form_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        FormClosingFunc(Me, RUNEXENM)

        SetDat = Nothing
        MainWorkValues = Nothing
        SetDtA = Nothing
        DtAWorkValues = Nothing
        SetDtB = Nothing
        DtBWorkValues = Nothing
        SetDtC = Nothing
        DtCWorkValues = Nothing
        SetDtD = Nothing
        DtDWorkValues = Nothing


    End Sub

#End Region

#Region "イベントセット"

    ''' <summary>
    ''' First limits the form height to the primary screen's working area, then walks every nested
    ''' control under CtrlColl.
    ''' </summary>
    Private Sub SetEvent(ByVal CtrlColl As Control)
        'コントロール変数
        Dim FormRect As System.Drawing.Rectangle             '作業エリアの大きさを格納する変数
        Dim s_height As Integer                              '画面の作業エリア高さ
        FormRect = Screen.PrimaryScreen.WorkingArea          ' 作業エリアの大きさを取得
        s_height = FormRect.Height                           ' 作業エリアの高さを取得
        If s_height < Me.Height Then
            Me.Height = s_height
        End If
        '全てのコントロールに対する作業
        For Each c As Control In GetAllControls(CtrlColl)
            ' The length test guards the name slicing in the focus handlers. For "TxtDtB07",
            ' Substring(3, 3) gives "DtB" and Substring(6) gives "07", which parses to 7.
            If TypeOf c Is TextBox And Len(c.Name) > 6 Then
                ' TextBoxにイベント定義
                With DirectCast(c, TextBox)
                    AddHandler .Enter, AddressOf CtrlEnterEvent                 'ターゲット取得
                    AddHandler .MouseDown, AddressOf CtrlTextMouseDownEvent     'クリック
                    AddHandler .Leave, AddressOf CtrlTextLeaveEvent     'フォーカスアウト
                End With
            ElseIf TypeOf c Is VScrollBar Then
                If TypeOf c.Parent Is DataGridView Then
                    AddHandler c.VisibleChanged, AddressOf VBar_VisibleChanged
                End If
            End If
        Next
        ' Labels "Bak", "BkA" and "BkB" 00 to 09, and "BkC" 00 to 05, must sit directly in Panel2.
        ' A missing one comes back as Nothing and AddHandler then fails.
        For ii As Integer = 0 To 9
            AddHandler LblTbCast("Bak", ii).Click, AddressOf LblBak_Click
            AddHandler LblTbCast("BkA", ii).Click, AddressOf LblBak_Click
            AddHandler LblTbCast("BkB", ii).Click, AddressOf LblBak_Click
        Next
        For ii As Integer = 0 To 5
            AddHandler LblTbCast("BkC", ii).Click, AddressOf LblBak_Click
        Next


    End Sub

    ''' <summary>
    ''' Depth-first walk: each child is added, followed by all of its descendants, so nested panels
    ''' are included. Any exception is passed on to the caller.
    ''' </summary>
    Private Function GetAllControls(ByVal top As Control) As Control()
        Try
            Dim controls As New ArrayList()

            For Each control__1 As Control In top.Controls
                controls.Add(control__1)
                controls.AddRange(GetAllControls(control__1))
            Next

            Return DirectCast(controls.ToArray(GetType(Control)), Control())

        Catch e1 As Exception
            Throw e1
        End Try
    End Function

#End Region

#Region "フォーカスイベント"
    ''' <summary>
    ''' Highlights the box in yellow and shows its input message. TxtSetSub gets mode 0 here and
    ''' mode 1 on leave. Tag is set to True so that the first click after entering keeps the whole
    ''' text selected.
    ''' </summary>
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As EventArgs)
        '----------------------------------------------------------------------
        ' テキストボックスフォーカス
        '----------------------------------------------------------------------
        If TypeOf sender Is TextBox Then
            _focusName = sender.name.ToString.Substring(3, 3)
            _focusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.FromArgb(255, 255, 144)
            LblMsg(0).Text = ctlInpMsg(sender.name)
            'ガイダンス表示
            TxtSetSub(_focusName, _focusIndex, 0)
            DirectCast(sender, TextBox).SelectAll()
            DirectCast(sender, TextBox).Tag = True
            FNC_SET()
        End If

    End Sub

    ''' <summary>
    ''' Only the first MouseDown after Enter selects all again, because the click would otherwise
    ''' move the caret. Clearing Tag lets later clicks place the caret normally.
    ''' </summary>
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '----------------------------------------------------------------------
        ' テキストボックスクリック
        '----------------------------------------------------------------------
        If TypeOf sender Is TextBox Then
            With DirectCast(sender, TextBox)
                If CBool(.Tag) = True Then
                    DirectCast(sender, TextBox).SelectAll()
                    .Tag = False
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Undoes the Enter highlight and calls TxtSetSub in leave mode 1 for the same group and index.
    ''' </summary>
    Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As EventArgs)
        '----------------------------------------------------------------------
        ' テキストボックスフォーカスアウト
        '----------------------------------------------------------------------
        If TypeOf sender Is TextBox Then
            _focusName = sender.name.ToString.Substring(3, 3)
            _focusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.White
            'ガイダンス表示
            TxtSetSub(_focusName, _focusIndex, 1)
        End If

    End Sub


    ''' <summary>
    ''' Takes effect only while GridBarSw is True. The parent grid is GridWidth wide, plus 17 pixels
    ''' while its vertical bar is visible.
    ''' </summary>
    Private Sub VBar_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        '----------------------------------------------------------------------
        ' 垂直スクロールバー表示切替
        '----------------------------------------------------------------------
        If GridBarSw = True Then
            If CType(sender, VScrollBar).Visible Then
                CType(sender, VScrollBar).Parent.Width = GridWidth + 17
            Else
                CType(sender, VScrollBar).Parent.Width = GridWidth
            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps a label to its text box. "LblBkB03" gives index 3 and "BkB", which becomes "DtB" and
    ''' then TxtDtB03. "LblBak05" becomes TxtDat05. Focus moves through SET_CSR only when that box
    ''' is enabled.
    ''' </summary>
    Private Sub LblBak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Index As Integer
        Dim Num As String = Microsoft.VisualBasic.Right(sender.name, 2)
        Index = Val(Num)
        Dim name As String = sender.name.ToString.Replace(Num, "").Replace("Lbl", "")
        If name = "Bak" Then
            name = "Dat"
        Else
            name = name.Replace("Bk", "Dt")
        End If
        If TxtTbCast(name, Index).Enabled = True Then
            _focusName = name
            _focusIndex = Index
            _cursorControl = 0
            'カーソル表示制御
            SET_CSR()
        End If

    End Sub

#End Region

#Region "ファンクションボタンイベント"
    ''' <summary>
    ''' Each helper pads the index to two digits with Format, so 7 becomes "07". It searches only
    ''' the direct children of one panel and returns Nothing when no control has that name.
    ''' </summary>
    Private Function TxtDat(ByVal index As Integer) As TextBox
        TxtDat = CType(Panel2.Controls("TxtDat" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtDtA(ByVal index As Integer) As TextBox
        TxtDtA = CType(Panel2.Controls("TxtDtA" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtDtB(ByVal index As Integer) As TextBox
        TxtDtB = CType(Panel2.Controls("TxtDtB" & Format(index, "00")), TextBox)
    End Function

    Private Function TxtDtC(ByVal index As Integer) As TextBox
        TxtDtC = CType(Panel2.Controls("TxtDtC" & Format(index, "00")), TextBox)
    End Function
    Private Function TxtDtD(ByVal index As Integer) As TextBox
        TxtDtD = CType(Panel2.Controls("TxtDtD" & Format(index, "00")), TextBox)
    End Function
    Private Function LblDsp(ByVal index As Integer) As Label
        LblDsp = CType(PnlTop.Controls("LblDsp" & Format(index, "00")), Label)
    End Function
    Private Function LblDpA(ByVal index As Integer) As Label
        LblDpA = CType(Panel2.Controls("LblDpA" & Format(index, "00")), Label)
    End Function
    Private Function LblDtA(ByVal index As Integer) As Label
        LblDtA = CType(Panel2.Controls("LblDtA" & Format(index, "00")), Label)
    End Function

    Private Function LblDtC(ByVal index As Integer) As Label
        LblDtC = CType(Panel2.Controls("LblDtC" & Format(index, "00")), Label)
    End Function
    ''' <summary>
    ''' Panel1 names use the index unpadded, so index 3 gives "CmdFky3" and index 12 gives
    ''' "CmdFky12".
    ''' </summary>
    Private Function CmdFky(ByVal index As Integer) As Button
        CmdFky = CType(Panel1.Controls("CmdFky" & index.ToString), Button)
    End Function
    Private Function LblFky(ByVal index As Integer) As Label
        LblFky = CType(Panel1.Controls("LblFky" & index.ToString), Label)
    End Function
    Private Function LblMsg(ByVal index As Integer) As Label
        LblMsg = CType(Panel1.Controls("LblMsg" & index.ToString), Label)
    End Function

    ''' <summary>
    ''' Generic form of the helpers above: ("DtA", 4) looks up "TxtDtA04" in Panel2.
    ''' </summary>
    Private Function TxtTbCast(ByVal name As String, ByVal index As Integer) As TextBox
        'テキストボックス　キャスト関数
        TxtTbCast = CType(Panel2.Controls(String.Format("Txt{0}{1}", name, Format(index, "00"))), TextBox)
    End Function
    Private Function LblTbCast(ByVal name As String, ByVal index As Integer) As Label
        'ラベル　キャスト関数
        LblTbCast = CType(Panel2.Controls(String.Format("Lbl{0}{1}", name, Format(index, "00"))), Label)
    End Function

#End Region

    ''' <summary>
    ''' Only closes the form; in Form_Load each call is followed by End, which stops the process.
    ''' </summary>
    Private Sub End_Sub()
        Me.Close()
    End Sub


End Class
