' Declares a designer-generated partial Windows Forms form: its labels, tooltip, two panels and a
' RyoukinControl, followed by fixed size constants and private per-instance state for focus
' tracking, keys and Long work prices.
Imports PELROTEC.BSCSHR

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class BalanceDisplayForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As WithEvents fields, these controls can be bound by Handles clauses, and assigning a new
    ''' instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnlTop As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents RyoukinControl1 As PELROTEC.RyoukinControl
    Friend WithEvents NendoLbl As Label
    Friend WithEvents NendoBak As Label

    Const MAXTB0 As Integer = 4
    ''' <summary>
    ''' Multiplying by 1 keeps MAXTBL equal to MAXTB0, so it is 4.
    ''' </summary>
    Const MAXTBL As Integer = MAXTB0 * 1
    Const MAXCMB As Integer = -1
    Const _maxLabelPageCount As Integer = 2
    Const _maxLpaCount As Integer = 2
    Const MAXLBL As Integer = 13
    Const _maxFieldLabelCount As Integer = 13
    Const _maxButtonCount As Integer = 15
    Const MAXCHK As Integer = 0
    Const MaxFunctionKeys As Integer = 11

    ''' <summary>
    ''' Declared without bounds, these arrays stay Nothing until they are sized or assigned.
    ''' </summary>
    Private SetTa() As SetDef
    Private SetTb() As SetDef
    Private SetTc() As SetDef
    Private ctlInpMsg As Hashtable
    Private _focusIndex As Integer   'F.C.S.Index
    Private _focusName As String    'F.C.S.Control.Name
    ''' <summary>
    ''' A second index and name pair kept alongside the current focus fields above.
    ''' </summary>
    Private OldInd As Integer   'F.C.S.Index
    Private OldNam As String    'F.C.S.Control.Name
    Private ProcessKind As Integer   '処理区分
    Private ZENKEY As String
    Const KAGEN As Integer = 100
    Private WrkPrice0 As Long
    Private WrkPrice1 As Long
    Private WrkPrice2 As Long
    Private _activeIndex As Integer
    Private _cursorControl As Integer
    Private RUNEXENM As String
    Private _gridCount As Integer
    Private JikenKey0 As String
    Private JikenKey1 As String
    Private JikenKey2 As String
    Private JikenKey3 As String
    Private NENJI_KEY As Integer
    Private GridWidth As Integer
End Class
