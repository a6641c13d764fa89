Imports PELROTEC.BSCSHR
Imports PELROTEC
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Imports PELROTEC.BSCUTL
Imports PELROTEC.FileAccessUtility
Imports PELROTEC.MyApp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BoundaryFeeForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblFky11 As System.Windows.Forms.Label
    Friend WithEvents LblFky10 As System.Windows.Forms.Label
    Friend WithEvents LblFky9 As System.Windows.Forms.Label
    Friend WithEvents LblFky8 As System.Windows.Forms.Label
    Friend WithEvents LblFky7 As System.Windows.Forms.Label
    Friend WithEvents LblFky6 As System.Windows.Forms.Label
    Friend WithEvents LblFky5 As System.Windows.Forms.Label
    Friend WithEvents LblFky4 As System.Windows.Forms.Label
    Friend WithEvents LblFky3 As System.Windows.Forms.Label
    Friend WithEvents LblFky2 As System.Windows.Forms.Label
    Friend WithEvents LblFky1 As System.Windows.Forms.Label
    Friend WithEvents CmdFky0 As System.Windows.Forms.Button
    Friend WithEvents CmdFky1 As System.Windows.Forms.Button
    Friend WithEvents CmdFky2 As System.Windows.Forms.Button
    Friend WithEvents LblMsg0 As System.Windows.Forms.Label
    Friend WithEvents CmdFky11 As System.Windows.Forms.Button
    Friend WithEvents LblMsg1 As System.Windows.Forms.Label
    Friend WithEvents TxtPre As System.Windows.Forms.TextBox
    Friend WithEvents CmdFky3 As System.Windows.Forms.Button
    Friend WithEvents NextInput As System.Windows.Forms.TextBox
    Friend WithEvents CmdFky10 As System.Windows.Forms.Button
    Friend WithEvents CmdFky4 As System.Windows.Forms.Button
    Friend WithEvents CmdFky9 As System.Windows.Forms.Button
    Friend WithEvents CmdFky5 As System.Windows.Forms.Button
    Friend WithEvents CmdFky8 As System.Windows.Forms.Button
    Friend WithEvents CmdFky6 As System.Windows.Forms.Button
    Friend WithEvents CmdFky7 As System.Windows.Forms.Button
    Friend WithEvents ConfirmBox As System.Windows.Forms.TextBox
    Friend WithEvents LblFky0 As System.Windows.Forms.Label
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DisplayLabel0 As System.Windows.Forms.Label
    Friend WithEvents DisplayLabel2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DisplayLabel1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtTb208 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb108 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb008 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb207 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb107 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb007 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb206 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb106 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb006 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb205 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb105 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb005 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb204 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb104 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb004 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb203 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb103 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb003 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb202 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb102 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb002 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb201 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb101 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb001 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb200 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb100 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTb000 As System.Windows.Forms.TextBox
    Friend WithEvents LblBb207 As System.Windows.Forms.Label
    Friend WithEvents LblBb107 As System.Windows.Forms.Label
    Friend WithEvents LblBb007 As System.Windows.Forms.Label
    Friend WithEvents LblBb206 As System.Windows.Forms.Label
    Friend WithEvents LblBb106 As System.Windows.Forms.Label
    Friend WithEvents LblBb006 As System.Windows.Forms.Label
    Friend WithEvents LblBb205 As System.Windows.Forms.Label
    Friend WithEvents LblBb105 As System.Windows.Forms.Label
    Friend WithEvents LblBb005 As System.Windows.Forms.Label
    Friend WithEvents LblBb204 As System.Windows.Forms.Label
    Friend WithEvents LblBb104 As System.Windows.Forms.Label
    Friend WithEvents LblBb004 As System.Windows.Forms.Label
    Friend WithEvents LblBb203 As System.Windows.Forms.Label
    Friend WithEvents LblBb103 As System.Windows.Forms.Label
    Friend WithEvents LblBb003 As System.Windows.Forms.Label
    Friend WithEvents LblBb202 As System.Windows.Forms.Label
    Friend WithEvents LblBb102 As System.Windows.Forms.Label
    Friend WithEvents LblBb002 As System.Windows.Forms.Label
    Friend WithEvents LblBb201 As System.Windows.Forms.Label
    Friend WithEvents LblBb101 As System.Windows.Forms.Label
    Friend WithEvents LblBb001 As System.Windows.Forms.Label
    Friend WithEvents LblBb200 As System.Windows.Forms.Label
    Friend WithEvents LblBb100 As System.Windows.Forms.Label
    Friend WithEvents LblBb000 As System.Windows.Forms.Label
    Friend WithEvents LblDtB08 As System.Windows.Forms.Label
    Friend WithEvents LblDtB07 As System.Windows.Forms.Label
    Friend WithEvents LblDtB06 As System.Windows.Forms.Label
    Friend WithEvents LblDtB05 As System.Windows.Forms.Label
    Friend WithEvents VSBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents LblDtB04 As System.Windows.Forms.Label
    Friend WithEvents LblDtB03 As System.Windows.Forms.Label
    Friend WithEvents LblDtB02 As System.Windows.Forms.Label
    Friend WithEvents LblDtB01 As System.Windows.Forms.Label
    Friend WithEvents LblDtB00 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblDtC00 As System.Windows.Forms.Label
    Friend WithEvents LblDtA00 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents SectionCUnitPriceBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents SectionCAdjustBox As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents SectionCQuantityBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents SectionAUnitPriceBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SectionAAdjustBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SectionAQuantityBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnSansyo As System.Windows.Forms.Button
    Friend WithEvents LblBkA02 As System.Windows.Forms.Label
    Friend WithEvents LblBkA01 As System.Windows.Forms.Label
    Friend WithEvents LblBkA00 As System.Windows.Forms.Label
    Friend WithEvents LblBkC02 As System.Windows.Forms.Label
    Friend WithEvents LblBkC01 As System.Windows.Forms.Label
    Friend WithEvents LblBkC00 As System.Windows.Forms.Label
    Friend WithEvents LblBb008 As System.Windows.Forms.Label
    Friend WithEvents LblBb208 As System.Windows.Forms.Label
    Friend WithEvents LblBb108 As System.Windows.Forms.Label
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
    Friend WithEvents NendoLbl As System.Windows.Forms.Label
    Friend WithEvents NendoBak As System.Windows.Forms.Label
    Friend WithEvents RyoukinControl1 As PELROTEC.RyoukinControl

    Const MAXTB0 As Integer = 8
    Const MaxDtACount As Integer = 2
    Const MAXTBB As Integer = 0
    Const MaxDtCCount As Integer = 2
    Const MaxLbpCount As Integer = 2
    Dim SetDtA() As BSCSHR.SetDef
    Dim SetTb0() As BSCSHR.SetDef
    Dim SetTb1() As BSCSHR.SetDef
    Dim SetTb2() As BSCSHR.SetDef
    Dim SetDtC() As BSCSHR.SetDef

    Dim _focusIndex As Integer
    Dim _focusName As String
    Dim OldInd As Integer
    Dim OldNam As String
    Dim _processKind As Integer
    Dim WrkPrice0 As Long
    Dim WrkPrice1 As Long
    Dim WrkPrice2 As Long
    Dim _currentIndex As Integer
    Dim _cursorControl As Integer
    Dim RUNEXENM As String
    Dim JikenKey0 As String
    Dim JikenKey1 As String
    Dim JikenKey2 As String
    Dim JikenKey3 As String
    Dim NENJI_KEY As Integer
    Dim ctlInpMsg As System.Collections.Hashtable
    Dim GridWidth As Integer

End Class
