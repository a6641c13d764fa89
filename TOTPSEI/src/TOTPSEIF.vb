' Declares a Windows Forms window's controls (text boxes in C, F and G series, labels, a grid, a
' panel, a button and a check box) together with private fields that keep per-form state between
' event handlers. Being Partial, any other TOTPSEIF declarations compile into this same class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TOTPSEIF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reference-type fields start as Nothing, so this container stays Nothing until something is
    ''' assigned to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets this class's methods attach to each control's events through Handles
    ''' clauses, and assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents TxtTbC05 As TextBox
    Friend WithEvents TxtTbF05 As TextBox
    Friend WithEvents TxtTbC04 As TextBox
    Friend WithEvents TxtTbF04 As TextBox
    Friend WithEvents TxtTbC03 As TextBox
    Friend WithEvents TxtTbF03 As TextBox
    Friend WithEvents TxtTbC02 As TextBox
    Friend WithEvents TxtTbF02 As TextBox
    Friend WithEvents TxtTbC01 As TextBox
    Friend WithEvents TxtTbF01 As TextBox
    Friend WithEvents TxtTbC00 As TextBox
    Friend WithEvents TxtTbF00 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtTbG09 As TextBox
    Friend WithEvents TxtTbG08 As TextBox
    Friend WithEvents TxtTbG07 As TextBox
    Friend WithEvents TxtTbG06 As TextBox
    Friend WithEvents TxtTbG05 As TextBox
    Friend WithEvents TxtTbG04 As TextBox
    Friend WithEvents TxtTbG03 As TextBox
    Friend WithEvents TxtTbG02 As TextBox
    Friend WithEvents TxtTbG01 As TextBox
    Friend WithEvents TxtTbG00 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents LblDat01 As Label
    Friend WithEvents GridView1 As DataGridView
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblAlert As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents LblFky4 As Label
    Friend WithEvents CmdFky4 As Button
    Friend WithEvents ChkBox03 As CheckBox

    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until they are sized or assigned, so code that
    ''' indexes them must allocate them first.
    ''' </summary>
    Private SetDat() As PELROTEC.BSCSHR.SetDef
    Private SetTbl() As PELROTEC.BSCSHR.SetDef

    ''' <summary>
    ''' Integers start at 0 and Strings at Nothing, so FocusIndex and OldInd begin equal.
    ''' </summary>
    Private FocusIndex As Integer
    Private FocusName As String
    Private OldInd As Integer
    Private OldNam As String

    Private CursorControlState As Integer
    Private RUNEXENM As String
    Private SelectedComboIndex As Integer
    Private SelectedComboIndex2 As Integer
    Private BillingDate As String

    Private FormFlag As Integer

    ''' <summary>
    ''' Dim at class level makes a Private field, and the Hashtable stays Nothing until it is
    ''' created.
    ''' </summary>
    Dim ctlInpMsg As Hashtable
End Class
