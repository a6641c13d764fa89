Partial Class TOTJB11F
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblBak13 As System.Windows.Forms.Label
    Friend WithEvents LblBkA14 As System.Windows.Forms.Label
    Friend WithEvents LblBkA13 As System.Windows.Forms.Label
    Friend WithEvents LblBkB14 As System.Windows.Forms.Label
    Friend WithEvents LblBkB13 As System.Windows.Forms.Label
    Friend WithEvents LblDtA12 As System.Windows.Forms.Label
    Friend WithEvents TxtDtB12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtC00 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblDtA11 As System.Windows.Forms.Label
    Friend WithEvents LblDtA10 As System.Windows.Forms.Label
    Friend WithEvents LblDtA09 As System.Windows.Forms.Label
    Friend WithEvents LblDtA08 As System.Windows.Forms.Label
    Friend WithEvents LblDtA07 As System.Windows.Forms.Label
    Friend WithEvents LblDtA06 As System.Windows.Forms.Label
    Friend WithEvents LblDtA05 As System.Windows.Forms.Label
    Friend WithEvents LblDtA04 As System.Windows.Forms.Label
    Friend WithEvents LblDtA03 As System.Windows.Forms.Label
    Friend WithEvents LblDtA02 As System.Windows.Forms.Label
    Friend WithEvents LblDtA01 As System.Windows.Forms.Label
    Friend WithEvents LblDtA00 As System.Windows.Forms.Label
    Friend WithEvents TxtDtB11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat00 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblBak12 As System.Windows.Forms.Label
    Friend WithEvents LblBak11 As System.Windows.Forms.Label
    Friend WithEvents LblBak10 As System.Windows.Forms.Label
    Friend WithEvents LblBak09 As System.Windows.Forms.Label
    Friend WithEvents LblBak08 As System.Windows.Forms.Label
    Friend WithEvents LblBak07 As System.Windows.Forms.Label
    Friend WithEvents LblBak06 As System.Windows.Forms.Label
    Friend WithEvents LblBak05 As System.Windows.Forms.Label
    Friend WithEvents LblBak04 As System.Windows.Forms.Label
    Friend WithEvents LblBak03 As System.Windows.Forms.Label
    Friend WithEvents LblBak02 As System.Windows.Forms.Label
    Friend WithEvents LblBak01 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(TOTJB11F))
        Me.SuspendLayout()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New ToolTip(Me.components)
        Me.HeaderControl1 = New PELROTEC.HeaderControl With {.Name = "HeaderControl1", .Dock = DockStyle.Top, .Size = New Size(1008, 58), .BackColor = Color.White, .BackgroundImageLayout = ImageLayout.Stretch, .FormTitle = "事件簿入力（立替金等・値引）", .IsVisibleAccountBtn = False, .PictureVisible = False, .TabStop = False}
        'Panel1: messages, function keys and the two relay boxes below its visible area
        Me.Panel1 = New Panel With {.Name = "Panel1", .Dock = DockStyle.Bottom, .Size = New Size(1008, 99), .Margin = New Padding(0), .BackColor = Color.WhiteSmoke}
        Me.LblMsg1 = New Label With {.Name = "LblMsg1", .Location = New Point(10, 5), .Size = New Size(988, 20), .BorderStyle = BorderStyle.Fixed3D, .ForeColor = Color.Red, .TextAlign = ContentAlignment.MiddleLeft}
        Me.LblMsg0 = New Label With {.Name = "LblMsg0", .Location = New Point(10, 25), .Size = New Size(988, 20), .BorderStyle = BorderStyle.Fixed3D, .ForeColor = SystemColors.ControlText, .TextAlign = ContentAlignment.MiddleLeft}
        Me.LblFky0 = New Label With {.Name = "LblFky0", .Location = New Point(15, 54), .Size = New Size(70, 13), .Text = "F1", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky1 = New Label With {.Name = "LblFky1", .Location = New Point(95, 54), .Size = New Size(70, 13), .Text = "F2", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky2 = New Label With {.Name = "LblFky2", .Location = New Point(175, 54), .Size = New Size(70, 13), .Text = "F3", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky3 = New Label With {.Name = "LblFky3", .Location = New Point(255, 54), .Size = New Size(70, 13), .Text = "F4", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky4 = New Label With {.Name = "LblFky4", .Location = New Point(348, 54), .Size = New Size(70, 13), .Text = "F5", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky5 = New Label With {.Name = "LblFky5", .Location = New Point(428, 54), .Size = New Size(70, 13), .Text = "F6", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky6 = New Label With {.Name = "LblFky6", .Location = New Point(508, 54), .Size = New Size(70, 13), .Text = "F7", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky7 = New Label With {.Name = "LblFky7", .Location = New Point(588, 54), .Size = New Size(70, 13), .Text = "F8", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky8 = New Label With {.Name = "LblFky8", .Location = New Point(681, 54), .Size = New Size(70, 13), .Text = "F9", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky9 = New Label With {.Name = "LblFky9", .Location = New Point(761, 54), .Size = New Size(70, 13), .Text = "F10", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky10 = New Label With {.Name = "LblFky10", .Location = New Point(841, 54), .Size = New Size(70, 13), .Text = "F11", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblFky11 = New Label With {.Name = "LblFky11", .Location = New Point(921, 54), .Size = New Size(70, 13), .Text = "F12", .Font = New Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter}
        Me.CmdFky0 = New Button With {.Name = "CmdFky0", .Location = New Point(10, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky1 = New Button With {.Name = "CmdFky1", .Location = New Point(90, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky2 = New Button With {.Name = "CmdFky2", .Location = New Point(170, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky3 = New Button With {.Name = "CmdFky3", .Location = New Point(250, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky4 = New Button With {.Name = "CmdFky4", .Location = New Point(343, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky5 = New Button With {.Name = "CmdFky5", .Location = New Point(423, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky6 = New Button With {.Name = "CmdFky6", .Location = New Point(503, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky7 = New Button With {.Name = "CmdFky7", .Location = New Point(583, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky8 = New Button With {.Name = "CmdFky8", .Location = New Point(676, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky9 = New Button With {.Name = "CmdFky9", .Location = New Point(756, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky10 = New Button With {.Name = "CmdFky10", .Location = New Point(836, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.CmdFky11 = New Button With {.Name = "CmdFky11", .Location = New Point(916, 50), .Size = New Size(80, 40), .Font = New Font("ＭＳ ゴシック", 9.75!), .BackColor = SystemColors.ButtonFace, .ForeColor = SystemColors.ControlText, .Cursor = Cursors.Hand, .FlatStyle = FlatStyle.System, .TabStop = False}
        Me.TxtPre = New TextBox With {.Name = "TxtPre", .Location = New Point(984, 120), .Size = New Size(20, 23)}
        Me.TxtNxt = New TextBox With {.Name = "TxtNxt", .Location = New Point(3, 120), .Size = New Size(20, 23)}
        Me.Panel1.Controls.AddRange({Me.LblFky0, Me.LblFky1, Me.LblFky2, Me.LblFky3, Me.LblFky4, Me.LblFky5, Me.LblFky6, Me.LblFky7, Me.LblFky8, Me.LblFky9, Me.LblFky10, Me.LblFky11, Me.CmdFky0, Me.CmdFky1, Me.CmdFky2, Me.CmdFky3, Me.CmdFky4, Me.CmdFky5, Me.CmdFky6, Me.CmdFky7, Me.CmdFky8, Me.CmdFky9, Me.CmdFky10, Me.CmdFky11, Me.LblMsg0, Me.LblMsg1, Me.TxtPre, Me.TxtNxt})
        'PnlTop: case number, client and area
        Me.PnlTop = New Panel With {.Name = "PnlTop", .Dock = DockStyle.Top, .Size = New Size(1008, 34)}
        Me.Label6 = New Label With {.Name = "Label6", .Location = New Point(12, 6), .Size = New Size(118, 23), .Text = "受 付 番 号", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblDsp00 = New Label With {.Name = "LblDsp00", .Location = New Point(131, 6), .Size = New Size(95, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleLeft}
        Me.Label4 = New Label With {.Name = "Label4", .Location = New Point(237, 6), .Size = New Size(118, 23), .Text = "依頼者氏名", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblDsp01 = New Label With {.Name = "LblDsp01", .Location = New Point(356, 6), .Size = New Size(272, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleLeft}
        Me.Label8 = New Label With {.Name = "Label8", .Location = New Point(640, 6), .Size = New Size(118, 23), .Text = "地 域 区 分", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblDsp02 = New Label With {.Name = "LblDsp02", .Location = New Point(759, 6), .Size = New Size(119, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleLeft}
        Me.NendoLbl = New Label With {.Name = "NendoLbl", .Location = New Point(903, 9), .Size = New Size(93, 18), .Text = "年度更新済", .BackColor = Color.Red, .ForeColor = Color.White, .TextAlign = ContentAlignment.MiddleCenter}
        Me.NendoBak = New Label With {.Name = "NendoBak", .Location = New Point(900, 6), .Size = New Size(101, 23), .BorderStyle = BorderStyle.Fixed3D}
        Me.TxtCsr = New TextBox With {.Name = "TxtCsr", .Location = New Point(3, 700), .Size = New Size(20, 23), .TabStop = False}
        Me.PnlTop.Controls.AddRange({Me.TxtCsr, Me.NendoLbl, Me.NendoBak, Me.Label6, Me.Label4, Me.Label8, Me.LblDsp00, Me.LblDsp01, Me.LblDsp02})
        'Panel2: 15 visible advance lines over 100 entries, and the subtotal discount
        Me.Panel2 = New Panel With {.Name = "Panel2", .Location = New Point(293, 26), .Size = New Size(670, 464)}
        Me.LblDpA00 = New Label With {.Name = "LblDpA00", .Location = New Point(3, 3), .Size = New Size(58, 26), .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleCenter}
        Me.Label20 = New Label With {.Name = "Label20", .Location = New Point(73, 5), .Size = New Size(103, 23), .Text = "登 記 名", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblDpA01 = New Label With {.Name = "LblDpA01", .Location = New Point(178, 5), .Size = New Size(250, 22), .BackColor = Color.White, .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleLeft}
        Me.Label10 = New Label With {.Name = "Label10", .Location = New Point(433, 5), .Size = New Size(108, 23), .Text = "立替金小計", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.LblDpA02 = New Label With {.Name = "LblDpA02", .Location = New Point(543, 5), .Size = New Size(114, 22), .BackColor = Color.White, .BorderStyle = BorderStyle.Fixed3D, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.Label1 = New Label With {.Name = "Label1", .Location = New Point(73, 39), .Size = New Size(248, 23), .Text = "立 替 金 項 目", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.Label11 = New Label With {.Name = "Label11", .Location = New Point(320, 39), .Size = New Size(105, 23), .Text = "単　　価", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.Label12 = New Label With {.Name = "Label12", .Location = New Point(424, 39), .Size = New Size(105, 23), .Text = "数　　量", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.Label13 = New Label With {.Name = "Label13", .Location = New Point(528, 39), .Size = New Size(115, 23), .Text = "金　　額", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.TxtDat00 = New TextBox With {.Name = "TxtDat00", .Location = New Point(77, 64), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA00 = New TextBox With {.Name = "TxtDtA00", .Location = New Point(333, 64), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB00 = New TextBox With {.Name = "TxtDtB00", .Location = New Point(437, 64), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak00 = New Label With {.Name = "LblBak00", .Location = New Point(73, 61), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA00 = New Label With {.Name = "LblBkA00", .Location = New Point(320, 61), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB00 = New Label With {.Name = "LblBkB00", .Location = New Point(424, 61), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA00 = New Label With {.Name = "LblDtA00", .Location = New Point(528, 61), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat01 = New TextBox With {.Name = "TxtDat01", .Location = New Point(77, 86), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA01 = New TextBox With {.Name = "TxtDtA01", .Location = New Point(333, 86), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB01 = New TextBox With {.Name = "TxtDtB01", .Location = New Point(437, 86), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak01 = New Label With {.Name = "LblBak01", .Location = New Point(73, 83), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA01 = New Label With {.Name = "LblBkA01", .Location = New Point(320, 83), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB01 = New Label With {.Name = "LblBkB01", .Location = New Point(424, 83), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA01 = New Label With {.Name = "LblDtA01", .Location = New Point(528, 83), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat02 = New TextBox With {.Name = "TxtDat02", .Location = New Point(77, 108), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA02 = New TextBox With {.Name = "TxtDtA02", .Location = New Point(333, 108), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB02 = New TextBox With {.Name = "TxtDtB02", .Location = New Point(437, 108), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak02 = New Label With {.Name = "LblBak02", .Location = New Point(73, 105), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA02 = New Label With {.Name = "LblBkA02", .Location = New Point(320, 105), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB02 = New Label With {.Name = "LblBkB02", .Location = New Point(424, 105), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA02 = New Label With {.Name = "LblDtA02", .Location = New Point(528, 105), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat03 = New TextBox With {.Name = "TxtDat03", .Location = New Point(77, 130), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA03 = New TextBox With {.Name = "TxtDtA03", .Location = New Point(333, 130), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB03 = New TextBox With {.Name = "TxtDtB03", .Location = New Point(437, 130), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak03 = New Label With {.Name = "LblBak03", .Location = New Point(73, 127), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA03 = New Label With {.Name = "LblBkA03", .Location = New Point(320, 127), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB03 = New Label With {.Name = "LblBkB03", .Location = New Point(424, 127), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA03 = New Label With {.Name = "LblDtA03", .Location = New Point(528, 127), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat04 = New TextBox With {.Name = "TxtDat04", .Location = New Point(77, 152), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA04 = New TextBox With {.Name = "TxtDtA04", .Location = New Point(333, 152), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB04 = New TextBox With {.Name = "TxtDtB04", .Location = New Point(437, 152), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak04 = New Label With {.Name = "LblBak04", .Location = New Point(73, 149), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA04 = New Label With {.Name = "LblBkA04", .Location = New Point(320, 149), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB04 = New Label With {.Name = "LblBkB04", .Location = New Point(424, 149), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA04 = New Label With {.Name = "LblDtA04", .Location = New Point(528, 149), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat05 = New TextBox With {.Name = "TxtDat05", .Location = New Point(77, 174), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA05 = New TextBox With {.Name = "TxtDtA05", .Location = New Point(333, 174), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB05 = New TextBox With {.Name = "TxtDtB05", .Location = New Point(437, 174), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak05 = New Label With {.Name = "LblBak05", .Location = New Point(73, 171), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA05 = New Label With {.Name = "LblBkA05", .Location = New Point(320, 171), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB05 = New Label With {.Name = "LblBkB05", .Location = New Point(424, 171), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA05 = New Label With {.Name = "LblDtA05", .Location = New Point(528, 171), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat06 = New TextBox With {.Name = "TxtDat06", .Location = New Point(77, 196), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA06 = New TextBox With {.Name = "TxtDtA06", .Location = New Point(333, 196), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB06 = New TextBox With {.Name = "TxtDtB06", .Location = New Point(437, 196), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak06 = New Label With {.Name = "LblBak06", .Location = New Point(73, 193), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA06 = New Label With {.Name = "LblBkA06", .Location = New Point(320, 193), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB06 = New Label With {.Name = "LblBkB06", .Location = New Point(424, 193), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA06 = New Label With {.Name = "LblDtA06", .Location = New Point(528, 193), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat07 = New TextBox With {.Name = "TxtDat07", .Location = New Point(77, 218), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA07 = New TextBox With {.Name = "TxtDtA07", .Location = New Point(333, 218), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB07 = New TextBox With {.Name = "TxtDtB07", .Location = New Point(437, 218), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak07 = New Label With {.Name = "LblBak07", .Location = New Point(73, 215), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA07 = New Label With {.Name = "LblBkA07", .Location = New Point(320, 215), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB07 = New Label With {.Name = "LblBkB07", .Location = New Point(424, 215), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA07 = New Label With {.Name = "LblDtA07", .Location = New Point(528, 215), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat08 = New TextBox With {.Name = "TxtDat08", .Location = New Point(77, 240), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA08 = New TextBox With {.Name = "TxtDtA08", .Location = New Point(333, 240), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB08 = New TextBox With {.Name = "TxtDtB08", .Location = New Point(437, 240), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak08 = New Label With {.Name = "LblBak08", .Location = New Point(73, 237), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA08 = New Label With {.Name = "LblBkA08", .Location = New Point(320, 237), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB08 = New Label With {.Name = "LblBkB08", .Location = New Point(424, 237), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA08 = New Label With {.Name = "LblDtA08", .Location = New Point(528, 237), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat09 = New TextBox With {.Name = "TxtDat09", .Location = New Point(77, 262), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA09 = New TextBox With {.Name = "TxtDtA09", .Location = New Point(333, 262), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB09 = New TextBox With {.Name = "TxtDtB09", .Location = New Point(437, 262), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak09 = New Label With {.Name = "LblBak09", .Location = New Point(73, 259), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA09 = New Label With {.Name = "LblBkA09", .Location = New Point(320, 259), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB09 = New Label With {.Name = "LblBkB09", .Location = New Point(424, 259), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA09 = New Label With {.Name = "LblDtA09", .Location = New Point(528, 259), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat10 = New TextBox With {.Name = "TxtDat10", .Location = New Point(77, 284), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA10 = New TextBox With {.Name = "TxtDtA10", .Location = New Point(333, 284), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB10 = New TextBox With {.Name = "TxtDtB10", .Location = New Point(437, 284), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak10 = New Label With {.Name = "LblBak10", .Location = New Point(73, 281), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA10 = New Label With {.Name = "LblBkA10", .Location = New Point(320, 281), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB10 = New Label With {.Name = "LblBkB10", .Location = New Point(424, 281), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA10 = New Label With {.Name = "LblDtA10", .Location = New Point(528, 281), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat11 = New TextBox With {.Name = "TxtDat11", .Location = New Point(77, 306), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA11 = New TextBox With {.Name = "TxtDtA11", .Location = New Point(333, 306), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB11 = New TextBox With {.Name = "TxtDtB11", .Location = New Point(437, 306), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak11 = New Label With {.Name = "LblBak11", .Location = New Point(73, 303), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA11 = New Label With {.Name = "LblBkA11", .Location = New Point(320, 303), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB11 = New Label With {.Name = "LblBkB11", .Location = New Point(424, 303), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA11 = New Label With {.Name = "LblDtA11", .Location = New Point(528, 303), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat12 = New TextBox With {.Name = "TxtDat12", .Location = New Point(77, 328), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA12 = New TextBox With {.Name = "TxtDtA12", .Location = New Point(333, 328), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB12 = New TextBox With {.Name = "TxtDtB12", .Location = New Point(437, 328), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak12 = New Label With {.Name = "LblBak12", .Location = New Point(73, 325), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA12 = New Label With {.Name = "LblBkA12", .Location = New Point(320, 325), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB12 = New Label With {.Name = "LblBkB12", .Location = New Point(424, 325), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA12 = New Label With {.Name = "LblDtA12", .Location = New Point(528, 325), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat13 = New TextBox With {.Name = "TxtDat13", .Location = New Point(77, 350), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA13 = New TextBox With {.Name = "TxtDtA13", .Location = New Point(333, 350), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB13 = New TextBox With {.Name = "TxtDtB13", .Location = New Point(437, 350), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak13 = New Label With {.Name = "LblBak13", .Location = New Point(73, 347), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA13 = New Label With {.Name = "LblBkA13", .Location = New Point(320, 347), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB13 = New Label With {.Name = "LblBkB13", .Location = New Point(424, 347), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA13 = New Label With {.Name = "LblDtA13", .Location = New Point(528, 347), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.TxtDat14 = New TextBox With {.Name = "TxtDat14", .Location = New Point(77, 372), .Size = New Size(240, 16), .MaxLength = 30, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Hiragana, .TextAlign = HorizontalAlignment.Right}
        Me.TxtDtA14 = New TextBox With {.Name = "TxtDtA14", .Location = New Point(333, 372), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.TxtDtB14 = New TextBox With {.Name = "TxtDtB14", .Location = New Point(437, 372), .Size = New Size(88, 16), .MaxLength = 3, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBak14 = New Label With {.Name = "LblBak14", .Location = New Point(73, 369), .Size = New Size(248, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkA14 = New Label With {.Name = "LblBkA14", .Location = New Point(320, 369), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblBkB14 = New Label With {.Name = "LblBkB14", .Location = New Point(424, 369), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.LblDtA14 = New Label With {.Name = "LblDtA14", .Location = New Point(528, 369), .Size = New Size(115, 23), .Text = "0", .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Green, .TextAlign = ContentAlignment.MiddleRight}
        Me.VSBar1 = New VScrollBar With {.Name = "VSBar1", .Location = New Point(644, 61), .Size = New Size(18, 331)}
        Me.Label3 = New Label With {.Name = "Label3", .Location = New Point(73, 400), .Size = New Size(570, 35), .BorderStyle = BorderStyle.FixedSingle}
        Me.Label2 = New Label With {.Name = "Label2", .Location = New Point(320, 406), .Size = New Size(105, 23), .Text = "小計値引", .BackColor = Color.FromArgb(192, 255, 192), .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.Blue, .TextAlign = ContentAlignment.MiddleCenter}
        Me.TxtDtC00 = New TextBox With {.Name = "TxtDtC00", .Location = New Point(437, 409), .Size = New Size(88, 16), .MaxLength = 8, .BorderStyle = BorderStyle.None, .ImeMode = ImeMode.Disable}
        Me.LblBkC00 = New Label With {.Name = "LblBkC00", .Location = New Point(424, 406), .Size = New Size(105, 23), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Me.Panel2.Controls.AddRange({Me.LblDpA00, Me.Label20, Me.LblDpA01, Me.Label10, Me.LblDpA02, Me.Label1, Me.Label11, Me.Label12, Me.Label13, Me.VSBar1, Me.Label2, Me.TxtDtC00, Me.LblBkC00, Me.Label3})
        Me.Panel2.Controls.AddRange({Me.TxtDat00, Me.TxtDtA00, Me.TxtDtB00, Me.LblBak00, Me.LblBkA00, Me.LblBkB00, Me.LblDtA00})
        Me.Panel2.Controls.AddRange({Me.TxtDat01, Me.TxtDtA01, Me.TxtDtB01, Me.LblBak01, Me.LblBkA01, Me.LblBkB01, Me.LblDtA01})
        Me.Panel2.Controls.AddRange({Me.TxtDat02, Me.TxtDtA02, Me.TxtDtB02, Me.LblBak02, Me.LblBkA02, Me.LblBkB02, Me.LblDtA02})
        Me.Panel2.Controls.AddRange({Me.TxtDat03, Me.TxtDtA03, Me.TxtDtB03, Me.LblBak03, Me.LblBkA03, Me.LblBkB03, Me.LblDtA03})
        Me.Panel2.Controls.AddRange({Me.TxtDat04, Me.TxtDtA04, Me.TxtDtB04, Me.LblBak04, Me.LblBkA04, Me.LblBkB04, Me.LblDtA04})
        Me.Panel2.Controls.AddRange({Me.TxtDat05, Me.TxtDtA05, Me.TxtDtB05, Me.LblBak05, Me.LblBkA05, Me.LblBkB05, Me.LblDtA05})
        Me.Panel2.Controls.AddRange({Me.TxtDat06, Me.TxtDtA06, Me.TxtDtB06, Me.LblBak06, Me.LblBkA06, Me.LblBkB06, Me.LblDtA06})
        Me.Panel2.Controls.AddRange({Me.TxtDat07, Me.TxtDtA07, Me.TxtDtB07, Me.LblBak07, Me.LblBkA07, Me.LblBkB07, Me.LblDtA07})
        Me.Panel2.Controls.AddRange({Me.TxtDat08, Me.TxtDtA08, Me.TxtDtB08, Me.LblBak08, Me.LblBkA08, Me.LblBkB08, Me.LblDtA08})
        Me.Panel2.Controls.AddRange({Me.TxtDat09, Me.TxtDtA09, Me.TxtDtB09, Me.LblBak09, Me.LblBkA09, Me.LblBkB09, Me.LblDtA09})
        Me.Panel2.Controls.AddRange({Me.TxtDat10, Me.TxtDtA10, Me.TxtDtB10, Me.LblBak10, Me.LblBkA10, Me.LblBkB10, Me.LblDtA10})
        Me.Panel2.Controls.AddRange({Me.TxtDat11, Me.TxtDtA11, Me.TxtDtB11, Me.LblBak11, Me.LblBkA11, Me.LblBkB11, Me.LblDtA11})
        Me.Panel2.Controls.AddRange({Me.TxtDat12, Me.TxtDtA12, Me.TxtDtB12, Me.LblBak12, Me.LblBkA12, Me.LblBkB12, Me.LblDtA12})
        Me.Panel2.Controls.AddRange({Me.TxtDat13, Me.TxtDtA13, Me.TxtDtB13, Me.LblBak13, Me.LblBkA13, Me.LblBkB13, Me.LblDtA13})
        Me.Panel2.Controls.AddRange({Me.TxtDat14, Me.TxtDtA14, Me.TxtDtB14, Me.LblBak14, Me.LblBkA14, Me.LblBkB14, Me.LblDtA14})
        'PnlBody: fee panel, registration tabs and the lines
        Me.PnlBody = New Panel With {.Name = "PnlBody", .Dock = DockStyle.Fill, .AutoScroll = True}
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl With {.Name = "RyoukinControl1", .Location = New Point(12, 2), .Size = New Size(263, 492), .BackColor = Color.WhiteSmoke, .Font = New Font("MS UI Gothic", 9.75!)}
        Me.Label39 = New Label With {.Name = "Label39", .Location = New Point(282, 3), .Size = New Size(3, 493), .BorderStyle = BorderStyle.Fixed3D}
        Me.TabControl2 = New TabControl With {.Name = "TabControl2", .Location = New Point(290, 2), .Size = New Size(678, 492), .Font = New Font("ＭＳ ゴシック", 9.75!), .TabStop = False}
        Me.PnlBody.Controls.AddRange({Me.RyoukinControl1, Me.Panel2, Me.Label39, Me.TabControl2})
        Me.TxtKak = New TextBox With {.Name = "TxtKak", .Location = New Point(984, 718), .Size = New Size(20, 23)}
        'TOTJB11F
        Me.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = AutoScaleMode.Dpi
        Me.BackColor = Color.WhiteSmoke
        Me.ClientSize = New Size(1008, 689)
        Me.Controls.AddRange({Me.PnlBody, Me.PnlTop, Me.HeaderControl1, Me.TxtKak, Me.Panel1})
        Me.Font = New Font("ＭＳ ゴシック", 12.0!)
        Me.ForeColor = Color.Blue
        Me.Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New Size(1024, 728)
        Me.MinimumSize = New Size(1024, 300)
        Me.Name = "TOTJB11F"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算ソフト"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
