' Declares the fields of a designer-generated Windows Forms form: the labels, text box and
' RyoukinControl it shows, fixed size constants, and per-instance working state such as focus
' tracking, key strings and data tab arrays. The fields hold values only until other members of
' the class assign them, and each starts at its type's default.
Imports System
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Math

Imports PELROTEC.BSCSHR
Imports PELROTEC.BSCCLS
Imports BSCINQ1

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CaseBillingForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls. WithEvents lets members of
    ''' the class attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents LblBkA08 As System.Windows.Forms.Label
    Friend WithEvents LblBkA07 As System.Windows.Forms.Label
    Friend WithEvents LblBkA06 As System.Windows.Forms.Label
    Friend WithEvents LblBkA05 As System.Windows.Forms.Label
    Friend WithEvents LblBkA04 As System.Windows.Forms.Label
    Friend WithEvents LblBkA03 As System.Windows.Forms.Label
    Friend WithEvents LblBkA02 As System.Windows.Forms.Label
    Friend WithEvents LblBkA01 As System.Windows.Forms.Label
    Friend WithEvents LblBkA00 As System.Windows.Forms.Label
    Friend WithEvents LblBkC02 As System.Windows.Forms.Label
    Friend WithEvents LblBkB09 As System.Windows.Forms.Label
    Friend WithEvents LblBkB08 As System.Windows.Forms.Label
    Friend WithEvents LblBkB07 As System.Windows.Forms.Label
    Friend WithEvents LblBkB06 As System.Windows.Forms.Label
    Friend WithEvents LblBkB05 As System.Windows.Forms.Label
    Friend WithEvents LblBkB04 As System.Windows.Forms.Label
    Friend WithEvents LblBkB03 As System.Windows.Forms.Label
    Friend WithEvents LblBkB02 As System.Windows.Forms.Label
    Friend WithEvents LblBkB01 As System.Windows.Forms.Label
    Friend WithEvents LblBkB00 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents NendoLbl As System.Windows.Forms.Label
    Friend WithEvents NendoBak As System.Windows.Forms.Label
    ''' <summary>
    ''' Because this RyoukinControl is declared WithEvents, its events can be handled with Handles
    ''' clauses just like the standard labels.
    ''' </summary>
    Friend WithEvents RyoukinControl1 As PELROTEC.RyoukinControl
    Friend WithEvents CursorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LblDpA03 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label

#Region "クラス内定数群"
    ''' <summary>
    ''' Const values are fixed at compile time and shared by every instance, so changing one changes
    ''' every use of it.
    ''' </summary>
    Const MAXTBL As Integer = 9
    Const MaxDataCCount As Integer = 5     'DataTab(C)用
    Const MaxDataDCount As Integer = 2     'DataTab(D)用
    Const MaxPageCount As Integer = 2     'Lblpara用
#End Region

#Region "定義部"

    ''データタブ(A)関連
    Dim SetDat() As SetDef      'データタブセット
    ''' <summary>
    ''' These arrays are declared without bounds, so each stays Nothing until it is given a ReDim or
    ''' an assignment. Indexing one before then throws a NullReferenceException.
    ''' </summary>
    Dim SetDtA() As SetDef
    Dim SetDtB() As SetDef
    Dim SetDtC() As SetDef      'データタブセット
    Dim SetDtD() As SetDef

    ''' <summary>
    ''' The Integer fields here start at 0 and the String fields start at Nothing until code sets
    ''' them.
    ''' </summary>
    Dim _focusIndex As Integer
    Dim _focusName As String
    Dim OldInd As Integer
    Dim OldNam As String
    Dim ComboSelection As Integer
    Dim _comboSelection1 As Integer
    Dim TTK_KEY As String
    Dim ProcessingKind As Integer
    Dim FieldIndex As Integer
    ''' <summary>
    ''' Long is a 64-bit integer, so this value can go beyond the Integer range.
    ''' </summary>
    Dim Ryohi_Tanka As Long
    Dim _cursorControl As Integer      ' 0--> 用途共通

    Dim RUNEXENM As String
    Dim JikenKey0 As String                                     '案件キー
    Dim JikenKey1 As String                                     'データタブセット（下段）
    Dim JikenKey2 As String                                     'データタブセット（上段）
    Dim JikenKey3 As String                                     'データタブセット（予算額）
    Dim NENJI_KEY As Integer                                    '年次キー

#End Region

#Region "作業用変数"
    ''' <summary>
    ''' The Hashtable is declared but not created here, so it stays Nothing until it is assigned.
    ''' Its values come back as Object and must be cast before use.
    ''' </summary>
    Private ctlInpMsg As Hashtable      'メッセージリスト
    Private GridWidth As Integer        'グリッドの幅
#End Region

End Class
