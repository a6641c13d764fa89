' Shows a report in an embedded preview control and lets the user page through it, zoom, print or
' close it. On load the form fills the zoom list, opens the report file, imports the extra form
' files chosen by the running program's name, applies options and printer settings, and builds the
' preview; any failure in that sequence shows the control's last error and ends the process. The
' page offset nAddPage is derived from the control's version info and is added to every page
' number shown, and used in every navigation bound. curZoom, the ZoomCmb selection and the cZoom
' values share one index, so changing the combo's selection is what applies a zoom.
Option Strict Off
Option Explicit On
Imports PELROTEC.ZALBEFENStart
Imports PELROTEC.BSCPRT
Imports PELROTEC.BSCSHR
Imports PELROTEC.ZALBEFENInfo
Imports System.IO

Public Class BSCPREF

    ''' <summary>
    ''' Parallel to the ZoomCmb items: combo index i maps to cZoom(i), where -1 and -2 are markers
    ''' for fit-to-width and whole page rather than percentages.
    ''' </summary>
    Private cZoom() As Integer     'ズーム指示値配列
    ''' <summary>
    ''' Kept equal to ZoomCmb.SelectedIndex; the zoom buttons step it and write it back to the
    ''' combo, whose change handler applies the zoom.
    ''' </summary>
    Private curZoom As Integer     'ズームコンボインデックス
    Private curPage As Long        'カレントページ

    ''' <summary>
    ''' Either 0 or 1, it is added to the control's page number for display. With 1, the control's
    ''' pages 0 to count-1 are shown as 1 to count.
    ''' </summary>
    Private nAddPage As Integer    'WinPrint用頁加算数（1:増加している[1ページ目は表紙]／0:増加しない）

    Public Sub New()

        '     この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ズームコンボボックス
        Me.ZoomCmb.Items.Add("300%")
        Me.ZoomCmb.Items.Add("250%")
        Me.ZoomCmb.Items.Add("200%")
        Me.ZoomCmb.Items.Add("150%")
        Me.ZoomCmb.Items.Add("100%")
        Me.ZoomCmb.Items.Add("75%")
        Me.ZoomCmb.Items.Add("50%")
        Me.ZoomCmb.Items.Add("25%")
        Me.ZoomCmb.Items.Add("ページ幅を基準")
        Me.ZoomCmb.Items.Add("ページ全体を表示")

        ' ReDim (9) gives ten slots, 0 to 9, matching the ten combo items above in the same order;
        ' adding or reordering an item needs the same change here.
        ReDim cZoom(9)
        cZoom(0) = 300
        cZoom(1) = 250
        cZoom(2) = 200
        cZoom(3) = 150
        cZoom(4) = 100
        cZoom(5) = 75
        cZoom(6) = 50
        cZoom(7) = 25
        cZoom(8) = -1
        cZoom(9) = -2
        ' Index 4 is 100%; setting SelectedIndex raises ZoomCmb_SelectedIndexChanged, which sends
        ' that zoom to the control.
        curZoom = 4
        Me.ZoomCmb.SelectedIndex = curZoom
        Me.Text = G_RPT_TTL

        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        TxtPageCount.Visible = False

        'プレビュー
        With AxWfrControl1
            Dim ret As Integer
            Dim efile As String
            ' Any exception from Open through Create lands in the Catch, which reports the
            ' control's last error message and terminates the program.
            Try
                .SetErrorMode(1)
                .Open(uFileName)
                .Title = G_RPT_TTL

                'ユーザフォーム呼び出し
                If Trim(sFileName) <> "" Then
                    .Import("会社マスタ一覧表", 0, sFileName)
                End If

                ' The program name picks which import files apply: up to 34 mFileNameH entries for
                ' the first group, up to 9 for the second, otherwise the five single mFileName
                ' slots. Each non-blank path is imported under its file name without extension, so
                ' "form1.dat" is imported as "form1".
                Select Case PELROTEC.ZALBEFENStart.ExeArgument.PgName
                    Case "TOTPSEI1", "TOTDZKM1"
                        For i As Integer = 0 To 33    'MAX34回別用
                            If Trim(mFileNameH(i)) <> "" Then
                                efile = IO.Path.GetFileNameWithoutExtension(mFileNameH(i))
                                .Import(efile, 0, mFileNameH(i))
                            End If
                        Next
                    Case "TOTPSEI2B", "TOTPSEI2A", "TOTDZKM2A"
                        For i As Integer = 0 To 8    'MAX9月振替
                            If Trim(mFileNameH(i)) <> "" Then
                                efile = IO.Path.GetFileNameWithoutExtension(mFileNameH(i))
                                .Import(efile, 0, mFileNameH(i))
                            End If
                        Next
                    Case Else
                        If Trim(mFileName) <> "" Then
                            efile = IO.Path.GetFileNameWithoutExtension(mFileName)
                            .Import(efile, 0, mFileName)
                        End If
                        If Trim(mFileName2) <> "" Then
                            efile = IO.Path.GetFileNameWithoutExtension(mFileName2)
                            .Import(efile, 0, mFileName2)
                        End If
                        If Trim(mFileName3) <> "" Then
                            efile = IO.Path.GetFileNameWithoutExtension(mFileName3)
                            .Import(efile, 0, mFileName3)
                        End If
                        If Trim(mFileName4) <> "" Then
                            efile = IO.Path.GetFileNameWithoutExtension(mFileName4)
                            .Import(efile, 0, mFileName4)
                        End If
                        If Trim(mFileName5) <> "" Then
                            efile = IO.Path.GetFileNameWithoutExtension(mFileName5)
                            .Import(efile, 0, mFileName5)
                        End If
                End Select

                .SetOption("PopupMenu", "disable")  'ポップアップメニュー禁止
                .SetOption("ToolBar", "off")  'ツールバーを出さない

                ' Printer defaults are loaded and applied before Create, so the preview is built
                ' with those printer settings.
                LoadPrinterDef()
                PELROTEC.BSCPRT.WonderPrinterSet(AxWfrControl1)

                ret = .Create()
            Catch ex As Exception

                '=========================================================================
                'ﾒｯｾｰｼﾞ   表示終了

                DlgTTL = "印刷エラー"
                DlgMSG = .GetLastErrorMsg()

                DlgMSG = DlgMSG + vbCrLf + vbCrLf + "印刷時、上記のエラーが発生しました。"
                DlgMSG = DlgMSG + vbCrLf + "設定を変更するかまたは、BSCまでご連絡ください。"

                MsgBox(DlgMSG, MsgBoxStyle.Critical, DlgTTL)
                ' Environment.Exit stops the whole process with exit code 0, not only this form.
                Environment.Exit(0)

                '=========================================================================
            End Try
        End With

        '頁印字加算数セット（バージョン別／頁タイトルを表紙扱いにして1頁印刷している場合は、0）

        nAddPage = 1
        ' nAddPage starts at 1 and becomes 0 only when GetVersionInfo(1) is 2 with
        ' GetVersionInfo(4) at least 420, or 3 with at least 136; any other version value keeps 1.
        Select Case AxWfrControl1.GetVersionInfo(1)

            Case 2  'Ver.5
                If AxWfrControl1.GetVersionInfo(4) >= 420 Then  'リリース2.20バージョンより
                    nAddPage = 0
                End If
            Case 3  'Ver.2000
                If AxWfrControl1.GetVersionInfo(4) >= 136 Then  'リリース6.36バージョンより
                    nAddPage = 0
                End If

        End Select

        Me.LblPageCount.Text = (AxWfrControl1.GetPageNo() + nAddPage).ToString & " / " & AxWfrControl1.GetPageCount.ToString
        ' The text box is sized to the label because the two swap places when the page number is
        ' edited.
        TxtPageCount.Width = LblPageCount.Width
        Call Focus_Set(TxtCsr)

    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' When a text box has focus, Escape first puts the current displayed page back into
        ' TxtPageCount, so the LostFocus handler that runs when focus leaves sets the same page
        ' again instead of jumping to the typed value.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.TextBox Then   'ACTIVECONTROLがテキストボックス?

            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Return
                    Call Focus_Set(TxtCsr)
                Case System.Windows.Forms.Keys.Escape
                    TxtPageCount.Text = Val(AxWfrControl1.GetPageNo() + nAddPage)
                    Call Focus_Set(TxtCsr)
                Case Else
            End Select
        Else
            ' Shift or Alt with a letter clicks the matching toolbar button, so shortcuts go
            ' through tlbPrint_ButtonClick exactly like mouse clicks.
            If e.Shift Or e.Alt Then
                Select Case e.KeyCode
                    Case System.Windows.Forms.Keys.P
                        Me.PrintOut.PerformClick()
                    Case System.Windows.Forms.Keys.H
                        Me.HeadPage.PerformClick()
                    Case System.Windows.Forms.Keys.V
                        Me.PreviousPage.PerformClick()
                    Case System.Windows.Forms.Keys.N
                        Me.NextPage.PerformClick()
                    Case System.Windows.Forms.Keys.L
                        Me.LastPage.PerformClick()
                    Case System.Windows.Forms.Keys.I
                        Me.ZoomIn.PerformClick()
                    Case System.Windows.Forms.Keys.O
                        Me.ZoomOut.PerformClick()
                    Case System.Windows.Forms.Keys.C
                        Me.CloseF.PerformClick()
                    Case Else
                End Select
            End If

        End If

    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPageCount.KeyPress

        ' With Resume Next, an error here is skipped, for example if the active control is not a
        ' TextBox and the CType below fails.
        On Error Resume Next
        '----------------------------------------------------------------------------
        '【移送】   KeyPres
        '   エンターキーが押下された場合，TO一覧へカーソルを移動する。
        '   それ以外の場合、入力値のチェックを行う。
        '----------------------------------------------------------------------------


        Select Case e.KeyChar
            Case Chr(System.Windows.Forms.Keys.Enter)
                Call Focus_Set(TxtCsr)
            Case Chr(System.Windows.Forms.Keys.Tab)
                Call Focus_Set(TxtCsr)
            Case Else
                Dim KeyChr As String
                KeyChr = e.KeyChar
                ' Any other character is passed, with the event args, to TxtObj.ChkKpsSub for the
                ' active text box to check.
                Call TxtObj.ChkKpsSub(CType(Me.ActiveControl, System.Windows.Forms.TextBox), 7, 0, KeyChr, e)
        End Select

    End Sub

    Private Sub End_Sub()

        ' The preview control is closed before the form itself is closed.
        AxWfrControl1.Close()

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Close ends the modal preview as Hide did; under Mono, Hide left the calling forms disabled.
        Me.Close()

        cZoom = Nothing

    End Sub

    Private Sub tlbPrint_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintOut.Click, HeadPage.Click, PreviousPage.Click, NextPage.Click, LastPage.Click, ZoomIn.Click, ZoomOut.Click, CloseF.Click

        Call Focus_Set(TxtCsr)

        ' Dispatch is by the sender's control name, resolved late-bound under Option Strict Off,
        ' so renaming a button breaks its Case here.
        Select Case sender.name

            Case "PrintOut"  'CurrentPage
                Call LoadPrinterDef()
                ' Printer settings and the scale option are applied, and the page printed, only
                ' when the dialog returns True.
                If PELROTEC.BSCPRT.ShowDlg(AxWfrControl1.GetPageCount) Then
                    PELROTEC.BSCPRT.WonderPrinterSet(AxWfrControl1)
                    If PELROTEC.BSCSHR.PrtNonScale = 1 Then
                        AxWfrControl1.SetPrintOption("Scale", "none")   '印刷結果を原寸で出力
                    Else
                        AxWfrControl1.SetPrintOption("Scale", "adjust") '印刷結果を拡大・縮小して出力
                    End If
                    PagePrint(Me.AxWfrControl1)
                End If

            Case "HeadPage"  '先頭頁へジャンプ
                ' Control page 1 - nAddPage is always displayed as page 1.
                AxWfrControl1.SetPageNo((1 - nAddPage))  'nAddPage= 0:1頁目 ／ nAddPage= 1:2頁目

                Me.LblPageCount.Text = AxWfrControl1.GetPageNo + nAddPage & " / " & AxWfrControl1.GetPageCount.ToString

            Case "PreviousPage"

                ' With nAddPage 1, on control page 0 the target is -1, below the bound of 0, so
                ' the press does nothing.
                curPage = AxWfrControl1.GetPageNo()
                curPage = curPage - 1
                If curPage >= (1 - nAddPage) Then  'nAddPage= 0:1頁目 ／ nAddPage= 1:2頁目

                    AxWfrControl1.SetPageNo(curPage)
                    Me.LblPageCount.Text = AxWfrControl1.GetPageNo + nAddPage & " / " & AxWfrControl1.GetPageCount.ToString

                End If

            Case "NextPage"

                curPage = AxWfrControl1.GetPageNo()
                curPage = curPage + 1
                ' With 10 pages and nAddPage 1, the last reachable control page is 9, shown as "10
                ' / 10".
                If curPage <= AxWfrControl1.GetPageCount - nAddPage Then
                    AxWfrControl1.SetPageNo(curPage)
                    Me.LblPageCount.Text = AxWfrControl1.GetPageNo + nAddPage & " / " & AxWfrControl1.GetPageCount.ToString
                End If

            Case "LastPage"   '最終頁へジャンプ

                curPage = AxWfrControl1.GetPageCount - nAddPage 'nAddPage= 0:1頁目 ／ nAddPage= 1:2頁目

                AxWfrControl1.SetPageNo(curPage)
                Me.LblPageCount.Text = AxWfrControl1.GetPageNo + nAddPage & " / " & AxWfrControl1.GetPageCount.ToString

            Case "ZoomIn"

                ' From fit-to-width or whole page (8 or 9) the index is reset to 100% (4) and then
                ' stepped, so zooming in lands on 150% (index 3).
                Select Case curZoom
                    Case 0   '300%
                        '何もしない
                    Case 1 To 7  '300%以外は位置を１つ上に
                        curZoom = curZoom - 1
                    Case 8, 9  'ボタンでのズーム指示の場合は、一旦現在の拡大率にする
                        curZoom = 4
                        curZoom = curZoom - 1
                End Select

                ' If the index is unchanged, as at 300%, no change event fires and the zoom stays
                ' as it is.
                Me.ZoomCmb.SelectedIndex = curZoom

            Case "ZoomOut"

                ' Mirror of ZoomIn: from a fit mode, zooming out resets to 100% and lands on 75%
                ' (index 5); at 25% nothing changes.
                Select Case curZoom
                    Case 0 To 6  '25%以外は位置を１つ下に
                        curZoom = curZoom + 1
                    Case 7   '25%
                        '何もしない
                    Case 8, 9  'ボタンでのズーム指示の場合は、一旦現在の拡大率にする
                        curZoom = 4
                        curZoom = curZoom + 1
                End Select

                Me.ZoomCmb.SelectedIndex = curZoom

            Case "CloseF"

                Call End_Sub()

            Case Else
        End Select

    End Sub

    Private Sub ZoomCmb_SelectedIndexChanged(ByVal sender As System.Object,
                                             ByVal e As System.EventArgs) Handles ZoomCmb.SelectedIndexChanged

        Me.curZoom = Me.ZoomCmb.SelectedIndex
        ' The two marker values select the named fit modes; every other entry is passed to the
        ' control as the numeric zoom value.
        Select Case cZoom(curZoom)
            Case -2   'ページ全体
                AxWfrControl1.SetOption("Zoom", "whole")
            Case -1  'ページ幅を基準
                AxWfrControl1.SetOption("Zoom", "adjustwidth")
            Case Else  '各数値
                AxWfrControl1.SetOption("Zoom", cZoom(curZoom))
        End Select

    End Sub

    Private Sub LblPageCount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblPageCount.Click
        ' Clicking the label replaces it with the text box, preloaded with the displayed page
        ' number and selected for typing.
        TxtPageCount.Text = (AxWfrControl1.GetPageNo() + nAddPage).ToString

        TxtPageCount.Visible = True
        Call Focus_Set(TxtPageCount)
        LblPageCount.Visible = False
        Call Sel_Set(TxtPageCount)


    End Sub

    Private Sub TxtPageCount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPageCount.LostFocus

        ' The typed value is converted back to a control page and clamped. With nAddPage 1 and 10
        ' pages, typing 0 gives -1, clamped to 0 and shown as 1; typing 25 gives 24, clamped to 9
        ' and shown as 10. Non-numeric text gives Val 0 and is treated the same as typing 0.
        curPage = Val(TxtPageCount.Text) - nAddPage

        If curPage < (1 - nAddPage) Then
            curPage = (1 - nAddPage)  'nAddPage= 0:1頁目 ／ nAddPage= 1:2頁目
        End If
        If curPage >= AxWfrControl1.GetPageCount() Then
            curPage = (AxWfrControl1.GetPageCount() - nAddPage)  'nAddPage= 0:1頁目 ／ nAddPage= 1:2頁目
        End If

        AxWfrControl1.SetPageNo(curPage)
        Me.LblPageCount.Text = AxWfrControl1.GetPageNo() + nAddPage & " / " & AxWfrControl1.GetPageCount.ToString

        TxtPageCount.Visible = False
        ' The label's colour is reset because hovering over it turned it white.
        LblPageCount.BackColor = TlbPrint.BackColor
        LblPageCount.Visible = True

    End Sub

    Private Sub LblPageCount_MouseMove(ByVal sender As Object,
                                         ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblPageCount.MouseMove

        ' White marks the label as clickable while hovered; MouseLeave and the end of an edit
        ' restore the toolbar colour.
        LblPageCount.BackColor = Color.White

    End Sub
    Private Sub LblPageCount_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblPageCount.MouseLeave

        LblPageCount.BackColor = TlbPrint.BackColor

    End Sub
End Class
