' Sets up and looks up the controls of the billing search form. SetEvent walks every nested
' control once. It attaches shared Enter, MouseDown and Leave handlers to data text boxes, gives
' three named boxes their own Enter handlers, and hooks the vertical scroll bar of a grid. The
' shared handlers decode a text box's name into the form-level _focusName and _focusIndex before
' calling TxtSetSub, so they depend on names made of three prefix letters, three kind letters and
' a number. The indexed accessors build the same names to find a control inside the panel that
' holds that index.
Option Explicit On

Imports TotPub
Imports IxreLia
Imports BscInq0
Imports System.Drawing.Printing

Partial Public Class BillingSearchForm
    Inherits System.Windows.Forms.Form

    '*****************************************************************
    '*  定数設定
    '*****************************************************************
    Dim MAXDAT As Integer = 19
    Dim MAXCMB As Integer = 1
    Dim MAXLBL As Integer = 1
    Dim MaxFkeyIndex As Integer = 11
    Dim _maxButton As Integer = 7
    Dim MAXRDO As Integer = 8
    ''' <summary>
    ''' The upper bound is MAXDAT, so with 19 the array has 20 slots, indexes 0 to 19.
    ''' </summary>
    Dim _workData(MAXDAT) As Object

    'DataGridView設定
    Dim IsOkColWidthChanged As Boolean = False
    Private lstItem As New List(Of ItemList)
    Private DisplayList As New List(Of ItemList)

    'エクセル出力
    Public CsvHeaderStrList As New List(Of String)
    Public CsvContentsStrList As New List(Of List(Of String))

    '************************
    ' 初期処理
    '************************
    '1初期表示

    Private GridBarSw As Boolean = False 'バースペースの隠蔽変更中True

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The form height is first capped to the primary screen's working area. For example, a
    ''' 1200-pixel form on a 1040-pixel working area becomes 1040 high. Then each descendant control
    ''' is handled by its type and name.
    ''' </summary>
    Private Sub SetEvent(CtrlColl As Control)
        Me.Text = Application.ProductName
        '画面の高さがモニタの作業領域に比べて大きいときは、フォームの高さを修正する
        Dim cHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height
        If (cHeight < Me.Height) Then
            Me.Height = cHeight
        End If

        Dim ctrls() As Control = GetAllControls(CtrlColl)

        For Each ctrl As Control In ctrls
            If TypeOf ctrl Is TextBox Then
                Dim txt As TextBox = DirectCast(ctrl, TextBox)
                ' TxtCsr gets no handlers. Other boxes must have names longer than six characters,
                ' because the shared handlers parse the index from character 6 onward.
                If ctrl.Name = "TxtKak" Then
                    AddHandler txt.Enter, AddressOf KakEnterEvent
                ElseIf ctrl.Name = "TxtPre" Then
                    AddHandler txt.Enter, AddressOf PreEnterEvent
                ElseIf ctrl.Name = "TxtNxt" Then
                    AddHandler txt.Enter, AddressOf NxtEnterEvent
                ElseIf ctrl.Name = "TxtCsr" Then
                ElseIf Len(ctrl.Name) > 6 Then

                    AddHandler txt.Enter, AddressOf CtrlEnterEvent
                    AddHandler txt.MouseDown, AddressOf CtrlTextMouseDownEvent
                    AddHandler txt.Leave, AddressOf CtrlTextLeaveEvent


                End If

            ElseIf TypeOf ctrl Is DataGridView Then

                ' If there are several grids, the last one visited sets GridWidth, which
                ' VBar_VisibleChanged uses as the base width.
                GridWidth = ctrl.Width

            ElseIf TypeOf ctrl Is VScrollBar AndAlso TypeOf ctrl.Parent Is DataGridView Then
                ' Only scroll bars whose direct parent is a DataGridView are hooked.
                AddHandler ctrl.VisibleChanged, AddressOf VBar_VisibleChanged
            End If

        Next

    End Sub

    ''' <summary>
    ''' 指定したコントロールの子コントロールをすべて取得する
    ''' </summary>
    ''' <param name="top">基点となるコントロール</param>
    ''' <returns>取得されたコントロールの配列</returns>
    Private Function GetAllControls(ByVal top As Control) As Control()
        Try
            Dim al As New ArrayList()
            For Each c As Control In top.Controls
                '再帰的に呼び出す
                al.Add(c)
                ' The result is in pre-order: each control comes before all of its descendants.
                al.AddRange(GetAllControls(c))
            Next c
            Return DirectCast(al.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 入力時のコントロール背景、サブルーチンの呼び出し
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>0:GOT文字列色（YELLOW)</remarks>
    Private Sub CtrlEnterEvent(sender As Object, e As System.EventArgs)
        If TypeOf sender Is TextBox Then

            Dim txt As TextBox = sender

            ' The name is split after the three-letter prefix. For example, "TxtDat07" gives
            ' _focusName "Dat" and _focusIndex 7. A tail that is not an integer makes
            ' Integer.Parse throw.
            _focusName = sender.name.ToString.Substring(3, 3)
            _focusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.FromArgb(255, 255, 144)
            ' The input hint is looked up in ctlInpMsg by the full control name.
            LblMsg(0).Text = GetDisplayMsg(sender)
            Call TxtSetSub(_focusName, _focusIndex, 0)
            DirectCast(sender, TextBox).SelectAll()
            ' Tag True marks that the first mouse click after entry should select all the text
            ' again. CtrlTextMouseDownEvent clears it.
            txt.Tag = True
            Call FNC_SET()
        End If
    End Sub
    ''' <summary>
    ''' 表示するメッセージを検索
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <returns></returns>
    Private Function GetDisplayMsg(sender As Object) As String

        GetDisplayMsg = ctlInpMsg.Item(sender.name)
    End Function


    ''' <summary>
    ''' TextBoxにマウスが押された時の処理
    '''  フォーカス取得と同時に、全選択が外れるため、
    '''  ロジック的にはフォーカス取得時だが一度押されるまで
    '''  ，全選択を無視する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub CtrlTextMouseDownEvent(sender As Object, e As MouseEventArgs)
        If TypeOf sender Is TextBox Then
            Dim txt As TextBox = sender
            ' A click that gives focus places the caret and undoes the SelectAll done on Enter, so
            ' the first MouseDown selects everything again. Later clicks are left alone because
            ' Tag becomes False. A Tag of Nothing converts to False.
            If CType(txt.Tag, Boolean) = True Then

                DirectCast(sender, TextBox).SelectAll()
                txt.Tag = False

            End If

        End If

    End Sub
    Private Sub CtrlTextLeaveEvent(sender As Object, e As System.EventArgs)
        If TypeOf sender Is TextBox Then


            _focusName = sender.name.ToString.Substring(3, 3)
            _focusIndex = Integer.Parse(sender.name.ToString.Substring(6))
            sender.BackColor = Color.White
            ' TxtSetSub gets mode 1 on leave and mode 0 on enter, with the same name and index
            ' decoding.
            Call TxtSetSub(_focusName, _focusIndex, 1)


        End If
    End Sub

    ''' <summary>
    ''' The focus state is set to "Kak" index 0 with _cursorControl 2 before SET_CSR runs.
    ''' PreEnterEvent uses 1, and NxtEnterEvent uses 2 like this one. Each then turns off TabStop
    ''' and Enabled on its own control.
    ''' </summary>
    Private Sub KakEnterEvent(sender As Object, e As System.EventArgs)

        _focusName = "Kak"
        _focusIndex = 0
        _cursorControl = 2
        SET_CSR()
        KakInput.TabStop = False '隠された部分のTABキーを無視する
        KakInput.Enabled = False 'エラー回避
        End Sub
    Private Sub PreEnterEvent(sender As Object, e As System.EventArgs)
        _focusName = "Kak"
        _focusIndex = 0
        _cursorControl = 1
        Call SET_CSR()
        TxtPre.TabStop = False '隠された部分のTABキーを無視する
        TxtPre.Enabled = False 'エラー回避

    End Sub

    Private Sub NxtEnterEvent(sender As Object, e As System.EventArgs)

        _focusName = "Kak"
        _focusIndex = 0
        _cursorControl = 2
        Call SET_CSR()
        NextPageBox.TabStop = False '隠された部分のTABキーを無視する
        NextPageBox.Enabled = False 'エラー回避

    End Sub


    ''' <summary>
    ''' 幅が伸縮されたらバースペースを隠す
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VBar_VisibleChanged(sender As Object, e As System.EventArgs)
        ' The grid width is changed only while GridBarSw is True. For example, with GridWidth 600
        ' the grid becomes 617 wide when the bar appears and returns to 600 when it hides, so the
        ' bar does not cover columns.
        If Me.GridBarSw = True Then
            Dim DGV As Object = DirectCast(sender, VScrollBar).Parent
            If CType(sender, VScrollBar).Visible = True Then
                DGV.Width = GridWidth + 17
            Else
                DGV.Width = GridWidth
            End If
            DGV.ResumeLayout()
        End If

    End Sub
    Private Function TxtDat(ByVal index As Integer) As TextBox
        Dim pnl As Panel
        ' Indexes 7 to 12 live in the three mini panels, two per panel, and all others in
        ' SeachPnl. For example, 9 looks up "TxtDat09" in MinPnl2. A name that is not found gives
        ' Nothing.
        Select Case index
            Case 7, 8
                pnl = Me.MinPnl1
            Case 9, 10
                pnl = Me.MinPnl2
            Case 11, 12
                pnl = Me.MinPnl3
            Case Else
                pnl = Me.SeachPnl
        End Select

        Return DirectCast(pnl.Controls("TxtDat" + Format(index, "00")), TextBox)

    End Function

    Private Function GetDataComboBox(ByVal index As Integer) As ComboBox
        Return DirectCast(Me.SeachPnl.Controls("CmbDat" + Format(index, "00")), ComboBox)
    End Function
    Private Function GetFunctionButton(index As Integer) As Button
        ' The index is not zero-padded here, so 3 looks up "CmdFky3" in Panel1. The label and
        ' message accessors below build their names the same way.
        Return DirectCast(Me.Panel1.Controls("CmdFky" + index.ToString), Button)
    End Function
    Private Function GetFunctionLabel(index As Integer) As Label
        Return DirectCast(Me.Panel1.Controls("LblFky" + index.ToString), Label)
    End Function
    Private Function LblMsg(index As Integer) As Label
        Return DirectCast(Me.Panel1.Controls("LblMsg" + index.ToString), Label)
    End Function
    Private Function BtnDat(index As Integer) As Button
        Dim pnl As Panel
        ' Button indexes map to panels differently from text boxes: 2 to 7, two per mini panel.
        Select Case index
            Case 2, 3
                pnl = Me.MinPnl1
            Case 4, 5
                pnl = Me.MinPnl2
            Case 6, 7
                pnl = Me.MinPnl3
            Case Else
                pnl = Me.SeachPnl
        End Select
        Return DirectCast(pnl.Controls("BtnDat" + index.ToString("00")), Button)
    End Function
    Private Function GetDataRadioButton(index As Integer) As RadioButton
        Dim pnl As Panel
        ' Three radio buttons go to each of the first two panels. Case Else sends 6 and above, and
        ' any negative index, to MinPnl3.
        Select Case index
            Case 0 To 2
                pnl = Me.MinPnl1
            Case 3 To 5
                pnl = Me.MinPnl2
            Case Else
                pnl = Me.MinPnl3
        End Select
        Return DirectCast(pnl.Controls(String.Format("{0}{1}", "RdoDat", index.ToString("00"))), RadioButton)
    End Function

End Class
