' Declares the controls, constants and working fields of a Windows Forms form, and overrides
' Dispose so that the container of designer-created components is released together with the form.
' The control fields are left unassigned here and stay Nothing until something creates them. The
' key and data definition arrays, the focus-tracking fields and the message Hashtable are likewise
' only declared, and they need to be created or assigned before they are read.
Imports System.Runtime.InteropServices

''' <summary>
'''  桟管理マスター登録
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TOTMTANF
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring each control WithEvents means that any Handles clause naming the field is attached
    ''' automatically whenever a control is assigned to it, and detached when the field is
    ''' reassigned.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LblFky11 As Label
    Friend WithEvents LblFky10 As Label
    Friend WithEvents LblFky9 As Label
    Friend WithEvents LblFky8 As Label
    Friend WithEvents LblFky7 As Label
    Friend WithEvents LblFky6 As Label
    Friend WithEvents LblFky5 As Label
    Friend WithEvents LblFky4 As Label
    Friend WithEvents LblFky3 As Label
    Friend WithEvents LblFky2 As Label
    Friend WithEvents LblFky1 As Label
    Friend WithEvents LblFky0 As Label
    Friend WithEvents CmdFky0 As Button
    Friend WithEvents CmdFky1 As Button
    Friend WithEvents CmdFky2 As Button
    Friend WithEvents LblMsg0 As Label
    Friend WithEvents CmdFky11 As Button
    Friend WithEvents LblMsg1 As Label
    Friend WithEvents TxtPre As TextBox
    Friend WithEvents CmdFky3 As Button
    Friend WithEvents TxtNxt As TextBox
    Friend WithEvents CmdFky10 As Button
    Friend WithEvents CmdFky4 As Button
    Friend WithEvents CmdFky9 As Button
    Friend WithEvents CmdFky5 As Button
    Friend WithEvents CmdFky8 As Button
    Friend WithEvents CmdFky6 As Button
    Friend WithEvents CmdFky7 As Button
    Friend WithEvents Label99 As Label
    Friend WithEvents TxtKak As TextBox
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtDat00 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CmbDat00 As ComboBox
    Friend WithEvents TxtKey00 As TextBox
    Friend WithEvents LblDat00 As Label
    Friend WithEvents LblBak00 As Label
    Friend WithEvents TxtDat01 As TextBox
    Friend WithEvents LblBak01 As Label
    Friend WithEvents LblDat01 As Label
    Friend WithEvents TxtDat03 As TextBox
    Friend WithEvents LblBak03 As Label
    Friend WithEvents LblDat03 As Label
    Friend WithEvents LblBak02 As Label
    Friend WithEvents LblDat02 As Label
    Friend WithEvents TxtDat02 As TextBox
    Friend WithEvents TxtDat06 As TextBox
    Friend WithEvents TxtDat07 As TextBox
    Friend WithEvents LblDsp04 As Label
    Friend WithEvents LblDsp05 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents LblDsp06 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents LblDsp07 As Label
    Friend WithEvents PnlTop As Panel
    Friend WithEvents PnlBody As Panel
    Friend WithEvents TxtDat29 As TextBox
    Friend WithEvents LblBak29 As Label
    Friend WithEvents LblDat29 As Label
    Friend WithEvents TxtDat28 As TextBox
    Friend WithEvents LblBak28 As Label
    Friend WithEvents LblDat28 As Label

    ''' <summary>
    ''' VB array bounds are inclusive, so an upper bound of 0 still gives one slot, at index 0.
    ''' </summary>
    Const MAXKEY As Integer = 0           'KEY項目数
    Const MAXLBL As Integer = 7
    ''' <summary>
    ''' Both arrays are declared without bounds and so are Nothing until a ReDim or an assignment
    ''' gives them elements.
    ''' </summary>
    Dim SetKey() As PELROTEC.BSCSHR.SetDef       'キー項目定義
    Dim SetDat() As PELROTEC.BSCSHR.SetDef       'デ－タ項目定義



    Dim FcsInd As Integer              'フォーカスインデックス
    Dim FcsNam As String               'フォーカスコントロール名
    Dim OldInd As Integer              'フォーカス退避インデックス
    Dim OldNam As String               'フォーカス退避コントロール名
    Dim CSR_CTL As Integer


    Dim RUNEXENM As String              '自分のEXEプログラム名
    ''' <summary>
    ''' The Hashtable is not created here, and its keys and values are untyped Object, so lookups
    ''' need casts.
    ''' </summary>
    Dim ctlInpMsg As Hashtable   ' Hashtable - コントロール別入力メッセージ領域

    'Form 再定義は、コンポーネント一覧をクリーンアップするために dispose を実行します。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures that the base Form cleanup still runs even if disposing the
        ' component container throws.
        Try
            ' The container is released only on an explicit Dispose call, not when disposing is
            ' False, and it is skipped when no component was ever placed in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
