' Declares the controls, sizing constants and private working state of a Windows Forms screen, as
' one part of a Partial class that inherits Form. Function-key buttons with matching labels,
' message labels, numbered text boxes and labels, a vertical scroll bar, a tab control and two
' PELROTEC custom controls are Friend WithEvents fields, so Handles clauses anywhere in the class
' can bind to their events. The constants give the bounds of the numbered controls. The private
' fields hold focus tracking, keys and setting arrays that the form's methods share. Option Strict
' Off lets that code use late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TOTJB11F
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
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
    ''' <summary>
    ''' CmdFky0 through CmdFky11 are twelve buttons, paired by suffix with LblFky0 through LblFky11;
    ''' the highest suffix equals MAXFKY, so a zero-based index from 0 to MAXFKY reaches each pair.
    ''' </summary>
    Friend WithEvents CmdFky0 As System.Windows.Forms.Button
    Friend WithEvents CmdFky1 As System.Windows.Forms.Button
    Friend WithEvents CmdFky2 As System.Windows.Forms.Button
    Friend WithEvents LblMsg0 As System.Windows.Forms.Label
    Friend WithEvents CmdFky11 As System.Windows.Forms.Button
    Friend WithEvents LblMsg1 As System.Windows.Forms.Label
    Friend WithEvents TxtPre As System.Windows.Forms.TextBox
    Friend WithEvents CmdFky3 As System.Windows.Forms.Button
    Friend WithEvents TxtNxt As System.Windows.Forms.TextBox
    Friend WithEvents CmdFky10 As System.Windows.Forms.Button
    Friend WithEvents CmdFky4 As System.Windows.Forms.Button
    Friend WithEvents CmdFky9 As System.Windows.Forms.Button
    Friend WithEvents CmdFky5 As System.Windows.Forms.Button
    Friend WithEvents CmdFky8 As System.Windows.Forms.Button
    Friend WithEvents CmdFky6 As System.Windows.Forms.Button
    Friend WithEvents CmdFky7 As System.Windows.Forms.Button
    Friend WithEvents TxtKak As System.Windows.Forms.TextBox
    Friend WithEvents LblFky0 As System.Windows.Forms.Label
    ''' <summary>
    ''' HeaderControl1 and RyoukinControl1 are types from the PELROTEC namespace rather than
    ''' standard Windows Forms controls.
    ''' </summary>
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
    Friend WithEvents LblDsp02 As System.Windows.Forms.Label
    Friend WithEvents LblDsp00 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblDsp01 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblDpA00 As System.Windows.Forms.Label
    Friend WithEvents LblDpA02 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblDpA01 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblDtA14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rows 13 and 14 each have a TxtDat, TxtDtA and TxtDtB text box plus an LblDtA label, and 14
    ''' is also the value of MAXTBL.
    ''' </summary>
    Friend WithEvents TxtDtB14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat14 As System.Windows.Forms.TextBox
    Friend WithEvents LblDtA13 As System.Windows.Forms.Label
    Friend WithEvents TxtDtB13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat13 As System.Windows.Forms.TextBox
    Friend WithEvents LblBak14 As System.Windows.Forms.Label
    Friend WithEvents LblBak00 As System.Windows.Forms.Label
    Friend WithEvents LblBkA12 As System.Windows.Forms.Label
    Friend WithEvents LblBkA11 As System.Windows.Forms.Label
    Friend WithEvents LblBkA10 As System.Windows.Forms.Label
    Friend WithEvents LblBkA09 As System.Windows.Forms.Label
    Friend WithEvents LblBkA08 As System.Windows.Forms.Label
    Friend WithEvents LblBkA07 As System.Windows.Forms.Label
    Friend WithEvents LblBkA06 As System.Windows.Forms.Label
    Friend WithEvents LblBkA05 As System.Windows.Forms.Label
    Friend WithEvents LblBkA04 As System.Windows.Forms.Label
    Friend WithEvents LblBkA03 As System.Windows.Forms.Label
    Friend WithEvents LblBkA02 As System.Windows.Forms.Label
    Friend WithEvents LblBkA01 As System.Windows.Forms.Label
    Friend WithEvents LblBkA00 As System.Windows.Forms.Label
    Friend WithEvents LblBkB12 As System.Windows.Forms.Label
    Friend WithEvents LblBkB11 As System.Windows.Forms.Label
    Friend WithEvents LblBkB10 As System.Windows.Forms.Label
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
    Friend WithEvents LblBkC00 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents VSBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents NendoLbl As System.Windows.Forms.Label
    Friend WithEvents NendoBak As System.Windows.Forms.Label
    Friend WithEvents RyoukinControl1 As PELROTEC.RyoukinControl
    Friend WithEvents TxtCsr As System.Windows.Forms.TextBox

#Region "定数定義"
    Const MAXGYO As Integer = 99 '全行数
    Const MAXTBL As Integer = 14 'GRID縦行数
    ''' <summary>
    ''' With a value of 0, a zero-based range from 0 to MAXDTC covers exactly one column.
    ''' </summary>
    Const MAXDTC As Integer = 0  'GRID横列数
    ''' <summary>
    ''' Its value of 2 equals the highest suffix of LblDsp00–LblDsp02 and LblDpA00–LblDpA02,
    ''' whatever the trailing comment says.
    ''' </summary>
    Const MAXLBP As Integer = 2  'GRID縦行数
    ''' <summary>
    ''' Zero-based, so it spans the twelve function-key slots 0 to 11.
    ''' </summary>
    Const MAXFKY As Integer = 11 'FUNCTIONキー

#End Region

#Region "＜宣言部＞"

    '----------------------
    '画面項目データ
    '----------------------

    '画面制御項目
    Private GridWidth As Integer

    '----------------------
    '内部変数宣言
    '----------------------
    Private SetDat() As PELROTEC.BSCSHR.SetDef
    ''' <summary>
    ''' SetDtA, SetDtB and SetDtC, like SetDat above, are declared without a size, so each stays
    ''' Nothing until it is dimensioned, and indexing one before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private SetDtA() As PELROTEC.BSCSHR.SetDef
    Private SetDtB() As PELROTEC.BSCSHR.SetDef
    Private SetDtC() As PELROTEC.BSCSHR.SetDef

    ''' <summary>
    ''' FcsInd and FcsNam keep an index together with a name, so the two should be updated together;
    ''' they start as 0 and Nothing.
    ''' </summary>
    Private FcsInd As Integer
    Private FcsNam As String

    ''' <summary>
    ''' OldInd and OldNam mirror the FcsInd and FcsNam pair with the same types and start values.
    ''' </summary>
    Private OldInd As Integer
    Private OldNam As String

    Private SyrKbn As Integer

    Private TTK_KEY As String  'テーブルキー
    ''' <summary>
    ''' An Integer, so it starts at 0 until it is set.
    ''' </summary>
    Private CSR_CTL As Integer '行ポジション

    Private RUNEXENM As String 'RUN_EXE_NAME


    ''' <summary>
    ''' JikenKey0 through JikenKey3 are four string slots that stay Nothing until assigned, so code
    ''' that reads them should allow for that.
    ''' </summary>
    Private JikenKey0 As String      'ＰＲＧ中に使用するキー格納用
    Private JikenKey1 As String
    Private JikenKey2 As String
    Private JikenKey3 As String

    Private NENJI_KEY As Integer

    ''' <summary>
    ''' At class level Dim declares a Private field; no Hashtable is created here, so ctlInpMsg is
    ''' Nothing until one is assigned.
    ''' </summary>
    Dim ctlInpMsg As Collections.Hashtable

#End Region

End Class
