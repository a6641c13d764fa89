' Declares the controls, constants and form-level state of a partial Windows Forms class that
' carries the designer-generated attribute. No procedures appear here: the fields hold the
' references and values that the class's methods share. The labels follow a prefix-and-three-digit
' naming scheme, and the nine SetDef arrays follow a matching letter-and-digit scheme. Option
' Strict Off allows late binding and implicit narrowing conversions throughout the file, so type
' mismatches in assignments to these fields surface at run time rather than at compile time.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------
    '
    '	BA-BB受信 シミュレーション
    '
    '-----------------------------------------------------------------------------

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these labels through Handles clauses, and
    ''' assigning a different label to the field moves those handlers to the new instance. The
    ''' labels come in groups of five, with suffixes 0 to 4 under each prefix.
    ''' </summary>
    Friend WithEvents LblBa204 As System.Windows.Forms.Label
    Friend WithEvents LblBa203 As System.Windows.Forms.Label
    Friend WithEvents LblBa202 As System.Windows.Forms.Label
    Friend WithEvents LblBa201 As System.Windows.Forms.Label
    Friend WithEvents LblBa200 As System.Windows.Forms.Label
    Friend WithEvents LblBb004 As System.Windows.Forms.Label
    Friend WithEvents LblBb003 As System.Windows.Forms.Label
    Friend WithEvents LblBb002 As System.Windows.Forms.Label
    Friend WithEvents LblBb001 As System.Windows.Forms.Label
    Friend WithEvents LblBb000 As System.Windows.Forms.Label
    Friend WithEvents LblBb104 As System.Windows.Forms.Label
    Friend WithEvents LblBb103 As System.Windows.Forms.Label
    Friend WithEvents LblBb102 As System.Windows.Forms.Label
    Friend WithEvents LblBb101 As System.Windows.Forms.Label
    Friend WithEvents LblBb100 As System.Windows.Forms.Label
    Friend WithEvents LblBb204 As System.Windows.Forms.Label
    Friend WithEvents LblBb203 As System.Windows.Forms.Label
    Friend WithEvents LblBb202 As System.Windows.Forms.Label
    Friend WithEvents LblBb201 As System.Windows.Forms.Label
    Friend WithEvents LblBb200 As System.Windows.Forms.Label
    Friend WithEvents LblBc104 As System.Windows.Forms.Label
    Friend WithEvents LblBc103 As System.Windows.Forms.Label
    Friend WithEvents LblBc102 As System.Windows.Forms.Label
    Friend WithEvents LblBc101 As System.Windows.Forms.Label
    Friend WithEvents LblBc100 As System.Windows.Forms.Label
    Friend WithEvents LblBc004 As System.Windows.Forms.Label
    Friend WithEvents LblBc003 As System.Windows.Forms.Label
    Friend WithEvents LblBc002 As System.Windows.Forms.Label
    Friend WithEvents LblBc001 As System.Windows.Forms.Label
    Friend WithEvents LblBc000 As System.Windows.Forms.Label
    Friend WithEvents LblBc204 As System.Windows.Forms.Label
    Friend WithEvents LblBc203 As System.Windows.Forms.Label
    Friend WithEvents LblBc202 As System.Windows.Forms.Label
    Friend WithEvents LblBc201 As System.Windows.Forms.Label
    Friend WithEvents LblBc200 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents LblDsp02 As System.Windows.Forms.Label
    Friend WithEvents LblDsp00 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblDsp01 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents RyoukinControl1 As PELROTEC.RyoukinControl
    Friend WithEvents NendoLbl As System.Windows.Forms.Label
    Friend WithEvents NendoBak As System.Windows.Forms.Label
    Friend WithEvents CursorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LblDpA00 As System.Windows.Forms.Label

	'共通

    '固定値
	Private Const MAXGYO As Integer = 7 '最大行数
	Private Const MAXTBL As Integer = 4	'テーブル数
	''' <summary>
	''' MAXCMB is -1, and an array given -1 as its upper bound in Visual Basic has no elements.
	''' </summary>
	Private Const MAXCMB As Integer = -1   'コンボボックス

	Private Const MAXLBP As Integer = 2	'オプション
	''' <summary>
	''' Holds the same value as MAXLBP, 2, as its trailing comment notes, so keep the two equal when
	''' editing either.
	''' </summary>
	Private Const MAXLPA As Integer = 2	'表示グループ # --- MAXLBP

	Private Const MAXLBL As Integer = 13 'ラベル数
	Private Const MAXLBF As Integer = 13 'ファンクションラベル数
	Private Const TotalFieldIndex As Integer = 15  'コマンドボタン数
	''' <summary>
	''' MAXCHK is 0, and an array given 0 as its upper bound in Visual Basic has exactly one
	''' element, not none.
	''' </summary>
	Private Const MAXCHK As Integer = 0   'チェックボタン数

	Private Const LastFunctionKeyIndex As Integer = 11  'ファンクションキー数 + 前，次頁

	''' <summary>
	''' Nine arrays of the shared SetDef structure, named by letter a to c and digit 0 to 2, are
	''' declared without bounds and stay Nothing until something dimensions them.
	''' </summary>
	Private SetTa0() As PELROTEC.BSCSHR.SetDef
	Private SetTa1() As PELROTEC.BSCSHR.SetDef
	Private SetTa2() As PELROTEC.BSCSHR.SetDef
	Private SetTb0() As PELROTEC.BSCSHR.SetDef
	Private SetTb1() As PELROTEC.BSCSHR.SetDef
	Private SetTb2() As PELROTEC.BSCSHR.SetDef
	Private SetTc0() As PELROTEC.BSCSHR.SetDef
	Private SetTc1() As PELROTEC.BSCSHR.SetDef
	Private SetTc2() As PELROTEC.BSCSHR.SetDef

	Private FocusIndex As Integer			'フォーカスコントロール配列Index
	Private FocusName As String			'フォーカスコントロール名
	Private OldInd As Integer			'フォーカスコントロール配列Index
	Private OldNam As String			'フォーカスコントロール名
	Private ProcessingKind As Integer
	''' <summary>
	''' Fields declared with Dim at class level are Private in Visual Basic, so ZENKEY and the other
	''' Dim fields below are no more visible than the Private ones.
	''' </summary>
	Dim ZENKEY As String	 '１つ前の画面キー
	Private Const KAGEN As Integer = 100
	''' <summary>
	''' Long is a 64-bit integer, so these three work prices can hold values beyond the Integer
	''' limit of about 2.1 billion.
	''' </summary>
	Dim WrkPrice0 As Long
	Dim WrkPrice1 As Long
	Dim WrkPrice2 As Long
	Private wACC004 As Integer
	Private FieldIndex As Integer             '左右キーで遷移制御
	Private CursorControl As Integer          '矢印キーでのカーソル移動制御
	Dim RUNEXENM As String
	Dim GCNT As Integer
	Dim JikenKey0 As String
	Dim JikenKey1 As String
	Dim JikenKey2 As String
	Dim JikenKey3 As String
	Private NENJI_KEY As Integer
	''' <summary>
	''' Hashtable is non-generic, so its keys and values are Object, and with Option Strict Off the
	''' values read from it can be used without explicit casts. The field stays Nothing until a
	''' Hashtable is assigned.
	''' </summary>
	Private ctlInpMsg As Hashtable          'INPコントロールのメッセージ設定用
	Private GridWidth As Integer
End Class
