' Declares, for one part of a partial Windows Forms class, the designer-managed controls (numbered
' data text boxes and combo boxes with their labels, a header control and a body panel) along with
' the sizing constants and working fields the class shares. Because the controls are declared
' WithEvents, handlers in the class can attach to them through Handles clauses. The constants and
' arrays only take values when they are assigned.
Imports PELROTEC.BSCSHR
Imports PELROTEC.BSCDBC

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TOTKKAIF
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtDat17 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtDat23 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtDat02 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtDat06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat07 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtDat08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat11 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtDat10 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtDat12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat14 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtDat13 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TxtDat15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat22 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TxtDat01 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' CmbDat03 and TxtDat03 (declared below) share the number 03 but are different controls, so
    ''' the number alone does not pick out one control.
    ''' </summary>
    Friend WithEvents CmbDat03 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtDat19 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
    Friend WithEvents PnlBody As Panel
    Friend WithEvents TxtDat03 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtDat24 As TextBox
    Friend WithEvents CmbDat05 As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtDat25 As TextBox
    Friend WithEvents CmbDat06 As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TxtDat26 As TextBox
    Friend WithEvents CmbDat07 As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TxtDat27 As TextBox
    Friend WithEvents CmbDat08 As ComboBox

    ''' <summary>
    ''' MAXKEY and MAXLBL are -1 while MAXKYA is 0: used as VB array upper bounds, -1 gives an empty
    ''' array and 0 gives a single element.
    ''' </summary>
    Private Const MAXKEY As Integer = -1
    ''' <summary>
    ''' MAXDAT 27 matches the highest numbered text box declared here, TxtDat27, just as MAXCMB 8
    ''' matches CmbDat08.
    ''' </summary>
    Private Const MAXDAT As Integer = 27
    Private Const MAXKYA As Integer = 0
    Private Const MAXCMB As Integer = 8
    Private Const MAXLBL As Integer = -1
    Private Const MAXFKY As Integer = 11

    ''' <summary>
    ''' Key and data sides each get a SetDef array and an Object array, so a definition and a value
    ''' of any type can be kept at the same index.
    ''' </summary>
    Private SetKey() As SetDef
    Private SetDat() As SetDef
    Private WrkKey() As Object
    Private WrkDat() As Object
    Private ctlInpMsg As Hashtable
    ''' <summary>
    ''' FcsInd/FcsNam and OldInd/OldNam form two index-and-name pairs of the same shape.
    ''' </summary>
    Private FcsInd As Integer
    Private FcsNam As String
    Private OldInd As Integer
    Private OldNam As String
    Private SyrKbn As Integer
    Private RUNEXENM As String
    Private CSR_CTL As Integer

End Class
