' Builds a screen header: a coloured band, a title label or title image, a right-aligned label,
' and three buttons. Every property setter and each visibility change re-runs Form_Default, so the
' whole layout is rebuilt from the stored fields rather than adjusted step by step. The help
' button chooses a manual page from ZALBEFENStart.ExeArgument and the hosting form's name. The
' account button only forwards its click as AccountBtnClick, so the host decides what happens.
Imports System.ComponentModel
Public Class HeaderControl
    Public Enum eColorMode As Byte
        緑色 = 0
        青色
        赤色
        黄色
    End Enum
    Public Enum eFormType As Byte
        通常画面 = 0
        印刷条件画面
    End Enum
    ''' <summary>
    ''' Raised only from AccountBtn_Click, with this control as the sender.
    ''' </summary>
    Event AccountBtnClick As EventHandler
    <Category("BSCカスタムプロパティ")>
    <Description("ベースとなる色を入力します。")>
    <DefaultValue(eColorMode.緑色)>
    Public Overridable Property ColorMode As eColorMode
        Get
            ' The value is stored as Byte, and the enum is also As Byte, so the conversion back
            ' keeps the number unchanged.
            Return CType(Me._ColorMode, eColorMode)
        End Get
        Set(value As eColorMode)
            Me._ColorMode = value
            Me.Form_Default()
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0, which is green and matches the DefaultValue attribute.
    ''' </summary>
    Private _ColorMode As Byte
    <Category("BSCカスタムプロパティ")>
    <Description("画面タイプを入力します。")>
    <DefaultValue(eFormType.通常画面)>
    Public Overridable Property FormType As eFormType
        Get
            Return CType(Me._FormType, eFormType)
        End Get
        Set(value As eFormType)
            Me._FormType = value
            Me.Form_Default()
        End Set
    End Property
    Private _FormType As Byte
    <Category("BSCカスタムプロパティ")>
    <Description("フォームのタイトルを入力します。")>
    <DefaultValue("画面タイトル")>
    Public Overridable Property FormTitle As String
        Get
            Return Me._FormTitle
        End Get
        Set(value As String)
            Me._FormTitle = value
            Me.Form_Default()
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, so the title label stays blank until a title is assigned.
    ''' </summary>
    Private _FormTitle As String
    <Category("BSCカスタムプロパティ")>
    <Description("フォームのタイトルを入力します。")>
    <DefaultValue("画面タイトル")>
    Public Overridable Property PictureVisible As Boolean
        Get
            Return Me._PictureVisible
        End Get
        Set(value As Boolean)
            Me._PictureVisible = value
            Me.Form_Default()
        End Set
    End Property
    Private _PictureVisible As Boolean = False

    ''' <summary>
    ''' 利用者設定呼び出しボタンを表示するかを取得または設定します。
    ''' </summary>
    ''' <value>利用者設定呼び出しボタンを表示する場合はTrue、表示しない場合はFalseを指定します。</value>
    ''' <returns>現在の表示設定状態を返します。</returns>
    <Category("BSCカスタムプロパティ")>
    <Description("利用者設定呼び出しボタンを表示するかを設定します。")>
    <DefaultValue("False")>
    Public Overridable Property IsVisibleAccountBtn As Boolean
        Get
            Return Me._IsVisibleAccountBtn
        End Get
        Set(value As Boolean)
            Me._IsVisibleAccountBtn = value
            Me.Form_Default()
        End Set
    End Property
    Private _IsVisibleAccountBtn As Boolean = False

    ''' <summary>
    ''' コントロールのロードイベント
    ''' </summary>
    Private Sub HeaderControl_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' コントロールの初期化を行います。
    ''' </summary>
    Private Sub Form_Default()
        Dim Thin_Color As Color
        ' The Byte field can hold a number outside the enum, for example 4 passed through CType,
        ' and Case Else renders that as green.
        Select Case Me._ColorMode
            Case eColorMode.緑色
                Thin_Color = Color.FromArgb(&H21, &H73, &H46)
            Case eColorMode.青色
                Thin_Color = Color.FromArgb(&H21, &H46, &H73)
            Case eColorMode.赤色
                Thin_Color = Color.FromArgb(&H60, &H1C, &H1C)
            Case eColorMode.黄色
                Thin_Color = Color.FromArgb(&H8A, &H80, &H0)
            Case Else
                ' 上記以外の場合は、緑色のまま
                Thin_Color = Color.FromArgb(&H21, &H73, &H46)
        End Select
        ' This single flag drives every vertical offset and font size below.
        Dim ptype As Boolean = (Me._FormType = eFormType.印刷条件画面)

        Me.LblHed99.Left = 0
        Me.LblHed99.Width = Me.Width
        If ptype Then
            ' In print-condition mode the band spans y 36 to 48, and in normal mode y 42 to 58.
            Me.LblHed99.Height = 12
            Me.LblHed99.Top = 36
        Else
            Me.LblHed99.Height = 16
            Me.LblHed99.Top = 42

        End If
        Me.LblHed99.BackColor = Thin_Color
        If ptype Then
            Me.LblHed0.Top = 13
            Me.LblHed0.Font = New Font("BIZ UDPゴシック", 16, FontStyle.Bold Or FontStyle.Italic)

        Else
            Me.LblHed0.Top = 17
            Me.LblHed0.Font = New Font("BIZ UDPゴシック", 18, FontStyle.Bold Or FontStyle.Italic)

        End If
        ' When the image is shown, the title label's text and colour are left as they were.
        If Me._PictureVisible Then
            Me.LblHed0.Visible = False
            Me.TitleImg.Visible = True

        Else
            Me.LblHed0.Visible = True
            Me.LblHed0.Text = Me._FormTitle
            Me.LblHed0.AutoSize = True
            Me.LblHed0.ForeColor = Thin_Color
            Me.TitleImg.Visible = False

        End If
        If ptype Then
            Me.LblHed1.Top = 2
        Else
            Me.LblHed1.Top = 4

        End If
        Me.LblHed1.BackColor = Color.Transparent
        Me.LblHed1.ForeColor = Thin_Color
        ' AutoSize is set before Left is computed, so the width used below fits the current text.
        Me.LblHed1.Font = New Font("BIZ UDゴシック", 12, FontStyle.Bold)
        Me.LblHed1.AutoSize = True
        ' Right-aligns the label 9 px from the edge: with Width 640 and a label width of 100, Left
        ' is 531.
        Me.LblHed1.Left = Me.Width - 9 - Me.LblHed1.Width

        ' Buttons sit at y 20, or at y 24 in print-condition mode.
        Dim ytmp As Integer = 20
        If ptype Then
            ytmp += 4
        End If
        ' ボタン群を配置
        Dim tmpbk As Color = Color.Transparent
        Me.AccountBtn.Visible = Me.IsVisibleAccountBtn
        Me.AccountBtn.Top = ytmp
        Me.AccountBtn.BackColor = tmpbk
        ' The Account position is set even when that button is hidden, so the other two buttons
        ' never move. With Width 640: 640-60-66=514, HardCopy 556, Help 598, ending at
        ' 620.
        Me.AccountBtn.Left = Me.Width - 60 - (Me.HardCopyBtn.Width + Me.HelpBtn.Width + Me.AccountBtn.Width)
        ' Anchoring to the top and right keeps the button row at the same distance from the right
        ' edge when the control is resized, without re-running the layout.
        Me.AccountBtn.Anchor = (AnchorStyles.Top Or AnchorStyles.Right)


        Me.HardCopyBtn.Top = ytmp
        Me.HardCopyBtn.BackColor = tmpbk
        ' Each button starts 20 px after the previous button's right edge.
        Me.HardCopyBtn.Left = Me.AccountBtn.Left + Me.AccountBtn.Width + 20
        Me.HardCopyBtn.Anchor = Me.AccountBtn.Anchor
        Me.HelpBtn.Top = ytmp
        Me.HelpBtn.BackColor = tmpbk
        Me.HelpBtn.Left = Me.HardCopyBtn.Left + Me.HardCopyBtn.Width + 20
        Me.HelpBtn.Anchor = Me.HardCopyBtn.Anchor

    End Sub

    ''' <summary>
    ''' ハードコピーイベント
    ''' </summary>
    Private Sub HardCopyBtn_Click(sender As Object, e As EventArgs) Handles HardCopyBtn.Click
        BSCPRT.HardCopy()
    End Sub

    Private Sub HelpBtn_Click(sender As Object, e As EventArgs) Handles HelpBtn.Click
        'ピクチャーボックス
        Dim fpic As PictureBox = DirectCast(sender, PictureBox)
        Dim fileName As String = "マニュアル.PDF"
        ' Stays 1 when no case below matches.
        Dim pg As Integer = 1
        Dim url As String

        Select Case ZALBEFENStart.ExeArgument.PgName

            Case "TOTJB01"
                ' TopLevelControl yields the form that hosts this header, so one program can map
                ' each of its forms to a different page.
                Select Case fpic.TopLevelControl.Name
                    Case "TOTJB01F"
                        pg = 14
                    Case "TOTJB02F"
                        pg = 19
                    Case "TOTJB03F"
                        pg = 21
                    Case "TOTJB04F"
                        ' Mid is 1-based, so this reads the 10th character. A shorter string gives
                        ' an empty result and selects page 23.
                        If Mid(ZALBEFENStart.ExeArgument.SendCode1, 10, 1) = "0" Then
                            pg = 25
                        Else
                            pg = 23
                        End If
                    Case "TOTJB05F"
                        pg = 27
                    Case "TOTJB06F"
                        pg = 29
                    Case "TOTJB07F"
                        pg = 31
                    Case "TOTJB08F"
                        pg = 33
                    Case "TOTJB09F"
                        pg = 34
                    Case "TOTJB10F"
                        pg = 35
                    Case "TOTJB11F"
                        pg = 37
                End Select
            Case "TOTPSEI"
                pg = 39
            Case "TOTMTTK"
                pg = 47
            Case "TOTMNOC"
                pg = 49
            Case "TOTPPRT1"
                pg = 50
            Case "TOTPPRT2"
                pg = 52
            Case "TOTPPRT3"
                pg = 54
            Case "TOTPPRT4"
                pg = 56
            Case "TOTPPRT5"
                pg = 58
            Case "BSCBACK"
                pg = 61
            Case "BSCREST"
                pg = 62
            Case "TOTBNEN"
                pg = 63
            Case "TOTKKAI"
                pg = 65
            Case "TOTMGIN"
                pg = 68
            Case "TOTMTNT"
                pg = 69
            Case "TOTMMEI"
                pg = 71
            Case "TOTMTAN"
                pg = 73
            Case "TOTMKOM"
                pg = 74
            Case "TOTMSTK"
                pg = 75
            Case "TOTMITD"
                pg = 76
            Case Else
                Select Case fpic.TopLevelControl.Name
                    Case "BSCACCF"
                        pg = 8
                    Case "WELDETIAF"
                        pg = 1
                End Select
        End Select


        ' The quotes keep a path with spaces as one argument. HlpPath is joined directly to the
        ' file name, so it must end with a path separator.
        url = """" & ZALBEFENStart.appSettings.HlpPath & fileName & """"
        Try
            Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start("Acrobat.exe", String.Format("/A page={0} {1}", pg, url))
        Catch ex As Exception
            'EdgeでPDF表示
            System.Diagnostics.Process.Start("msedge", "file://" & ZALBEFENStart.appSettings.HlpPath & fileName & "#page=" & pg)
        End Try

    End Sub

    Private Sub AccountBtn_Click(sender As Object, e As EventArgs) Handles AccountBtn.Click
        ' Passes Me rather than the button, so handlers receive the header control.
        RaiseEvent AccountBtnClick(Me, EventArgs.Empty)
    End Sub

    Private Sub HeaderControl_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        'ActiveControlGotFocusの中で使用した場合
        '共通で表示すべきメニュー部品の表示順序が乱れるためVISIBLE変更時のイベントに変更する
        Me.LblHed1.Text = ZALBEFENStart.MSTKAI.KAI001

        Me.Form_Default()
    End Sub

    Private Sub TitleImg_Click(sender As Object, e As EventArgs) Handles TitleImg.Click
        ' Shows a fixed information box; the extra vbCrLf leaves a blank line between the version
        ' line and the notice lines.
        Dim msgTitle As String = "福太郎"
        Dim msgStyle As MsgBoxStyle = MsgBoxStyle.Information
        Dim msgPrompt As String = "福太郎NEO Version 6.0.5"
        msgPrompt += vbCrLf
        msgPrompt += vbCrLf & "© 2023 Sample Works, Ltd."
        msgPrompt += vbCrLf & "All rights reserved."
        MsgBox(msgPrompt, msgStyle, msgTitle)
    End Sub
End Class
