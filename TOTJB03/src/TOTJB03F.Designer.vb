<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TOTJB03F
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    'The frame of TOTJB02F: header, case line (PnlTop), fee panel and tabs (PnlBody), entry grid (Panel2), keys (Panel1).
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOTJB03F))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnSansyo = New System.Windows.Forms.Button()
        Me.CmdFky0 = New System.Windows.Forms.Button()
        Me.CmdFky1 = New System.Windows.Forms.Button()
        Me.CmdFky2 = New System.Windows.Forms.Button()
        Me.CmdFky3 = New System.Windows.Forms.Button()
        Me.CmdFky4 = New System.Windows.Forms.Button()
        Me.CmdFky5 = New System.Windows.Forms.Button()
        Me.CmdFky6 = New System.Windows.Forms.Button()
        Me.CmdFky7 = New System.Windows.Forms.Button()
        Me.CmdFky8 = New System.Windows.Forms.Button()
        Me.CmdFky9 = New System.Windows.Forms.Button()
        Me.CmdFky10 = New System.Windows.Forms.Button()
        Me.CmdFky11 = New System.Windows.Forms.Button()
        Me.LblFky0 = New System.Windows.Forms.Label()
        Me.LblFky1 = New System.Windows.Forms.Label()
        Me.LblFky2 = New System.Windows.Forms.Label()
        Me.LblFky3 = New System.Windows.Forms.Label()
        Me.LblFky4 = New System.Windows.Forms.Label()
        Me.LblFky5 = New System.Windows.Forms.Label()
        Me.LblFky6 = New System.Windows.Forms.Label()
        Me.LblFky7 = New System.Windows.Forms.Label()
        Me.LblFky8 = New System.Windows.Forms.Label()
        Me.LblFky9 = New System.Windows.Forms.Label()
        Me.LblFky10 = New System.Windows.Forms.Label()
        Me.LblFky11 = New System.Windows.Forms.Label()
        Me.LblMsg0 = New System.Windows.Forms.Label()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        Me.LblBkA00 = New System.Windows.Forms.Label()
        Me.LblBkA01 = New System.Windows.Forms.Label()
        Me.LblBkA02 = New System.Windows.Forms.Label()
        Me.LblBkA03 = New System.Windows.Forms.Label()
        Me.LblBkA04 = New System.Windows.Forms.Label()
        Me.LblBkA05 = New System.Windows.Forms.Label()
        Me.LblBkA06 = New System.Windows.Forms.Label()
        Me.LblBkB00 = New System.Windows.Forms.Label()
        Me.LblBkB01 = New System.Windows.Forms.Label()
        Me.LblBkB02 = New System.Windows.Forms.Label()
        Me.LblBkB03 = New System.Windows.Forms.Label()
        Me.LblBkB04 = New System.Windows.Forms.Label()
        Me.LblBkB05 = New System.Windows.Forms.Label()
        Me.LblDtC00 = New System.Windows.Forms.Label()
        Me.LblDtC01 = New System.Windows.Forms.Label()
        Me.LblDtC02 = New System.Windows.Forms.Label()
        Me.LblDtC03 = New System.Windows.Forms.Label()
        Me.LblDsp00 = New System.Windows.Forms.Label()
        Me.LblDsp01 = New System.Windows.Forms.Label()
        Me.LblDsp02 = New System.Windows.Forms.Label()
        Me.LblDpA00 = New System.Windows.Forms.Label()
        Me.LblDpA01 = New System.Windows.Forms.Label()
        Me.LblDpA02 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.NendoLbl = New System.Windows.Forms.Label()
        Me.NendoBak = New System.Windows.Forms.Label()
        Me.TxtPre = New System.Windows.Forms.TextBox()
        Me.TxtNxt = New System.Windows.Forms.TextBox()
        Me.TxtKak = New System.Windows.Forms.TextBox()
        Me.TxtDtA00 = New System.Windows.Forms.TextBox()
        Me.TxtDtA01 = New System.Windows.Forms.TextBox()
        Me.TxtDtA02 = New System.Windows.Forms.TextBox()
        Me.TxtDtA03 = New System.Windows.Forms.TextBox()
        Me.TxtDtA04 = New System.Windows.Forms.TextBox()
        Me.TxtDtA05 = New System.Windows.Forms.TextBox()
        Me.TxtDtA06 = New System.Windows.Forms.TextBox()
        Me.TxtDtB00 = New System.Windows.Forms.TextBox()
        Me.TxtDtB01 = New System.Windows.Forms.TextBox()
        Me.TxtDtB02 = New System.Windows.Forms.TextBox()
        Me.TxtDtB03 = New System.Windows.Forms.TextBox()
        Me.TxtDtB04 = New System.Windows.Forms.TextBox()
        Me.TxtDtB05 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.SuspendLayout()
        Dim Gothic12 As New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Dim HeadBack As System.Drawing.Color = System.Drawing.Color.FromArgb(192, 255, 192)
        '
        'Heads of the case line, the grid's columns and rows: label, caption, x, y, width, height
        '
        Dim Heads(,) As Object = {{Label6, "受 付 番 号", 12, 6, 118, 23}, {Label4, "依頼者氏名", 237, 6, 118, 23}, {Label8, "地 域 区 分", 640, 6, 118, 23},
            {Label20, "登 記 名", 73, 5, 103, 23}, {Label10, "小　　計", 433, 5, 108, 23},
            {Label2, "画地調整（分筆型）", 10, 45, 150, 23}, {Label3, "筆　数", 159, 45, 100, 23}, {Label5, "分筆後筆数", 258, 45, 100, 23},
            {Label7, "加 減 率", 357, 45, 100, 23}, {Label9, "単　価", 456, 45, 100, 23}, {Label14, "報 酬 額", 555, 45, 100, 23},
            {Label15, "基　本", 10, 67, 150, 28}, {Label16, "加 算 区 画", 10, 94, 150, 28},
            {Label17, "画 地 調 整", 10, 140, 150, 23}, {Label18, "筆　数", 159, 140, 100, 23},
            {Label19, "加 減 率", 357, 140, 100, 23}, {Label21, "単　価", 456, 140, 100, 23}, {Label22, "報 酬 額", 555, 140, 100, 23},
            {Label23, "基　本", 10, 162, 150, 28}, {Label24, "加 算 区 画", 10, 189, 150, 28}}
        For i As Integer = 0 To Heads.GetUpperBound(0)
            With CType(Heads(i, 0), System.Windows.Forms.Label)
                .BackColor = HeadBack
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = Gothic12
                .ForeColor = System.Drawing.Color.Blue
                .Text = Heads(i, 1)
                .Location = New System.Drawing.Point(Heads(i, 2), Heads(i, 3))
                .Size = New System.Drawing.Size(Heads(i, 4), Heads(i, 5))
                .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            End With
        Next
        '
        'Shown values: case number, client, area; registration name and total
        '
        Dim Shows(,) As Object = {{LblDsp00, "LblDsp00", 131, 6, 105}, {LblDsp01, "LblDsp01", 356, 6, 272}, {LblDsp02, "LblDsp02", 759, 6, 119},
            {LblDpA01, "LblDpA01", 178, 5, 250}, {LblDpA02, "LblDpA02", 543, 5, 114}}
        For i As Integer = 0 To Shows.GetUpperBound(0)
            With CType(Shows(i, 0), System.Windows.Forms.Label)
                .Name = Shows(i, 1)
                .BackColor = System.Drawing.Color.White
                .BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                .Location = New System.Drawing.Point(Shows(i, 2), Shows(i, 3))
                .Size = New System.Drawing.Size(Shows(i, 4), 23)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With
        Next
        Me.LblDpA02.ForeColor = System.Drawing.Color.Green
        Me.LblDpA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblDpA00.Name = "LblDpA00"
        Me.LblDpA00.BackColor = HeadBack
        Me.LblDpA00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA00.Location = New System.Drawing.Point(3, 3)
        Me.LblDpA00.Size = New System.Drawing.Size(58, 26)
        Me.LblDpA00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Entry grid: each box lies in its frame label (LblBk*); columns 筆数, 分筆後筆数, 加減率, 単価 at x = 159 + 99 * column
        '
        Dim Boxes() As System.Windows.Forms.TextBox = {TxtDtA00, TxtDtA01, TxtDtA02, TxtDtA03, TxtDtA04, TxtDtA05, TxtDtA06, TxtDtB00, TxtDtB01, TxtDtB02, TxtDtB03, TxtDtB04, TxtDtB05}
        Dim Frames() As System.Windows.Forms.Label = {LblBkA00, LblBkA01, LblBkA02, LblBkA03, LblBkA04, LblBkA05, LblBkA06, LblBkB00, LblBkB01, LblBkB02, LblBkB03, LblBkB04, LblBkB05}
        Dim Cols() As Integer = {0, 1, 2, 3, 0, 2, 3, 0, 2, 3, 0, 2, 3}
        Dim Rows() As Integer = {67, 67, 67, 67, 94, 94, 94, 162, 162, 162, 189, 189, 189}
        For i As Integer = 0 To 12
            With Boxes(i)
                .Name = If(i < 7, "TxtDtA" & Format(i, "00"), "TxtDtB" & Format(i - 7, "00"))
                .BackColor = System.Drawing.Color.White
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .Font = Gothic12
                .ForeColor = System.Drawing.SystemColors.WindowText
                .ImeMode = System.Windows.Forms.ImeMode.Disable
                .Location = New System.Drawing.Point(170 + 99 * Cols(i), Rows(i) + 6)
                .MaxLength = If(Cols(i) = 3, 9, 6)
                .Size = New System.Drawing.Size(80, 16)
            End With
            With Frames(i)
                .Name = If(i < 7, "LblBkA" & Format(i, "00"), "LblBkB" & Format(i - 7, "00"))
                .BackColor = System.Drawing.Color.White
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Location = New System.Drawing.Point(159 + 99 * Cols(i), Rows(i))
                .Size = New System.Drawing.Size(100, 28)
            End With
        Next
        Dim Amounts() As System.Windows.Forms.Label = {LblDtC00, LblDtC01, LblDtC02, LblDtC03}
        Dim AmountRows() As Integer = {67, 94, 162, 189}
        For i As Integer = 0 To 3
            With Amounts(i)
                .Name = "LblDtC" & Format(i, "00")
                .BackColor = System.Drawing.Color.White
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .ForeColor = System.Drawing.Color.Green
                .Location = New System.Drawing.Point(555, AmountRows(i))
                .Size = New System.Drawing.Size(100, 28)
                .TextAlign = System.Drawing.ContentAlignment.MiddleRight
            End With
        Next
        '
        'BtnSansyo
        '
        Me.BtnSansyo.Location = New System.Drawing.Point(592, 429)
        Me.BtnSansyo.Name = "BtnSansyo"
        Me.BtnSansyo.Size = New System.Drawing.Size(72, 30)
        Me.BtnSansyo.TabStop = False
        Me.BtnSansyo.Text = "参　照"
        Me.BtnSansyo.UseVisualStyleBackColor = True
        '
        'Panel2: the boxes lie over their frames
        '
        Me.Panel2.Controls.AddRange(Boxes)
        Me.Panel2.Controls.AddRange(Frames)
        Me.Panel2.Controls.AddRange(Amounts)
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {LblDpA00, Label20, LblDpA01, Label10, LblDpA02, Label2, Label3, Label5, Label7, Label9, Label14, Label15, Label16, Label17, Label18, Label19, Label21, Label22, Label23, Label24, BtnSansyo})
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        '
        'Function keys: a label F1..F12 over the top of each button, in groups of four
        '
        Dim Fky() As System.Windows.Forms.Button = {CmdFky0, CmdFky1, CmdFky2, CmdFky3, CmdFky4, CmdFky5, CmdFky6, CmdFky7, CmdFky8, CmdFky9, CmdFky10, CmdFky11}
        Dim FkyLbl() As System.Windows.Forms.Label = {LblFky0, LblFky1, LblFky2, LblFky3, LblFky4, LblFky5, LblFky6, LblFky7, LblFky8, LblFky9, LblFky10, LblFky11}
        For i As Integer = 0 To 11
            Dim x As Integer = 10 + 80 * i + 13 * (i \ 4)
            With FkyLbl(i)
                .Name = "LblFky" & i
                .BackColor = System.Drawing.SystemColors.ButtonFace
                .Cursor = System.Windows.Forms.Cursors.Hand
                .Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
                .ForeColor = System.Drawing.SystemColors.ControlText
                .Location = New System.Drawing.Point(x + 5, 54)
                .Size = New System.Drawing.Size(70, 13)
                .Text = "F" & (i + 1)
                .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            End With
            With Fky(i)
                .Name = "CmdFky" & i
                .BackColor = System.Drawing.SystemColors.ButtonFace
                .Cursor = System.Windows.Forms.Cursors.Hand
                .FlatStyle = System.Windows.Forms.FlatStyle.System
                .Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
                .ForeColor = System.Drawing.SystemColors.ControlText
                .Location = New System.Drawing.Point(x, 50)
                .Size = New System.Drawing.Size(80, 40)
                .TabStop = False
                .UseVisualStyleBackColor = True
            End With
        Next
        Dim Msgs() As System.Windows.Forms.Label = {LblMsg0, LblMsg1}
        For i As Integer = 0 To 1
            With Msgs(i)
                .Name = "LblMsg" & i
                .BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                .Font = Gothic12
                .ForeColor = If(i = 0, System.Drawing.SystemColors.ControlText, System.Drawing.Color.Red)
                .Location = New System.Drawing.Point(10, 25 - 20 * i)
                .Size = New System.Drawing.Size(988, 20)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With
        Next
        'TxtPre, TxtNxt (in Panel1) and TxtKak (on the form) lie out of sight: they only pass the cursor on.
        Me.TxtPre.Name = "TxtPre"
        Me.TxtPre.Location = New System.Drawing.Point(984, 120)
        Me.TxtPre.Size = New System.Drawing.Size(20, 23)
        Me.TxtNxt.Name = "TxtNxt"
        Me.TxtNxt.Location = New System.Drawing.Point(3, 120)
        Me.TxtNxt.Size = New System.Drawing.Size(20, 23)
        Me.TxtKak.Name = "TxtKak"
        Me.TxtKak.Location = New System.Drawing.Point(984, 718)
        Me.TxtKak.Size = New System.Drawing.Size(20, 23)
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(FkyLbl)
        Me.Panel1.Controls.AddRange(Fky)
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {LblMsg0, LblMsg1, TxtPre, TxtNxt})
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 99)
        '
        'NendoLbl, NendoBak
        '
        Me.NendoLbl.BackColor = System.Drawing.Color.Red
        Me.NendoLbl.ForeColor = System.Drawing.Color.White
        Me.NendoLbl.Location = New System.Drawing.Point(903, 9)
        Me.NendoLbl.Name = "NendoLbl"
        Me.NendoLbl.Size = New System.Drawing.Size(93, 18)
        Me.NendoLbl.Text = "年度更新済"
        Me.NendoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NendoBak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NendoBak.Location = New System.Drawing.Point(900, 6)
        Me.NendoBak.Name = "NendoBak"
        Me.NendoBak.Size = New System.Drawing.Size(101, 23)
        '
        'PnlTop
        '
        Me.PnlTop.Controls.AddRange(New System.Windows.Forms.Control() {Label6, NendoLbl, Label4, NendoBak, LblDsp01, Label8, LblDsp00, LblDsp02})
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1008, 34)
        '
        'TabControl2
        '
        Me.TabControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(290, 2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl2.Size = New System.Drawing.Size(678, 492)
        Me.TabControl2.TabStop = False
        '
        'RyoukinControl1
        '
        Me.RyoukinControl1.AutoSize = True
        Me.RyoukinControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RyoukinControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyoukinControl1.Location = New System.Drawing.Point(12, 2)
        Me.RyoukinControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.RyoukinControl1.Name = "RyoukinControl1"
        Me.RyoukinControl1.Size = New System.Drawing.Size(265, 492)
        '
        'Label39: the rule between the fee panel and the tabs
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(282, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(3, 493)
        '
        'PnlBody
        '
        Me.PnlBody.AutoSize = True
        Me.PnlBody.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlBody.Controls.AddRange(New System.Windows.Forms.Control() {RyoukinControl1, Panel2, Label39, TabControl2})
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Padding = New System.Windows.Forms.Padding(12, 1, 0, 0)
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（画地調整）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabStop = False
        '
        'TOTJB03F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.TxtKak)
        Me.Font = Gothic12
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTJB03F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.PnlBody.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents CmdFky0 As System.Windows.Forms.Button
    Friend WithEvents CmdFky1 As System.Windows.Forms.Button
    Friend WithEvents CmdFky2 As System.Windows.Forms.Button
    Friend WithEvents CmdFky3 As System.Windows.Forms.Button
    Friend WithEvents CmdFky4 As System.Windows.Forms.Button
    Friend WithEvents CmdFky5 As System.Windows.Forms.Button
    Friend WithEvents CmdFky6 As System.Windows.Forms.Button
    Friend WithEvents CmdFky7 As System.Windows.Forms.Button
    Friend WithEvents CmdFky8 As System.Windows.Forms.Button
    Friend WithEvents CmdFky9 As System.Windows.Forms.Button
    Friend WithEvents CmdFky10 As System.Windows.Forms.Button
    Friend WithEvents CmdFky11 As System.Windows.Forms.Button
    Friend WithEvents LblFky0 As System.Windows.Forms.Label
    Friend WithEvents LblFky1 As System.Windows.Forms.Label
    Friend WithEvents LblFky2 As System.Windows.Forms.Label
    Friend WithEvents LblFky3 As System.Windows.Forms.Label
    Friend WithEvents LblFky4 As System.Windows.Forms.Label
    Friend WithEvents LblFky5 As System.Windows.Forms.Label
    Friend WithEvents LblFky6 As System.Windows.Forms.Label
    Friend WithEvents LblFky7 As System.Windows.Forms.Label
    Friend WithEvents LblFky8 As System.Windows.Forms.Label
    Friend WithEvents LblFky9 As System.Windows.Forms.Label
    Friend WithEvents LblFky10 As System.Windows.Forms.Label
    Friend WithEvents LblFky11 As System.Windows.Forms.Label
    Friend WithEvents LblMsg0 As System.Windows.Forms.Label
    Friend WithEvents LblMsg1 As System.Windows.Forms.Label
    Friend WithEvents LblDtC00 As System.Windows.Forms.Label
    Friend WithEvents LblDtC01 As System.Windows.Forms.Label
    Friend WithEvents LblDtC02 As System.Windows.Forms.Label
    Friend WithEvents LblDtC03 As System.Windows.Forms.Label
    Friend WithEvents BtnSansyo As System.Windows.Forms.Button
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
End Class
