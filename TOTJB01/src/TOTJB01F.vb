' Declares the controls and class-level state of a Windows Forms form whose class is split into
' partial files. The controls include a row of twelve function-key buttons, CmdFky0 to CmdFky11,
' with matching LblFky labels. There are also key and data text boxes and combo boxes, message
' labels, and top and body panels. Constants give upper indices for control groups, and unsized
' SetDef arrays plus scalar fields hold the form's working state. The SqlClient import lets the
' class name those ADO.NET types without qualifying them.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TOTJB01F
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and
    ''' assigning a new instance to a field moves those handlers to the new object.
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
    Friend WithEvents TxtCsr As TextBox
    Friend WithEvents TxtKak As TextBox
    Friend WithEvents LblFky0 As Label
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
    Friend WithEvents LblSyr As Label
    Friend WithEvents LblKey00 As Label
    Friend WithEvents TxtKey00 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtKey02 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtKey03 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtDat00 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtDat02 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtDat05 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CmbDat00 As ComboBox
    Friend WithEvents CmbDat03 As ComboBox
    Friend WithEvents TxtDat10 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtDat09 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CmbDat04 As ComboBox
    Friend WithEvents TxtDat28 As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents TxtDat06 As TextBox
    Friend WithEvents TxtDtA01 As TextBox
    Friend WithEvents CmbDtA01 As ComboBox
    Friend WithEvents TxtDtA00 As TextBox
    Friend WithEvents CmbDtA00 As ComboBox
    Friend WithEvents LblDsp02 As Label
    Friend WithEvents PnlTop As Panel
    Friend WithEvents PnlBody As Panel

    ''' <summary>
    ''' Read as upper indices rather than counts, MAXFKY = 11 spans the twelve buttons CmdFky0 to
    ''' CmdFky11, and MAXDTA = 1 spans the two pairs TxtDtA00/CmbDtA00 and TxtDtA01/CmbDtA01.
    ''' </summary>
    Private Const MAXKEY As Integer = 4                '#Ver.1.32(JAデータ分離03)
    Private Const MAXDAT As Integer = 33
    Private Const MAXDTA As Integer = 1                '#Ver.1.43(季節労務)
    Private Const MAXCMB As Integer = 3
    Private Const MAXLBL As Integer = 4                '#Ver.1.32(JAデータ分離03)
    Private Const MAXFKY As Integer = 11
    Private Const MAXBTN As Integer = 5
    ''' <summary>
    ''' These arrays are declared without bounds, so each stays Nothing until ReDim gives it a size,
    ''' and indexing one before then throws NullReferenceException.
    ''' </summary>
    Private SetKey() As PELROTEC.BSCSHR.SetDef
    Private SetDat() As PELROTEC.BSCSHR.SetDef
    Private SetDtA() As PELROTEC.BSCSHR.SetDef        '#Ver.1.43(季節労務)
    ''' <summary>
    ''' A Hashtable stores keys and values as Object, so values read from it need a cast back to
    ''' their real type.
    ''' </summary>
    Private ctlInpMsg As System.Collections.Hashtable
    Private OldMNEN As String
    Private OldMNO As String
    Private MS_SW As Integer
    ''' <summary>
    ''' FcsInd/FcsNam and OldInd/OldNam each pair an Integer with a String as two separate fields.
    ''' </summary>
    Private FcsInd As Integer
    Private FcsNam As String
    Private OldInd As Integer
    Private OldNam As String
    Private SyrKbn As Integer                           '#Ver.1.32(JAデータ分離03)
    Private ZENKEY As String                            '#Ver.1.28
    Private OTHER_FLG As Integer                        '#条件に入れない 2023/11/14
    Private ZeiHASU As Integer                          '#A0000012615
    Private CSR_CTL As Integer                          ''#Ver.1.35(カーソル制御)
    Private RUNEXENM As String                          '#Ver.1.43

#Region "IMEのひらがな・カタカナ制御"
    ''' <summary>
    ''' Dim at class level declares a Private field, so these have the same scope as the fields
    ''' above, and the region only groups them in the editor.
    ''' </summary>
    Dim NENJI_KEY As Integer                          '#制限用
    Dim GridWidth As Integer                          '#Ver.1.31(時給通貨)
#End Region

End Class
