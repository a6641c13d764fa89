' Declares the state of a Windows Forms data-entry form. It holds designer-managed text boxes,
' labels, a button and a custom control, all declared WithEvents, plus fixed size and index
' constants. It also holds nine arrays of SetDef settings next to nine arrays of entered values,
' and fields for current and previous focus, processing kind, keys and grid display. No field here
' has an initializer. Until assigned, arrays and strings are Nothing, integers are 0 and the
' Boolean is False.
Imports System.Data.SQLite

Imports PELROTEC.BSCLOG
Imports PELROTEC.BSCCON
Imports PELROTEC.BSCSHR

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで生成されたコード "

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls use a letter-plus-two-digit naming pattern. TxtDtE and DataBoxF run from 00 to
    ''' 05, but DataBoxG stops at 04. The label series C, E, F and G each run from 00 to 09. Any
    ''' code that builds these names from a letter and an index must allow for the shorter DataBoxG
    ''' range.
    ''' </summary>
    Friend WithEvents DataBoxF05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtE05 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxG04 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxF04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtE04 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxG03 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxF03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtE03 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxG02 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxF02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtE02 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxG01 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxF01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtE01 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxG00 As System.Windows.Forms.TextBox
    Friend WithEvents DataBoxF00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtE00 As System.Windows.Forms.TextBox
    Friend WithEvents CellLabelG09 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG08 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG07 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG06 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG05 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG04 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG03 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG02 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG01 As System.Windows.Forms.Label
    Friend WithEvents CellLabelG00 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF09 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF08 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF07 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF06 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF05 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF04 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF03 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF02 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF01 As System.Windows.Forms.Label
    Friend WithEvents CellLabelF00 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE09 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE08 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE07 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE06 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE05 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE04 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE03 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE02 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE01 As System.Windows.Forms.Label
    Friend WithEvents CellLabelE00 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC09 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC08 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC07 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC06 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC05 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC04 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC03 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC02 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC01 As System.Windows.Forms.Label
    Friend WithEvents DataLabelC00 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses.
    ''' Assigning a new instance to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents BtnSansyo2 As Button
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents NendoLbl As Label
    Friend WithEvents NendoBak As Label
    Friend WithEvents RyoukinControl1 As PELROTEC.RyoukinControl

#End Region

#Region " 定数定義 "
    ''' <summary>
    ''' MAXTBL_panel2 and MAXTBL_panel3 both hold 9 but are separate constants, so changing one does
    ''' not change the other.
    ''' </summary>
    Private Const MAXTBL_panel2 As Integer = 9
    Private Const MAXTBL_panel3 As Integer = 9
    Private Const MAXDTD As Integer = 3
    Private Const MAXLBP As Integer = 2
    ''' <summary>
    ''' Index 11 is the highest function-key button, CmdFky11. Any renumbering of the
    ''' buttons must keep this value in step.
    ''' </summary>
    Private Const EscapeButtonIndex As Integer = 11
    Private Const KAGEN As Integer = 100
#End Region

    ''' <summary>
    ''' These SetDef arrays are declared without bounds, so each is Nothing until ReDim or an
    ''' assignment gives it a size. Reading Length or an element before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private SetDat() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体
    Private SetDtA() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体
    Private SetDtB() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体
    Private SetDtC() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体
    Private SetDtD() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体
    Private SetDtE() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体
    Private SetDtF() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体
    Private SetDtG() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体
    Private SetDtH() As PELROTEC.BSCSHR.SetDef                    ' 質問設定項目構造体

    ''' <summary>
    ''' 入力データ格納配列
    ''' </summary>
    Private DatValues() As Object
    ''' <summary>
    ''' The lettered value arrays also start as Nothing. Because they are Object arrays, they accept
    ''' any boxed value, so stored element types go unchecked and must be converted when read as a
    ''' specific type.
    ''' </summary>
    Private DtAValues() As Object
    Private DtBValues() As Object
    Private DtCValues() As Object
    Private DtDValues() As Object
    Private DtEValues() As Object
    Private DtFValues() As Object
    Private DtGValues() As Object
    Private DtHValues() As Object

    ''' <summary>
    ''' 現在フォーカス位置インデックス
    ''' </summary>
    Private FocusIndex As Integer                    ' 現在フォーカス位置インデックス
    ''' <summary>
    ''' 現在フォーカス位置名
    ''' </summary>
    Private FocusName As String                      ' 現在フォーカス位置名
    ''' <summary>
    ''' 以前フォーカス位置インデックス
    ''' </summary>
    Private OldInd As Integer                        ' 以前フォーカス位置インデックス
    ''' <summary>
    ''' 以前フォーカス位置名
    ''' </summary>
    Private OldNam As String                         ' 以前フォーカス位置名
    ''' <summary>
    ''' 処理区分
    ''' </summary>
    Private _processingKind As Integer               ' 処理区分
    ''' <summary>
    ''' CurrentRow and CursorControl have no initializer, so both start at 0 until assigned.
    ''' </summary>
    Private CurrentRow As Integer
    Private CursorControl As Integer
    ''' <summary>
    ''' 実行ファイル名
    ''' </summary>
    Private RUNEXENM As String
    ''' <summary>
    ''' The four key strings start as Nothing, so calling String methods on them before assignment
    ''' throws a NullReferenceException.
    ''' </summary>
    Private JikenKey0 As String
    Private JikenKey1 As String
    Private JikenKey2 As String
    Private JikenKey3 As String

    ''' <summary>
    ''' NENJI_KEY is an Integer, unlike the String keys above, so it starts at 0 rather than
    ''' Nothing.
    ''' </summary>
    Private NENJI_KEY As Integer

    ''' <summary>
    ''' メッセージ定義ハッシュテーブル
    ''' </summary>
    Private ctlInpMsg As Hashtable               ' メッセージ定義ハッシュテーブル

    ''' <summary>
    ''' GridWidth starts at 0 until assigned, so any layout arithmetic that uses it before then
    ''' works with a zero width.
    ''' </summary>
    Private GridWidth As Integer

    ''' <summary>
    ''' GridBarSw starts as False until it is assigned.
    ''' </summary>
    Private GridBarSw As Boolean

End Class
