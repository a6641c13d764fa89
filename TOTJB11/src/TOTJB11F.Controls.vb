' Sets up the form's input controls at load and gives indexed access to them by name. SetEvent
' walks every nested control through GetAllControls and hooks enter, mouse-down and leave handlers
' onto long-named text boxes, a visibility handler onto grid scroll bars, and one click handler
' onto each row label. The handlers share FcsNam and FcsInd, which they decode from the control
' name. Lookup functions rebuild names such as "TxtDtA05", so controls must follow that
' prefix-plus-two-digit naming.
Imports PELROTEC.fcFinSql

Partial Public Class TOTJB11F
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Work arrays with slots 0 to 99; WrkDtC has one slot, as only index 0 of the BkC labels is
	''' hooked in SetEvent.
	''' </summary>
	Dim WrkDat(99) As Object
	Dim WrkDtA(99) As Object
	Dim WrkDtB(99) As Object
	Dim WrkDtC(0) As Object

	'---------------------------------------------------------------------------------------

	Dim GridBarSw As Boolean = False    'グリッドバー出力有無(True:有り、False:無し)

	Public Sub New()
		InitializeComponent()
	End Sub

	'
	'フォームロード前処理
	Private Sub SetEvent(ByVal CtrlColl As Control)
		' Shrinks the form to the primary screen's working-area height if it is taller, so it fits
		' on screen.
		Dim WkRectangle As Rectangle = Screen.PrimaryScreen.WorkingArea
		Dim wkh As Integer = WkRectangle.Height
		If wkh < Me.Height Then
			Me.Height = wkh
		End If

		'デリゲート
		Dim cl As Control()
		Dim c As Control
		cl = GetAllControls(CtrlColl)
		For Each c In cl
			' Names longer than six characters are needed because the handlers parse everything
			' from position 6 as the index, e.g. "TxtDtA05" gives "DtA" and 5.
			If TypeOf c Is TextBox And Len(c.Name) > 6 Then
				'エンターイベント
				AddHandler CType(c, System.Windows.Forms.TextBox).Enter, AddressOf CtrlEnterEvent
				'マウスクリックイベント
				AddHandler CType(c, System.Windows.Forms.TextBox).MouseDown, AddressOf CtrlTextMouseDownEvent
				'リーブイベント
				AddHandler CType(c, System.Windows.Forms.TextBox).Leave, AddressOf CtrlTextLeaveEvent
			ElseIf TypeOf c Is VScrollBar Then
				' Only scroll bars owned by a DataGridView get the width-adjusting handler.
				If TypeOf c.Parent Is DataGridView Then
					AddHandler c.VisibleChanged, AddressOf VBar_VisibleChanged
				End If
			End If
		Next
		'ﾗﾍﾞルデリゲート（クリックイベント）
		For i As Integer = 0 To MAXTBL
			' Three label series, indexes 0 to MAXTBL, share one handler that works out its target
			' text box from the label's own name.
			AddHandler LblTbCast("Bak", i).Click, AddressOf LblBak_Click
			AddHandler LblTbCast("BkA", i).Click, AddressOf LblBak_Click
			AddHandler LblTbCast("BkB", i).Click, AddressOf LblBak_Click
		Next
		For i As Integer = 0 To 0
			AddHandler LblTbCast("BkC", i).Click, AddressOf LblBak_Click
		Next
	End Sub

	' 指定したTop以下にある全てのControlを再帰的に列挙する 
	Private Function GetAllControls(ByVal top As Control) As Control()
		Try
			Dim controls As New System.Collections.ArrayList()
			'指定されたコントロールTop（自分自身は含まれない）の
			'直下にあるコントロールToを列挙する
			For Each ctrl As Control In top.Controls
				'トップレベルのコントロールを追加する
				controls.Add(ctrl)
				'再帰的に、トップレベルのコントロールの子コントロールを列挙する
				controls.AddRange(GetAllControls(ctrl))
			Next
			' Because each control is added before its children, the array is in depth-first
			' order.
			Return CType(controls.ToArray(GetType(Control)), Control())
		Catch ex As Exception
			Throw ex
		End Try
	End Function


	'エンターイベント
	Private Sub CtrlEnterEvent(ByVal sender As Object, ByVal e As EventArgs)
		If TypeOf sender Is TextBox Then
			Dim TextBox As TextBox = CType(sender, TextBox)
			'
			FcsNam = sender.name.ToString.Substring(3, 3)
			' For "TxtDat03" this gives FcsNam "Dat" and FcsInd 3; a non-numeric tail makes
			' Integer.Parse throw.
			FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
			'カレントコントロールセット()
			sender.BackColor = Color.FromArgb(255, 255, 144)
			'ファンクションセット
			Me.LblMsg(0).Text = CType(ctlInpMsg(sender.name), String)
			'フォーカスコントロール初期化
			TxtSetSub(FcsNam, FcsInd, 0)
			' The text is selected on entry, and the Tag flag set next lets the following
			' mouse-down select it again, since a click would otherwise replace the selection with
			' a caret.
			CType(sender, System.Windows.Forms.TextBox).SelectAll()
			'マウスイベント制御用フラグ
			TextBox.Tag = True
			'カーソル表示制御
			FNC_SET()
		End If

	End Sub
	'クリックイベント
	Private Sub CtrlTextMouseDownEvent(ByVal sender As Object, ByVal e As MouseEventArgs)
		If TypeOf sender Is TextBox Then
			Dim TextBox As TextBox = CType(sender, TextBox)
			' Only the first click after entering reselects; clearing the flag lets later clicks
			' place the caret normally.
			If TextBox.Tag Then
				CType(sender, System.Windows.Forms.TextBox).SelectAll()
				TextBox.Tag = False

			End If
		End If
	End Sub
	'リーブイベント
	Private Sub CtrlTextLeaveEvent(ByVal sender As Object, ByVal e As EventArgs)
		If TypeOf sender Is TextBox Then
			'
			FcsNam = sender.name.ToString.Substring(3, 3)
			FcsInd = Integer.Parse(sender.name.ToString.Substring(6))
			'カレントコントロールクリア()
			sender.BackColor = Color.White
			'フォーカスコントロール初期化
			TxtSetSub(FcsNam, FcsInd, 1)
		End If
	End Sub
	'
	Private Sub VBar_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
		If GridBarSw = True Then
			If CType(sender, VScrollBar).Visible = True Then
				' While GridBarSw is True, the grid is widened 17 pixels while its bar shows and
				' set back to GridWidth when it hides.
				CType(sender, VScrollBar).Parent.Width = GridWidth + 17
			Else
				CType(sender, VScrollBar).Parent.Width = GridWidth
			End If
		End If
	End Sub

	'ラベルクリック
	Private Sub LblBak_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim WrkStr As String
		Dim WrkInt As Integer
		Dim WrkNam As String

		' For "LblBkA07": WrkStr "07", WrkInt 7, WrkNam "BkA" then "DtA"; "LblBak12" maps to "Dat"
		' and 12.
		WrkStr = Strings.Right(sender.name, 2)
		WrkInt = CInt(Val(WrkStr))
		WrkNam = sender.name.ToString.Replace(WrkStr, "").Replace("Lbl", "")
		If WrkNam = "Bak" Then
			WrkNam = "Dat"
		Else
			WrkNam = WrkNam.Replace("Bk", "Dt")
		End If
		' Focus only moves to enabled text boxes; FcsNam, FcsInd and CSR_CTL are set before
		' SET_CSR is called.
		If TxtTbCast(WrkNam, WrkInt).Enabled Then
			FcsNam = WrkNam
			FcsInd = WrkInt
			' カーソル変更
			CSR_CTL = 0
			SET_CSR()
		End If

	End Sub

	'判断列
	Private Function TxtDat(ByVal index As Integer) As TextBox
		' Indexes are zero-padded to two digits, so 5 looks up "TxtDat05".
		Return CType(Panel2.Controls("TxtDat" & Format(index, "00")), TextBox)
	End Function
	'摘要
	Private Function TxtDtA(ByVal index As Integer) As TextBox
		Return CType(Panel2.Controls("TxtDtA" & Format(index, "00")), TextBox)
	End Function
	'内容
	Private Function TxtDtB(ByVal index As Integer) As TextBox
		Return CType(Panel2.Controls("TxtDtB" & Format(index, "00")), TextBox)
	End Function
	'行間
	Private Function TxtDtC(ByVal index As Integer) As TextBox
		Return CType(Panel2.Controls("TxtDtC" & Format(index, "00")), TextBox)
	End Function
	'表題
	Private Function LblDsp(ByVal index As Integer) As Label
		Return CType(PnlTop.Controls("LblDsp" & Format(index, "00")), Label)
	End Function
	'伝票No.
	Private Function LblDpA(ByVal index As Integer) As Label
		Return CType(Panel2.Controls("LblDpA" & Format(index, "00")), Label)
	End Function
	'科目
	Private Function LblDtA(ByVal index As Integer) As Label
		Return CType(Panel2.Controls("LblDtA" & Format(index, "00")), Label)
	End Function
	'ファンクションキー
	Private Function CmdFky(ByVal index As Integer) As Button
		' Function-key controls use the plain index, e.g. "CmdFky3", unlike the padded names on
		' Panel2.
		Return CType(Panel1.Controls("CmdFky" + index.ToString), Button)
	End Function
	'ファンクションキーラベル
	Private Function LblFky(ByVal index As Integer) As Label
		Return CType(Panel1.Controls("LblFky" + index.ToString), Label)
	End Function
	'ＭＳＧ表示
	Private Function LblMsg(ByVal index As Integer) As Label
		Return CType(Panel1.Controls("LblMsg" + index.ToString), Label)
	End Function
	'入力テキスト
	Private Function TxtTbCast(ByVal name As String, ByVal index As Integer) As TextBox
		Return CType(Panel2.Controls(String.Format("Txt{0}{1}", name, Format(index, "00"))), TextBox)
	End Function
	'項目ラベル
	Private Function LblTbCast(ByVal name As String, ByVal index As Integer) As Label
		Return CType(Panel2.Controls(String.Format("Lbl{0}{1}", name, Format(index, "00"))), Label)
	End Function

End Class
