' A data-entry form with two pages of text boxes, page A (indices 0 to 6) and page B (indices 0 to
' 5), backed by display and change-check arrays. In place of control arrays, small lookup
' functions find controls by building a name from a prefix and an index. SetEvent must run before
' focus handling works: it shrinks the form to fit the screen, then walks the whole control tree
' and attaches handlers. On Enter, the text box name is split into a kind and an index, which are
' stored in FcsNam and FcsInd and passed to TxtSetSub.
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports PELROTEC
Partial Public Class TOTJB03F
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtDtA06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA05 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtDtB05 As System.Windows.Forms.TextBox
    Friend WithEvents LblBkA00 As System.Windows.Forms.Label
    Friend WithEvents LblBkA01 As System.Windows.Forms.Label
    Friend WithEvents LblBkA02 As System.Windows.Forms.Label
    Friend WithEvents LblBkA03 As System.Windows.Forms.Label
    Friend WithEvents LblBkA04 As System.Windows.Forms.Label
    Friend WithEvents LblBkA05 As System.Windows.Forms.Label
    Friend WithEvents LblBkA06 As System.Windows.Forms.Label
    Friend WithEvents LblBkB02 As System.Windows.Forms.Label
    Friend WithEvents LblBkB01 As System.Windows.Forms.Label
    Friend WithEvents LblBkB00 As System.Windows.Forms.Label
    Friend WithEvents LblBkB05 As System.Windows.Forms.Label
    Friend WithEvents LblBkB04 As System.Windows.Forms.Label
    Friend WithEvents LblBkB03 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblDpA00 As System.Windows.Forms.Label
    Friend WithEvents LblDpA02 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblDpA01 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblDsp02 As System.Windows.Forms.Label
    Friend WithEvents LblDsp00 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblDsp01 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents RyoukinControl1 As PELROTEC.RyoukinControl
    Friend WithEvents NendoLbl As System.Windows.Forms.Label
    Friend WithEvents NendoBak As System.Windows.Forms.Label

    '画面表示用
    Private DspDtA(6, 9) As String  'A表画面表示情報（１ページ目）
    ''' <summary>
    ''' The bounds are upper bounds, not sizes: this array holds 6 rows of 10 strings (0–5 by 0–9),
    ''' one row fewer than DspDtA's 7.
    ''' </summary>
    Private DspDtB(5, 9) As String  'B表画面表示情報（２ページ目）
    'テキストボックス変更チェック用
    Private WrkDtA(6) As Object     'A表画面変更チェック情報（１ページ目）
    ''' <summary>
    ''' Holds 6 slots, one for each B text box index 0–5.
    ''' </summary>
    Private WrkDtB(5) As Object     'B表画面変更チェック情報（２ページ目）
    ''' <summary>
    ''' Keyed by text box name and read on every Enter; it must be created before any text box gets
    ''' focus, or the Item lookup throws on Nothing.
    ''' </summary>
    Private ctlInpMsg As Hashtable  'テキストボックス入力促進メッセージテーブル

    ''' <summary>
    ''' Taken from the name after its sixth character, so "TxtDtA05" gives 5.
    ''' </summary>
    Private FcsInd As Integer       '画面情報（TextBoxの数字）   
    ''' <summary>
    ''' Characters 3 to 5 of the focused name, so "TxtDtA05" gives "DtA".
    ''' </summary>
    Private FcsNam As String        '画面情報（TextBoxの文字）
    Private GridBarSw As Boolean = False    '縦スクロールバーの有無

    Public Sub New()
        InitializeComponent()
    End Sub

    '入力テキストボックスコントロールの設定

    Private Function TxtDtA(ByVal index As Integer) As TextBox
        ' The index is padded to two digits, so 5 looks up "TxtDtA05"; only direct children of
        ' Panel2 are searched, and a missing name gives Nothing.
        Return CType(Panel2.Controls("TxtDtA" & Format(index, "00")), TextBox)
    End Function


    Private Function TxtDtB(ByVal index As Integer) As TextBox
        ' B text boxes also live in Panel2, not in a separate panel.
        Return CType(Panel2.Controls("TxtDtB" & Format(index, "00")), TextBox)
    End Function


    'PnlTopの設定

    Private Function LblDsp(ByVal index As Integer) As Label
        ' Same two-digit naming, but searched in PnlTop.
        Return CType(PnlTop.Controls("LblDsp" & Format(index, "00")), Label)
    End Function

    'Panel2の設定
    ' コントロール配列の代用

    Private Function LblDpA(ByVal index As Integer) As Label
        ' Label names use the same two-digit padding.
        Return CType(Panel2.Controls("LblDpA" & Format(index, "00")), Label)
    End Function


    Private Function LblDtC(ByVal index As Integer) As Label
        ' Searched in Panel2.
        Return CType(Panel2.Controls("LblDtC" & Format(index, "00")), Label)
    End Function


    Private Function CmdFky(ByVal index As Integer) As Button
        ' No padding here, so 1 gives "CmdFky1" and 10 gives "CmdFky10".
        Return CType(Panel1.Controls("CmdFky" & index.ToString()), Button)
    End Function


    Private Function LblFky(ByVal index As Integer) As Label
        ' Same unpadded naming, searched in Panel1.
        Return CType(Panel1.Controls("LblFky" & index.ToString()), Label)
    End Function


    Private Function LblMsg(ByVal index As Integer) As Label
        ' Index 0 is the label that shows the input hint when a text box gets focus.
        Return CType(Panel1.Controls("LblMsg" & index.ToString()), Label)
    End Function

#Region "コントロールコレクション設定"
    ''' <summary>
    ''' Takes the root of the control tree, usually the form itself, and adds handlers once per
    ''' control; a second call would add them twice.
    ''' </summary>
    Private Sub SetEvent(ByVal CtrlColl As Control)

        '20201022特殊対応
        '画面の解像度が1600x1024の場合は
        '入力画面の高さを1024にする
        Dim iNormalHeight As Integer
        iNormalHeight = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
        ' The form only shrinks: a 1100-pixel form on a 1024-high working area becomes 1024, and a
        ' shorter form is left unchanged.
        If iNormalHeight < Me.Height Then
            Me.Height = iNormalHeight
        End If
        '20201022特殊対応

        'テキストボックスのイベント設定
        'テキストボックス以外のコントロールをチェックする場合は + 6を変えることで設定可能

        For Each ChildCon As Control In GetAllControls(CtrlColl)

            '機能ボタン以外の場合
            If TypeOf (ChildCon) Is TextBox And Len(ChildCon.Name) > 6 Then
                ' The length test keeps out names of six characters or fewer, which the Enter
                ' handler could not split at position 6.
                Dim ChildTextBox As TextBox = DirectCast(ChildCon, TextBox)
                AddHandler ChildTextBox.Enter, AddressOf CtrlEnterEvent
                AddHandler ChildTextBox.MouseDown, AddressOf CtrlTextMouseDownEvent
                AddHandler ChildTextBox.Leave, AddressOf CtrlTextLeaveEvent
            ElseIf TypeOf (ChildCon) Is VScrollBar Then
                ' Only scroll bars that sit directly inside a DataGridView are watched.
                If TypeOf (ChildCon.Parent) Is DataGridView Then
                    AddHandler ChildCon.VisibleChanged, AddressOf VBar_VisibleChanged
                End If
            End If
        Next
    End Sub
    '配下のすべてのコントロールを取得
    Private Function GetAllControls(ByVal topCtrl As Control) As Control()
        Try
            'すべての子コントロールの配列を作成
            Dim allControls As New ArrayList()
            ' Depth first: each child is added before its own descendants, so the result lists
            ' every level of the tree.
            For Each child As Control In topCtrl.Controls
                allControls.Add(child)
                allControls.AddRange(GetAllControls(child))
            Next child
            ' The typed overload of ToArray returns a Control array rather than an Object array.
            Return DirectCast(allControls.ToArray(GetType(Control)), Control())
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "TextBoxイベント"

    'テクストボックス　Enter イベント
    Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As EventArgs)

        If TypeOf (sender) Is TextBox Then
            Dim CurText As TextBox = DirectCast(sender, TextBox)

            ' Relies on the name pattern of three letters, then the kind, then digits; for
            ' example, "TxtDtB03" gives kind "DtB" and index 3.
            FcsNam = sender.name.ToString.Substring(3, 3)
            ' Parse throws if the part after the sixth character is not a number.
            FcsInd = Integer.Parse(sender.name.ToString.Substring(6))

            '選択されているコントロールの色   ２０２０／１／８ 
            sender.BackColor = Color.FromArgb(255, 255, 144)

            '注意書き
            LblMsg(0).Text = CStr(ctlInpMsg.Item(sender.name))

            '各テキストの種類の値を取得と同時に画面にset 
            TxtSetSub(FcsNam, FcsInd, 0)
            '２０２０／１／１６ TxtSet メソッドで選択済の場合 全体選択
            CType(sender, TextBox).SelectAll()

            ' Marks that focus has just arrived, so the mouse-down that comes with a click into
            ' the box selects all the text again instead of leaving a caret.
            CurText.Tag = True

            'タブ ReadOnly を は戻す
            FNC_SET()

        End If
    End Sub

    ' TextBox 部分選択を無効にするためのイベント
    Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If TypeOf (sender) Is TextBox Then
            Dim CurText As TextBox = DirectCast(sender, TextBox)
            ' An unset Tag converts to False, so only a text box that has just been entered is
            ' affected.
            If CType(CurText.Tag, Boolean) Then
                CType(sender, TextBox).SelectAll()
                ' Cleared after one use, so later clicks in the same box place the caret as usual.
                CurText.Tag = False
            End If
        End If

    End Sub

#End Region
End Class
