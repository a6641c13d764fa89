' Declares the designer-managed part of a Windows Forms form: its labels, buttons, list boxes,
' radio buttons, combo box, text boxes and grid, plus private fields holding form state. Dispose
' frees the designer's component container before the base form cleans itself up. The control
' fields are declared WithEvents so that handlers can bind to them through Handles clauses. The
' fields below the controls are plain state that starts at Nothing, 0 or an empty reference until
' code assigns it.
Imports PELROTEC.BSCSHR
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BillingSearchForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees that MyBase.Dispose runs even if disposing the container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), not on
            ' finalization, and only when a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field raises its control's events to any method that names it in a Handles
    ''' clause.
    ''' </summary>
    Friend WithEvents LblFky5 As System.Windows.Forms.Label
    Friend WithEvents LblFky4 As System.Windows.Forms.Label
    Friend WithEvents LblFky3 As System.Windows.Forms.Label
    Friend WithEvents LblFky2 As System.Windows.Forms.Label
    Friend WithEvents LblFky1 As System.Windows.Forms.Label
    Friend WithEvents LblFky0 As System.Windows.Forms.Label
    Friend WithEvents CmdFky0 As System.Windows.Forms.Button
    Friend WithEvents CmdFky1 As System.Windows.Forms.Button
    Friend WithEvents CmdFky2 As System.Windows.Forms.Button
    Friend WithEvents LblMsg0 As System.Windows.Forms.Label
    Friend WithEvents CmdFky11 As System.Windows.Forms.Button
    Friend WithEvents LblMsg1 As System.Windows.Forms.Label
    Friend WithEvents TxtPre As System.Windows.Forms.TextBox
    Friend WithEvents CmdFky3 As System.Windows.Forms.Button
    Friend WithEvents NextPageBox As System.Windows.Forms.TextBox
    Friend WithEvents CmdFky10 As System.Windows.Forms.Button
    Friend WithEvents CmdFky4 As System.Windows.Forms.Button
    Friend WithEvents CmdFky9 As System.Windows.Forms.Button
    Friend WithEvents CmdFky5 As System.Windows.Forms.Button
    Friend WithEvents CmdFky8 As System.Windows.Forms.Button
    Friend WithEvents CmdFky6 As System.Windows.Forms.Button
    Friend WithEvents CmdFky7 As System.Windows.Forms.Button
    Friend WithEvents GridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbDat00 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents SelectedList As System.Windows.Forms.ListBox
    Friend WithEvents NonSelectedList As System.Windows.Forms.ListBox
    Friend WithEvents CmdLast As System.Windows.Forms.Button
    Friend WithEvents CmdFirst As System.Windows.Forms.Button
    Friend WithEvents CmdDown As System.Windows.Forms.Button
    Friend WithEvents CmdUp As System.Windows.Forms.Button
    Friend WithEvents CmdLeftAll As System.Windows.Forms.Button
    Friend WithEvents CmdRightAll As System.Windows.Forms.Button
    Friend WithEvents CmdLeft As System.Windows.Forms.Button
    Friend WithEvents CmdRight As System.Windows.Forms.Button
    Friend WithEvents RdoDat07 As System.Windows.Forms.RadioButton
    Friend WithEvents RdoDat04 As System.Windows.Forms.RadioButton
    Friend WithEvents RdoDat01 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' SetDat is declared as an array with no size, so it stays Nothing until an array is assigned.
    ''' </summary>
    Private SetDat As PELROTEC.BSCSHR.SetDef()
    Private _focusIndex As Integer '0:明細
    Private _focusName As String
    Private OldInd As Integer '0:明細
    Private OldNam As String
    Private _cursorControl As Integer
    Private RUNEXENM As String
    '運用票取得用
    Private StartNo As String
    Private EndNo As String
    '印刷用
    Private IraiName As String
    Private IraiCmbValue As Integer
    Private StartZyutaku As String
    Private EndZyutaku As String
    Private StartSinsei As String
    Private EndSinsei As String
    Private StartSeikyu As String
    Private EndSeikyu As String
    Private StartDaiZyu As String
    Private EndDaiZyu As String
    ''' <summary>
    ''' As Long fields, MinMoney and MaxMoney both default to 0 until they are set.
    ''' </summary>
    Private MinMoney As Long
    Private MaxMoney As Long
    Private StartSyoukaiCd As String
    Private EndSyoukaiCd As String
    Private StartSasidasiCd As String
    Private EndSasidasiCd As String
    Private HouzinValue As Integer
    ''' <summary>
    ''' 印刷用
    ''' </summary>
    ''' <remarks></remarks>
    Public PrintIndex As Integer

    ''' <summary>
    ''' The Hashtable holds untyped keys and values, and reads from it need casts; it is Nothing
    ''' until an instance is created.
    ''' </summary>
    Private ctlInpMsg As Hashtable
    Private GridWidth As Integer
    ''' <summary>
    ''' vsBar is not declared WithEvents, so its events can be handled only through AddHandler, not
    ''' through Handles.
    ''' </summary>
    Private vsBar As System.Windows.Forms.VScrollBar

End Class
