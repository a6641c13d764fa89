' Declares the designer-side state of a Windows Forms form: fixed sizes for its grid, labels,
' buttons and function keys, four table-definition arrays, and fields that track the current and
' previous focused control, key strings and work amounts.
Imports System.ComponentModel
Imports PELROTEC
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FeeEntryForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The four header labels are declared WithEvents, so methods of this class can attach to their
    ''' events through Handles clauses.
    ''' </summary>
    Friend WithEvents HeaderLabel1 As Label
    Friend WithEvents HeaderLabel0 As Label
    Friend WithEvents HeaderLabel3 As Label
    Friend WithEvents HeaderLabel2 As Label

    '定数
    Private Const MaxLines As Integer = 7                       'グリッドの行数
    Private Const MAXTBL As Integer = 3                        'テーブルのカラム行数
    Private Const MAXTBL2 As Integer = 1                        'テーブルのカラム行数
    ''' <summary>
    ''' Used as an upper bound, -1 gives an empty range: a loop 0 To MAXCMB runs no iterations, and
    ''' an array sized with it has no elements.
    ''' </summary>
    Private Const MAXCMB As Integer = -1                        'コンボの行数
    Private Const MaxPrefixLabels As Integer = 2                '１ページあたりの明細数
    Private Const MaxPanelLabels As Integer = 2                 '１ページの明細数
    Private Const MAXLBL As Integer = 13                        'ラベル数 
    Private Const MaxFieldLabels As Integer = 13                'フォーカスラベル数 
    Private Const MaxButtons As Integer = 15                    'ボタン数
    Private Const MAXCHK As Integer = 0                         'チェック数
    Private Const FunctionKeyLastIndex As Integer = 11          'Fキー数

    'テーブル
    Private SetTa() As BSCSHR.SetDef                         'テーブル定義
    ''' <summary>
    ''' Like SetTa, these arrays are declared without bounds, so each stays Nothing until it is
    ''' dimensioned.
    ''' </summary>
    Private SetTb() As BSCSHR.SetDef                         'テーブル定義
    Private SetTc() As BSCSHR.SetDef                         'テーブル定義
    Private SetTd() As BSCSHR.SetDef                         'テーブル定義

    '作業テーブル

    Private ctlInpMsg As Hashtable                              '入力チェックメッセージ

    Private _focusIndex As Integer                              'フォーカスコントロールインデックス
    Private _focusName As String                                'フォーカスコントロール名
    ''' <summary>
    ''' OldInd and OldNam are the prior-focus pair to _focusIndex and _focusName, and all four start
    ''' at 0 or Nothing.
    ''' </summary>
    Private OldInd As Integer                                   'フォーカスコントロールインデックス 1つまえ
    Private OldNam As String                                    'フォーカスコントロール名 1つまえ
    Private SyrKbn As Integer                                   ':1は照会なし
    Private ZENKEY As String                                    ':先頭キー内容

    Private Const KAGEN As Integer = 100
    Private WrkTanka0 As Long
    Private WrkTanka1 As Long
    Private WrkTanka2 As Long
    Private WrkTanka3 As Long

    Private CurrentIndex As Integer

    'キーコード
    Private _cursorControl As Integer

    Private RUNEXENM As String                                        'キーコード

    Private _rowCount As Integer

    ''' <summary>
    ''' These four key strings start as Nothing, and VB's = operator treats Nothing as equal to an
    ''' empty string when they are compared.
    ''' </summary>
    Private JikenKey0 As String
    Private JikenKey1 As String
    Private JikenKey2 As String
    Private JikenKey3 As String

    Private NENJI_KEY As Integer                                '年次 0 or 1

    Private GridWidth As Integer                                'グリッド幅、縦スクロールバー有無判定用
End Class
