' Shows fee amounts held by a clsJiken instance on two tab pages and makes the row of labels on
' each page work as page-navigation buttons. The host sets KeyNendo, KeyNumber, ReadCode and
' PageNo, then calls Dat_Get. Dat_Get optionally reads Jiken, picks the row _TabNo whose code
' matches ReadCode, and calls SeikyuDspSub. SeikyuDspSub first lets LblEnbSub grey out the pages
' that do not apply, then fills TabPage1 from the overall totals and TabPage2 from that row.
' Writing ToukiKingaku stores new amounts for the same row and redraws, and clicking a navigation
' label sets NextExe and raises GmnMove.
Imports bcm.GB
Imports bcmMDL.ZMSQL.R00

Partial Public Class RyoukinControl
    ''' <summary>
    ''' Back colour marking the label pair of the page currently shown; the hover and leave handlers
    ''' compare against _PageNo so this colour survives mouse movement.
    ''' </summary>
    Private PageColor As Color = Color.FromArgb(255, 255, 128)
    Private LblBackColor As Color = Color.FromArgb(192, 255, 192)
    Private LblForeColor As Color = Color.Blue
    ''' <summary>
    ''' Grey scheme for labels that LblEnbSub disables; the mouse handlers skip disabled labels, so
    ''' these colours stay until LblEnbSub runs again.
    ''' </summary>
    Private FalseBackColor As Color = Color.FromArgb(224, 224, 224)
    Private FalseForeColor As Color = Color.Gray

    ''' <summary>
    ''' Holds all amounts and names shown here; every display and every ToukiKingaku access goes
    ''' through this one instance, indexed by _TabNo.
    ''' </summary>
    Public Jiken As New clsJiken
    ''' <summary>
    ''' The finders build a designer name from a prefix and a two-digit index, e.g. 3 gives
    ''' "LblBtA03", and look it up on one tab page's Controls by that name. An index with no such
    ''' label yields Nothing, and the next property access then throws. Prefixes A and C live on
    ''' TabPage1, B and D on TabPage2.
    ''' </summary>
    Private Function LblBtA(index As Integer) As Label
        Return TabPage1.Controls("LblBtA" & Format(index, "00"))
    End Function
    Private Function LblBtB(index As Integer) As Label
        Return TabPage2.Controls("LblBtB" & Format(index, "00"))
    End Function
    Private Function LblBtC(index As Integer) As Label
        Return TabPage1.Controls("LblBtC" & Format(index, "00"))
    End Function
    Private Function LblBtD(index As Integer) As Label
        Return TabPage2.Controls("LblBtD" & Format(index, "00"))
    End Function
    Private Function LblKnA(index As Integer) As Label
        Return TabPage1.Controls("LblKnA" & Format(index, "00"))
    End Function
    Private Function LblKnB(index As Integer) As Label
        Return TabPage2.Controls("LblKnB" & Format(index, "00"))
    End Function
    Private Function LblSmA(index As Integer) As Label
        Return TabPage1.Controls("LblSmA" & Format(index, "00"))
    End Function
    Private Function LblSmB(index As Integer) As Label
        Return TabPage2.Controls("LblSmB" & Format(index, "00"))
    End Function

    ''' <summary>
    ''' The key and ReadCode values are only stored here; Dat_Get copies the keys into Jiken and
    ''' matches ReadCode, so they must be set before it is called.
    ''' </summary>
    Private _KeyNendo As String
    Public WriteOnly Property KeyNendo As String
        Set(value As String)
            _KeyNendo = value
        End Set
    End Property
    Private _KeyNumber As String
    Public WriteOnly Property KeyNumber As String
        Set(value As String)
            _KeyNumber = value
        End Set
    End Property
    Private _ReadCode As String
    Public WriteOnly Property ReadCode As String
        Set(value As String)
            _ReadCode = value
        End Set
    End Property
    ''' <summary>
    ''' Row index into Jiken's per-row data used for TabPage2, the header properties and
    ''' ToukiKingaku; Dat_Get sets it and falls back to 9 when no row matches.
    ''' </summary>
    Private _TabNo As Integer = 0
    Private _KeyTouki As String
    Public WriteOnly Property KeyTouki As String
        Set(value As String)
            _KeyTouki = value
        End Set
    End Property
    ''' <summary>
    ''' This and the other read-only name and code values are refreshed only by SeikyuDspSub, so
    ''' they stay Nothing until Dat_Get or SeikyuDspSub has run.
    ''' </summary>
    Private _IraiName As String
    Public ReadOnly Property IraiName As String
        Get
            Return _IraiName
        End Get
    End Property
    Private _TiikiName As String
    Public ReadOnly Property TiikiName As String
        Get
            Return _TiikiName
        End Get
    End Property
    ''' <summary>
    ''' Program name chosen by the last click on an enabled navigation label; Nothing until such a
    ''' click happens.
    ''' </summary>
    Private _NextExe As String
    Public ReadOnly Property NextExe As String
        Get
            Return _NextExe
        End Get
    End Property
    Private _HousyuKbn As String
    Public ReadOnly Property HousyuKbn As String
        Get
            Return _HousyuKbn
        End Get
    End Property
    Private _HousyuNam As String
    Public ReadOnly Property HousyuNM As String
        Get
            Return _HousyuNam
        End Get
    End Property
    Private _ToukiCode As String
    Public ReadOnly Property ToukiCode As String
        Get
            Return _ToukiCode
        End Get
    End Property
    Private _ToukiNam As String
    Public ReadOnly Property ToukiNM As String
        Get
            Return _ToukiNam
        End Get
    End Property
    ''' <summary>
    ''' Reads and writes the amounts of row _TabNo. The setter stores the value, calls SyoKeicalc
    ''' and then GouKeicalc on Jiken, and then redraws both pages, so the labels show whatever Jiken
    ''' holds after both calls.
    ''' </summary>
    Public Property ToukiKingaku As clsJiken.msKingaku
        Get
            Return Jiken.ToukiKingaku(_TabNo)
        End Get
        Set(value As clsJiken.msKingaku)
            Jiken.ToukiKingaku(_TabNo) = value
            Jiken.SyoKeicalc()
            Jiken.GouKeicalc()
            SeikyuDspSub()
        End Set
    End Property

    ''' <summary>
    ''' Cleared by LblBt_Click just before GmnMove is raised, so each handler sees False and may set
    ''' it to True.
    ''' </summary>
    Private _MoveCancel As Boolean

    ''' <summary>
    ''' Marks False as the designer default, so the designer only serializes a True value.
    ''' </summary>
    <ComponentModel.DefaultValue(False)>
    Public Property MoveCancel As Boolean
        Get
            Return _MoveCancel
        End Get
        Set(value As Boolean)
            _MoveCancel = value
        End Set
    End Property
    ''' <summary>
    ''' After the designer builds the controls, each navigation label gets a tooltip. The A and B
    ''' labels get the same text because both tab pages carry a copy of the same button row, and
    ''' pairs 10/11 and 12/13 share one text because each pair leads to one screen.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ToolTip1.SetToolTip(LblTlA00, "クリックすると、更新して基本事項画面に移動します。")
        ToolTip1.SetToolTip(LblTlB00, "クリックすると、更新して基本事項画面に移動します。")
        ToolTip1.SetToolTip(LblBtA01, "クリックすると、更新して資料調査等画面に移動します。")
        ToolTip1.SetToolTip(LblBtB01, "クリックすると、更新して資料調査等画面に移動します。")
        ToolTip1.SetToolTip(LblBtA02, "クリックすると、更新して画地調整画面に移動します。")
        ToolTip1.SetToolTip(LblBtB02, "クリックすると、更新して画地調整画面に移動します。")
        ToolTip1.SetToolTip(LblBtA03, "クリックすると、更新して境界調査画面に移動します。")
        ToolTip1.SetToolTip(LblBtB03, "クリックすると、更新して境界調査画面に移動します。")
        ToolTip1.SetToolTip(LblBtA04, "クリックすると、更新して基礎測量画面に移動します。")
        ToolTip1.SetToolTip(LblBtB04, "クリックすると、更新して基礎測量画面に移動します。")
        ToolTip1.SetToolTip(LblBtA05, "クリックすると、更新して民有地境界画面に移動します。")
        ToolTip1.SetToolTip(LblBtB05, "クリックすると、更新して民有地境界画面に移動します。")
        ToolTip1.SetToolTip(LblBtA06, "クリックすると、更新して公有地境界画面に移動します。")
        ToolTip1.SetToolTip(LblBtB06, "クリックすると、更新して公有地境界画面に移動します。")
        ToolTip1.SetToolTip(LblBtA07, "クリックすると、更新して面積測量画面に移動します。")
        ToolTip1.SetToolTip(LblBtB07, "クリックすると、更新して面積測量画面に移動します。")
        ToolTip1.SetToolTip(LblBtA08, "クリックすると、更新して境界点関係画面に移動します。")
        ToolTip1.SetToolTip(LblBtB08, "クリックすると、更新して境界点関係画面に移動します。")
        ToolTip1.SetToolTip(LblBtA09, "クリックすると、更新して申請手続画面に移動します。")
        ToolTip1.SetToolTip(LblBtB09, "クリックすると、更新して申請手続画面に移動します。")
        ToolTip1.SetToolTip(LblBtA10, "クリックすると、更新して書類作成・附則画面に移動します。")
        ToolTip1.SetToolTip(LblBtB10, "クリックすると、更新して書類作成・附則画面に移動します。")
        ToolTip1.SetToolTip(LblBtA11, "クリックすると、更新して書類作成・附則画面に移動します。")
        ToolTip1.SetToolTip(LblBtB11, "クリックすると、更新して書類作成・附則画面に移動します。")
        ToolTip1.SetToolTip(LblBtA12, "クリックすると、更新して立替金等・値引画面に移動します。")
        ToolTip1.SetToolTip(LblBtB12, "クリックすると、更新して立替金等・値引画面に移動します。")
        ToolTip1.SetToolTip(LblBtA13, "クリックすると、更新して立替金等・値引画面に移動します。")
        ToolTip1.SetToolTip(LblBtB13, "クリックすると、更新して立替金等・値引画面に移動します。")
    End Sub
    Private _PageNo As Integer
    ''' <summary>
    ''' Selects which navigation labels get PageColor. Page numbers 1–9 map to the label with the
    ''' same number, page 10 to labels 10 and 11, and page 11 to labels 12 and 13. A value with no
    ''' matching label, such as 0 or 12, makes the Case Else lookup return Nothing and throw. The
    ''' setter only adds the highlight and never clears an earlier one; LblEnbSub also reads _PageNo
    ''' when it recolours.
    ''' </summary>
    Public WriteOnly Property PageNo As Integer
        Set(value As Integer)
            _PageNo = value
            Select Case _PageNo
                Case 10
                    LblBtA(10).BackColor = PageColor
                    LblBtB(10).BackColor = PageColor
                    LblBtA(11).BackColor = PageColor
                    LblBtB(11).BackColor = PageColor
                Case 11
                    LblBtA(12).BackColor = PageColor
                    LblBtB(12).BackColor = PageColor
                    LblBtA(13).BackColor = PageColor
                    LblBtB(13).BackColor = PageColor
                Case Else
                    LblBtA(_PageNo).BackColor = PageColor
                    LblBtB(_PageNo).BackColor = PageColor
            End Select
        End Set
    End Property
    Private Sub LblBt_MouseHover(sender As Object, e As EventArgs) Handles LblBtA01.MouseHover, LblBtB01.MouseHover, LblBtA02.MouseHover _
        , LblBtB02.MouseHover, LblBtA03.MouseHover, LblBtB03.MouseHover, LblBtA04.MouseHover, LblBtB04.MouseHover, LblBtA05.MouseHover, LblBtB05.MouseHover _
        , LblBtA06.MouseHover, LblBtB06.MouseHover, LblBtA07.MouseHover, LblBtB07.MouseHover, LblBtA08.MouseHover, LblBtB08.MouseHover _
        , LblBtA09.MouseHover, LblBtB09.MouseHover, LblBtA10.MouseHover, LblBtB10.MouseHover, LblBtA11.MouseHover, LblBtB11.MouseHover _
        , LblBtA12.MouseHover, LblBtB12.MouseHover, LblBtA13.MouseHover, LblBtB13.MouseHover _
        , LblTlA00.MouseHover, LblTlB00.MouseHover
        ' The last two characters of the label name give its number, e.g. "LblBtB07" gives 7 and
        ' "LblTlA00" gives 0. The hovered label turns white unless it belongs to the current page,
        ' using the same 10→10/11 and 11→12/13 mapping as PageNo.
        Dim ctrl As Label = sender
        Dim SW As Boolean = False
        Dim ctrlno As Integer
        If ctrl.Enabled Then
            ' If the name does not end in two digits, SW stays False and the colour is left alone.
            If Integer.TryParse(Strings.Right(sender.name.ToString, 2), ctrlno) Then
                Select Case _PageNo
                    Case 10
                        SW = Not (ctrlno.Equals(10) Or ctrlno.Equals(11))
                    Case 11
                        SW = Not (ctrlno.Equals(12) Or ctrlno.Equals(13))
                    Case Else
                        SW = Not ctrlno.Equals(_PageNo)
                End Select
            End If
            If SW Then sender.BackColor = Color.FromArgb(255, 255, 255)
        End If
    End Sub
    Private Sub LblBt_MouseLeave(sender As Object, e As EventArgs) Handles LblBtA01.MouseLeave, LblBtB01.MouseLeave, LblBtA02.MouseLeave _
       , LblBtB02.MouseLeave, LblBtA03.MouseLeave, LblBtB03.MouseLeave, LblBtA04.MouseLeave, LblBtB04.MouseLeave, LblBtA05.MouseLeave, LblBtB05.MouseLeave _
       , LblBtA06.MouseLeave, LblBtB06.MouseLeave, LblBtA07.MouseLeave, LblBtB07.MouseLeave, LblBtA08.MouseLeave, LblBtB08.MouseLeave _
       , LblBtA09.MouseLeave, LblBtB09.MouseLeave, LblBtA10.MouseLeave, LblBtB10.MouseLeave, LblBtA11.MouseLeave, LblBtB11.MouseLeave _
       , LblBtA12.MouseLeave, LblBtB12.MouseLeave, LblBtA13.MouseLeave, LblBtB13.MouseLeave _
       , LblTlA00.MouseLeave, LblTlB00.MouseLeave
        ' Undoes the hover colour: labels of the current page go back to PageColor and all others
        ' to LblBackColor. The title labels end in 00, so they get LblBackColor unless _PageNo is
        ' 0.
        Dim ctrl As Label = sender
        Dim SW As Boolean = False

        Dim ctrlno As Integer
        ' Disabled labels are skipped so they keep the grey set by LblEnbSub.
        If ctrl.Enabled Then
            If Integer.TryParse(Strings.Right(sender.name.ToString, 2), ctrlno) Then
                Select Case _PageNo
                    Case 10
                        SW = ctrlno.Equals(10) Or ctrlno.Equals(11)
                    Case 11
                        SW = ctrlno.Equals(12) Or ctrlno.Equals(13)
                    Case Else
                        SW = ctrlno.Equals(_PageNo)
                End Select
                If SW Then
                    sender.BackColor = PageColor
                Else
                    sender.BackColor = LblBackColor
                End If
            End If
        End If
    End Sub
    Private Sub LblBt_Click(sender As Object, e As EventArgs) Handles LblBtA01.Click, LblBtB01.Click, LblBtA02.Click _
        , LblBtB02.Click, LblBtA03.Click, LblBtB03.Click, LblBtA04.Click, LblBtB04.Click, LblBtA05.Click, LblBtB05.Click _
        , LblBtA06.Click, LblBtB06.Click, LblBtA07.Click, LblBtB07.Click, LblBtA08.Click, LblBtB08.Click _
        , LblBtA09.Click, LblBtB09.Click, LblBtA10.Click, LblBtB10.Click, LblBtA11.Click, LblBtB11.Click _
        , LblBtA12.Click, LblBtB12.Click, LblBtA13.Click, LblBtB13.Click _
        , LblTlA00.Click, LblTlB00.Click
        ' Maps each label pair to the program name stored in NextExe. Labels 10/11 share one
        ' target and 12/13 share another, matching how PageNo groups them. Labels 03 and 04 are
        ' given the same name.
        Dim ctrl As Label = sender
        If ctrl.Enabled Then
            Select Case sender.name
                Case "LblTlA00", "LblTlB00"
                    _NextExe = "TOTJB01.EXE"
                Case "LblBtA01", "LblBtB01"
                    _NextExe = "TOTJB02.EXE"
                Case "LblBtA02", "LblBtB02"
                    _NextExe = "TOTJB03.EXE"
                Case "LblBtA03", "LblBtB03"
                    _NextExe = "TOTJB04.EXE"
                Case "LblBtA04", "LblBtB04"
                    _NextExe = "TOTJB04.EXE"
                Case "LblBtA05", "LblBtB05"
                    _NextExe = "TOTJB05.EXE"
                Case "LblBtA06", "LblBtB06"
                    _NextExe = "TOTJB06.EXE"
                Case "LblBtA07", "LblBtB07"
                    _NextExe = "TOTJB07.EXE"
                Case "LblBtA08", "LblBtB08"
                    _NextExe = "TOTJB08.EXE"
                Case "LblBtA09", "LblBtB09"
                    _NextExe = "TOTJB09.EXE"
                Case "LblBtA10", "LblBtB10", "LblBtA11", "LblBtB11"
                    _NextExe = "TOTJB10.EXE"
                Case "LblBtA12", "LblBtB12", "LblBtA13", "LblBtB13"
                    _NextExe = "TOTJB11.EXE"
            End Select
        End If
        ' These two steps run on every click, including clicks on a disabled label, which leave
        ' NextExe as it was.
        _MoveCancel = False
        ' Raised synchronously, so by the time this returns every handler has already seen NextExe
        ' and MoveCancel.
        RaiseEvent GmnMove(Me, EventArgs.Empty)
    End Sub
    ' 案件情報を設定する
    Public Sub Dat_Get(SW As Integer)
        ' SW = 0 is the first load: Jiken gets the keys and calls Read. Any other SW reuses the
        ' data Jiken already holds and only reselects the row and redraws.
        Dim pgno As Integer = IIf(SW = 0, 0, _PageNo)
        Jiken.KeyNendo = _KeyNendo
        Jiken.KeyNumber = _KeyNumber
        If SW = 0 Then Jiken.Read()
        ' Default row used when no row's code matches ReadCode.
        _TabNo = 9
        ' Scans every row from 0 to clsJiken.MaxTab and compares the indexed value joined with
        ' that row's ToukiCode against ReadCode. For example, "1" and "A" give "1A". If several
        ' rows match, the last one wins.
        For i As Integer = 0 To clsJiken.MaxTab
            If Jiken(i) & Jiken.ToukiCode(i) = _ReadCode Then
                _TabNo = i
            End If
        Next
        SeikyuDspSub()
    End Sub
    ''' <summary>
    ''' Redraws everything from Jiken's current state and is public so callers can refresh after
    ''' changing Jiken directly. LblEnbSub runs first so enablement follows the current row before
    ''' any amounts are written.
    ''' </summary>
    Public Sub SeikyuDspSub()
        '全体
        _IraiName = Jiken.IraiName
        _TiikiName = Jiken.TiikiName
        LblEnbSub()
        ' Thirteen amount labels on TabPage1 come from the overall totals, formatted with
        ' thousands separators, e.g. 1234567 becomes "1,234,567".
        LblKnA(1).Text = Format(Jiken.JikenGoukei.JB02, "#,##0") '(1)
        LblKnA(2).Text = Format(Jiken.JikenGoukei.JB03, "#,##0") '(2)
        LblKnA(3).Text = Format(Jiken.JikenGoukei.JB04_1, "#,##0") '(3)
        LblKnA(4).Text = Format(Jiken.JikenGoukei.JB04_0, "#,##0") '(4)
        LblKnA(5).Text = Format(Jiken.JikenGoukei.JB05, "#,##0") '(5)
        LblKnA(6).Text = Format(Jiken.JikenGoukei.JB06, "#,##0")
        LblKnA(7).Text = Format(Jiken.JikenGoukei.JB07, "#,##0")
        LblKnA(8).Text = Format(Jiken.JikenGoukei.JB08, "#,##0")
        LblKnA(9).Text = Format(Jiken.JikenGoukei.JB09, "#,##0")
        LblKnA(10).Text = Format(Jiken.JikenGoukei.JB10, "#,##0")
        LblKnA(11).Text = Format(Jiken.JikenGoukei.SONOTA, "#,##0")
        LblKnA(12).Text = Format(Jiken.JikenGoukei.NEBIKI, "#,##0")
        LblKnA(13).Text = Format(Jiken.JikenGoukei.TATEKAE, "#,##0")
        LblSmA00.Text = Format(Jiken.JikenGoukei.SYOKEI, "#,##0")
        ' When TaxKbn is 0, the caption marks the tax as included and the amount is wrapped in
        ' parentheses, e.g. 12345 becomes "(12,345)". Any other TaxKbn shows the plain amount.
        If Jiken.JikenGoukei.TaxKbn = 0 Then
            LblBtC(1).Text = " 消費税額(内税)"
            LblSmA(1).Text = Format(Jiken.JikenGoukei.SYOTAX, "(#,##0)")
        Else
            LblBtC(1).Text = " 消費税額"
            LblSmA(1).Text = Format(Jiken.JikenGoukei.SYOTAX, "#,##0")
        End If

        ' The STKTAX row is filled only when HojinKbn is set, and blanked otherwise, so a value
        ' left from an earlier row does not linger.
        If Jiken.JikenGoukei.HojinKbn Then
            LblSmA(2).Text = Format(Jiken.JikenGoukei.STKTAX, "#,##0")
        Else
            LblSmA(2).Text = ""
        End If
        LblSmA(3).Text = Format(Jiken.JikenGoukei.CHUKEI, "#,##0")
        LblSmA(4).Text = Format(Jiken.JikenGoukei.AZUKARI, "#,##0")
        LblSmA(5).Text = Format(Jiken.JikenGoukei.GOUKEI, "#,##0")

        ' Caches the selected row's values for the read-only properties the host reads after the
        ' redraw.
        _HousyuKbn = Jiken(_TabNo)
        _HousyuNam = Jiken.HousyuNM(_TabNo)
        _ToukiCode = Jiken.ToukiCode(_TabNo)
        _ToukiNam = Jiken.ToukiNM(_TabNo)
        ' The second tab's header is HousyuNM, a slash, and at most the first 8 characters of
        ' ToukiNM, e.g. "ABCDEFGHIJ" is cut to "ABCDEFGH"; Mid returns shorter names unchanged.
        TabControl1.TabPages(1).Text = Jiken.HousyuNM(_TabNo) & "/" & Mid(Jiken.ToukiNM(_TabNo), 1, 8)

        LblKnB(1).Text = Format(Jiken.ToukiKingaku(_TabNo).JB02, "#,##0") '(1)
        LblKnB(2).Text = Format(Jiken.ToukiKingaku(_TabNo).JB03, "#,##0") '(2)
        LblKnB(3).Text = Format(Jiken.ToukiKingaku(_TabNo).JB04_1, "#,##0") '(3)
        LblKnB(4).Text = Format(Jiken.ToukiKingaku(_TabNo).JB04_0, "#,##0") '(4)
        LblKnB(5).Text = Format(Jiken.ToukiKingaku(_TabNo).JB05, "#,##0") '(5)
        LblKnB(6).Text = Format(Jiken.ToukiKingaku(_TabNo).JB06, "#,##0")
        LblKnB(7).Text = Format(Jiken.ToukiKingaku(_TabNo).JB07, "#,##0")
        LblKnB(8).Text = Format(Jiken.ToukiKingaku(_TabNo).JB08, "#,##0")
        LblKnB(9).Text = Format(Jiken.ToukiKingaku(_TabNo).JB09, "#,##0")
        LblKnB(10).Text = Format(Jiken.ToukiKingaku(_TabNo).JB10, "#,##0")
        LblKnB(11).Text = Format(Jiken.ToukiKingaku(_TabNo).SONOTA, "#,##0")
        LblKnB(12).Text = Format(Jiken.ToukiKingaku(_TabNo).NEBIKI, "#,##0")
        LblKnB(13).Text = Format(Jiken.ToukiKingaku(_TabNo).TATEKAE, "#,##0")

        ' TabPage2 shows only the SYOKEI and GOUKEI sums for the row, with no tax lines.
        LblSmB(0).Text = Format(Jiken.ToukiKingaku(_TabNo).SYOKEI, "#,##0")
        LblSmB(5).Text = Format(Jiken.ToukiKingaku(_TabNo).GOUKEI, "#,##0")

    End Sub
    ''' <summary>
    ''' Recolours and re-enables the navigation labels for the row _TabNo. The loop variable is a
    ''' page number, so 10 stands for labels 10/11 and 11 for labels 12/13. Running again after
    ''' _TabNo changes brings back labels disabled on an earlier call.
    ''' </summary>
    Private Sub LblEnbSub()
        ' A row whose indexed value is "1" disables pages 2, 4, 5, 6 and 8; any other row disables
        ' only page 3.
        If Jiken(_TabNo) = "1" Then
            For ctrlNo As Integer = 1 To 11
                Select Case ctrlNo
                    Case 2, 4, 5, 6, 8
                        LblBtA(ctrlNo).BackColor = FalseBackColor
                        LblBtB(ctrlNo).BackColor = FalseBackColor
                        LblBtA(ctrlNo).ForeColor = FalseForeColor
                        LblBtB(ctrlNo).ForeColor = FalseForeColor
                        LblBtA(ctrlNo).Enabled = False
                        LblBtB(ctrlNo).Enabled = False
                    Case Else
                        ' The current page keeps PageColor and other enabled pages get
                        ' LblBackColor. A page that is disabled takes the grey instead, even when
                        ' it is the current page.
                        If ctrlNo = _PageNo Then
                            Select Case _PageNo
                                Case 10
                                    LblBtA(10).BackColor = PageColor
                                    LblBtB(10).BackColor = PageColor
                                    LblBtA(11).BackColor = PageColor
                                    LblBtB(11).BackColor = PageColor
                                Case 11
                                    LblBtA(12).BackColor = PageColor
                                    LblBtB(12).BackColor = PageColor
                                    LblBtA(13).BackColor = PageColor
                                    LblBtB(13).BackColor = PageColor
                                Case Else
                                    LblBtA(_PageNo).BackColor = PageColor
                                    LblBtB(_PageNo).BackColor = PageColor
                            End Select
                        Else
                            Select Case ctrlNo
                                Case 10
                                    LblBtA(10).BackColor = LblBackColor
                                    LblBtB(10).BackColor = LblBackColor
                                    LblBtA(11).BackColor = LblBackColor
                                    LblBtB(11).BackColor = LblBackColor
                                Case 11
                                    LblBtA(12).BackColor = LblBackColor
                                    LblBtB(12).BackColor = LblBackColor
                                    LblBtA(13).BackColor = LblBackColor
                                    LblBtB(13).BackColor = LblBackColor
                                Case Else
                                    LblBtA(ctrlNo).BackColor = LblBackColor
                                    LblBtB(ctrlNo).BackColor = LblBackColor
                            End Select
                        End If
                        ' Fore colour and Enabled are reset for every page not disabled above, so
                        ' labels disabled on an earlier call with another row come back.
                        Select Case ctrlNo
                            Case 10
                                LblBtA(10).ForeColor = LblForeColor
                                LblBtB(10).ForeColor = LblForeColor
                                LblBtA(11).ForeColor = LblForeColor
                                LblBtB(11).ForeColor = LblForeColor
                                LblBtA(10).Enabled = True
                                LblBtB(10).Enabled = True
                                LblBtA(10).Enabled = True
                                LblBtB(10).Enabled = True
                            Case 11
                                LblBtA(12).ForeColor = LblForeColor
                                LblBtB(12).ForeColor = LblForeColor
                                LblBtA(13).ForeColor = LblForeColor
                                LblBtB(13).ForeColor = LblForeColor
                                LblBtA(12).Enabled = True
                                LblBtB(12).Enabled = True
                                LblBtA(13).Enabled = True
                                LblBtB(13).Enabled = True
                            Case Else
                                LblBtA(ctrlNo).ForeColor = LblForeColor
                                LblBtB(ctrlNo).ForeColor = LblForeColor
                                LblBtA(ctrlNo).Enabled = True
                                LblBtB(ctrlNo).Enabled = True
                        End Select
                End Select
            Next ctrlNo
        Else
            For ctrlNo As Integer = 1 To 11
                ' Same recolouring as the "1" branch, except that only page 3 is greyed out and
                ' disabled.
                If ctrlNo = 3 Then
                    LblBtA(ctrlNo).BackColor = FalseBackColor
                    LblBtB(ctrlNo).BackColor = FalseBackColor
                    LblBtA(ctrlNo).ForeColor = FalseForeColor
                    LblBtB(ctrlNo).ForeColor = FalseForeColor
                    LblBtA(ctrlNo).Enabled = False
                    LblBtB(ctrlNo).Enabled = False
                Else
                    If ctrlNo = _PageNo Then
                        Select Case _PageNo
                            Case 10
                                LblBtA(10).BackColor = PageColor
                                LblBtB(10).BackColor = PageColor
                                LblBtA(11).BackColor = PageColor
                                LblBtB(11).BackColor = PageColor
                            Case 11
                                LblBtA(12).BackColor = PageColor
                                LblBtB(12).BackColor = PageColor
                                LblBtA(13).BackColor = PageColor
                                LblBtB(13).BackColor = PageColor
                            Case Else
                                LblBtA(_PageNo).BackColor = PageColor
                                LblBtB(_PageNo).BackColor = PageColor
                        End Select
                    Else
                        Select Case ctrlNo
                            Case 10
                                LblBtA(10).BackColor = LblBackColor
                                LblBtB(10).BackColor = LblBackColor
                                LblBtA(11).BackColor = LblBackColor
                                LblBtB(11).BackColor = LblBackColor
                            Case 11
                                LblBtA(12).BackColor = LblBackColor
                                LblBtB(12).BackColor = LblBackColor
                                LblBtA(13).BackColor = LblBackColor
                                LblBtB(13).BackColor = LblBackColor
                            Case Else
                                LblBtA(ctrlNo).BackColor = LblBackColor
                                LblBtB(ctrlNo).BackColor = LblBackColor
                        End Select
                    End If
                    Select Case ctrlNo
                        Case 10
                            LblBtA(10).ForeColor = LblForeColor
                            LblBtB(10).ForeColor = LblForeColor
                            LblBtA(11).ForeColor = LblForeColor
                            LblBtB(11).ForeColor = LblForeColor
                            LblBtA(10).Enabled = True
                            LblBtB(10).Enabled = True
                            LblBtA(10).Enabled = True
                            LblBtB(10).Enabled = True
                        Case 11
                            LblBtA(12).ForeColor = LblForeColor
                            LblBtB(12).ForeColor = LblForeColor
                            LblBtA(13).ForeColor = LblForeColor
                            LblBtB(13).ForeColor = LblForeColor
                            LblBtA(12).Enabled = True
                            LblBtB(12).Enabled = True
                            LblBtA(13).Enabled = True
                            LblBtB(13).Enabled = True
                        Case Else
                            LblBtA(ctrlNo).ForeColor = LblForeColor
                            LblBtB(ctrlNo).ForeColor = LblForeColor
                            LblBtA(ctrlNo).Enabled = True
                            LblBtB(ctrlNo).Enabled = True
                    End Select
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Raised by LblBt_Click after NextExe is set and MoveCancel is cleared; sender is this control
    ''' and the event args are empty.
    ''' </summary>
    Public Event GmnMove As EventHandler
End Class
