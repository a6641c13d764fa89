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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOTJB11F))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        Me.LblMsg0 = New System.Windows.Forms.Label()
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
        Me.TxtPre = New System.Windows.Forms.TextBox()
        Me.TxtNxt = New System.Windows.Forms.TextBox()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblDsp00 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblDsp01 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblDsp02 = New System.Windows.Forms.Label()
        Me.NendoLbl = New System.Windows.Forms.Label()
        Me.NendoBak = New System.Windows.Forms.Label()
        Me.TxtCsr = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblDpA00 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblDpA01 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblDpA02 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtDat00 = New System.Windows.Forms.TextBox()
        Me.TxtDtA00 = New System.Windows.Forms.TextBox()
        Me.TxtDtB00 = New System.Windows.Forms.TextBox()
        Me.LblBak00 = New System.Windows.Forms.Label()
        Me.LblBkA00 = New System.Windows.Forms.Label()
        Me.LblBkB00 = New System.Windows.Forms.Label()
        Me.LblDtA00 = New System.Windows.Forms.Label()
        Me.TxtDat01 = New System.Windows.Forms.TextBox()
        Me.TxtDtA01 = New System.Windows.Forms.TextBox()
        Me.TxtDtB01 = New System.Windows.Forms.TextBox()
        Me.LblBak01 = New System.Windows.Forms.Label()
        Me.LblBkA01 = New System.Windows.Forms.Label()
        Me.LblBkB01 = New System.Windows.Forms.Label()
        Me.LblDtA01 = New System.Windows.Forms.Label()
        Me.TxtDat02 = New System.Windows.Forms.TextBox()
        Me.TxtDtA02 = New System.Windows.Forms.TextBox()
        Me.TxtDtB02 = New System.Windows.Forms.TextBox()
        Me.LblBak02 = New System.Windows.Forms.Label()
        Me.LblBkA02 = New System.Windows.Forms.Label()
        Me.LblBkB02 = New System.Windows.Forms.Label()
        Me.LblDtA02 = New System.Windows.Forms.Label()
        Me.TxtDat03 = New System.Windows.Forms.TextBox()
        Me.TxtDtA03 = New System.Windows.Forms.TextBox()
        Me.TxtDtB03 = New System.Windows.Forms.TextBox()
        Me.LblBak03 = New System.Windows.Forms.Label()
        Me.LblBkA03 = New System.Windows.Forms.Label()
        Me.LblBkB03 = New System.Windows.Forms.Label()
        Me.LblDtA03 = New System.Windows.Forms.Label()
        Me.TxtDat04 = New System.Windows.Forms.TextBox()
        Me.TxtDtA04 = New System.Windows.Forms.TextBox()
        Me.TxtDtB04 = New System.Windows.Forms.TextBox()
        Me.LblBak04 = New System.Windows.Forms.Label()
        Me.LblBkA04 = New System.Windows.Forms.Label()
        Me.LblBkB04 = New System.Windows.Forms.Label()
        Me.LblDtA04 = New System.Windows.Forms.Label()
        Me.TxtDat05 = New System.Windows.Forms.TextBox()
        Me.TxtDtA05 = New System.Windows.Forms.TextBox()
        Me.TxtDtB05 = New System.Windows.Forms.TextBox()
        Me.LblBak05 = New System.Windows.Forms.Label()
        Me.LblBkA05 = New System.Windows.Forms.Label()
        Me.LblBkB05 = New System.Windows.Forms.Label()
        Me.LblDtA05 = New System.Windows.Forms.Label()
        Me.TxtDat06 = New System.Windows.Forms.TextBox()
        Me.TxtDtA06 = New System.Windows.Forms.TextBox()
        Me.TxtDtB06 = New System.Windows.Forms.TextBox()
        Me.LblBak06 = New System.Windows.Forms.Label()
        Me.LblBkA06 = New System.Windows.Forms.Label()
        Me.LblBkB06 = New System.Windows.Forms.Label()
        Me.LblDtA06 = New System.Windows.Forms.Label()
        Me.TxtDat07 = New System.Windows.Forms.TextBox()
        Me.TxtDtA07 = New System.Windows.Forms.TextBox()
        Me.TxtDtB07 = New System.Windows.Forms.TextBox()
        Me.LblBak07 = New System.Windows.Forms.Label()
        Me.LblBkA07 = New System.Windows.Forms.Label()
        Me.LblBkB07 = New System.Windows.Forms.Label()
        Me.LblDtA07 = New System.Windows.Forms.Label()
        Me.TxtDat08 = New System.Windows.Forms.TextBox()
        Me.TxtDtA08 = New System.Windows.Forms.TextBox()
        Me.TxtDtB08 = New System.Windows.Forms.TextBox()
        Me.LblBak08 = New System.Windows.Forms.Label()
        Me.LblBkA08 = New System.Windows.Forms.Label()
        Me.LblBkB08 = New System.Windows.Forms.Label()
        Me.LblDtA08 = New System.Windows.Forms.Label()
        Me.TxtDat09 = New System.Windows.Forms.TextBox()
        Me.TxtDtA09 = New System.Windows.Forms.TextBox()
        Me.TxtDtB09 = New System.Windows.Forms.TextBox()
        Me.LblBak09 = New System.Windows.Forms.Label()
        Me.LblBkA09 = New System.Windows.Forms.Label()
        Me.LblBkB09 = New System.Windows.Forms.Label()
        Me.LblDtA09 = New System.Windows.Forms.Label()
        Me.TxtDat10 = New System.Windows.Forms.TextBox()
        Me.TxtDtA10 = New System.Windows.Forms.TextBox()
        Me.TxtDtB10 = New System.Windows.Forms.TextBox()
        Me.LblBak10 = New System.Windows.Forms.Label()
        Me.LblBkA10 = New System.Windows.Forms.Label()
        Me.LblBkB10 = New System.Windows.Forms.Label()
        Me.LblDtA10 = New System.Windows.Forms.Label()
        Me.TxtDat11 = New System.Windows.Forms.TextBox()
        Me.TxtDtA11 = New System.Windows.Forms.TextBox()
        Me.TxtDtB11 = New System.Windows.Forms.TextBox()
        Me.LblBak11 = New System.Windows.Forms.Label()
        Me.LblBkA11 = New System.Windows.Forms.Label()
        Me.LblBkB11 = New System.Windows.Forms.Label()
        Me.LblDtA11 = New System.Windows.Forms.Label()
        Me.TxtDat12 = New System.Windows.Forms.TextBox()
        Me.TxtDtA12 = New System.Windows.Forms.TextBox()
        Me.TxtDtB12 = New System.Windows.Forms.TextBox()
        Me.LblBak12 = New System.Windows.Forms.Label()
        Me.LblBkA12 = New System.Windows.Forms.Label()
        Me.LblBkB12 = New System.Windows.Forms.Label()
        Me.LblDtA12 = New System.Windows.Forms.Label()
        Me.TxtDat13 = New System.Windows.Forms.TextBox()
        Me.TxtDtA13 = New System.Windows.Forms.TextBox()
        Me.TxtDtB13 = New System.Windows.Forms.TextBox()
        Me.LblBak13 = New System.Windows.Forms.Label()
        Me.LblBkA13 = New System.Windows.Forms.Label()
        Me.LblBkB13 = New System.Windows.Forms.Label()
        Me.LblDtA13 = New System.Windows.Forms.Label()
        Me.TxtDat14 = New System.Windows.Forms.TextBox()
        Me.TxtDtA14 = New System.Windows.Forms.TextBox()
        Me.TxtDtB14 = New System.Windows.Forms.TextBox()
        Me.LblBak14 = New System.Windows.Forms.Label()
        Me.LblBkA14 = New System.Windows.Forms.Label()
        Me.LblBkB14 = New System.Windows.Forms.Label()
        Me.LblDtA14 = New System.Windows.Forms.Label()
        Me.VSBar1 = New System.Windows.Forms.VScrollBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDtC00 = New System.Windows.Forms.TextBox()
        Me.LblBkC00 = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TxtKak = New System.Windows.Forms.TextBox()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（立替金等・値引）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabStop = False
        '
        'LblMsg1
        '
        Me.LblMsg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg1.ForeColor = System.Drawing.Color.Red
        Me.LblMsg1.Location = New System.Drawing.Point(10, 5)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(988, 20)
        Me.LblMsg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMsg0
        '
        Me.LblMsg0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMsg0.Location = New System.Drawing.Point(10, 25)
        Me.LblMsg0.Name = "LblMsg0"
        Me.LblMsg0.Size = New System.Drawing.Size(988, 20)
        Me.LblMsg0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFky0
        '
        Me.LblFky0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky0.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky0.Location = New System.Drawing.Point(15, 54)
        Me.LblFky0.Name = "LblFky0"
        Me.LblFky0.Size = New System.Drawing.Size(70, 13)
        Me.LblFky0.Text = "F1"
        Me.LblFky0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky1
        '
        Me.LblFky1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky1.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky1.Location = New System.Drawing.Point(95, 54)
        Me.LblFky1.Name = "LblFky1"
        Me.LblFky1.Size = New System.Drawing.Size(70, 13)
        Me.LblFky1.Text = "F2"
        Me.LblFky1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky2
        '
        Me.LblFky2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky2.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky2.Location = New System.Drawing.Point(175, 54)
        Me.LblFky2.Name = "LblFky2"
        Me.LblFky2.Size = New System.Drawing.Size(70, 13)
        Me.LblFky2.Text = "F3"
        Me.LblFky2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky3
        '
        Me.LblFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky3.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky3.Location = New System.Drawing.Point(255, 54)
        Me.LblFky3.Name = "LblFky3"
        Me.LblFky3.Size = New System.Drawing.Size(70, 13)
        Me.LblFky3.Text = "F4"
        Me.LblFky3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky4
        '
        Me.LblFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky4.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky4.Location = New System.Drawing.Point(348, 54)
        Me.LblFky4.Name = "LblFky4"
        Me.LblFky4.Size = New System.Drawing.Size(70, 13)
        Me.LblFky4.Text = "F5"
        Me.LblFky4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky5
        '
        Me.LblFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky5.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky5.Location = New System.Drawing.Point(428, 54)
        Me.LblFky5.Name = "LblFky5"
        Me.LblFky5.Size = New System.Drawing.Size(70, 13)
        Me.LblFky5.Text = "F6"
        Me.LblFky5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky6
        '
        Me.LblFky6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky6.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky6.Location = New System.Drawing.Point(508, 54)
        Me.LblFky6.Name = "LblFky6"
        Me.LblFky6.Size = New System.Drawing.Size(70, 13)
        Me.LblFky6.Text = "F7"
        Me.LblFky6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky7
        '
        Me.LblFky7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky7.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky7.Location = New System.Drawing.Point(588, 54)
        Me.LblFky7.Name = "LblFky7"
        Me.LblFky7.Size = New System.Drawing.Size(70, 13)
        Me.LblFky7.Text = "F8"
        Me.LblFky7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky8
        '
        Me.LblFky8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky8.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky8.Location = New System.Drawing.Point(681, 54)
        Me.LblFky8.Name = "LblFky8"
        Me.LblFky8.Size = New System.Drawing.Size(70, 13)
        Me.LblFky8.Text = "F9"
        Me.LblFky8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky9
        '
        Me.LblFky9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky9.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky9.Location = New System.Drawing.Point(761, 54)
        Me.LblFky9.Name = "LblFky9"
        Me.LblFky9.Size = New System.Drawing.Size(70, 13)
        Me.LblFky9.Text = "F10"
        Me.LblFky9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky10
        '
        Me.LblFky10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky10.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky10.Location = New System.Drawing.Point(841, 54)
        Me.LblFky10.Name = "LblFky10"
        Me.LblFky10.Size = New System.Drawing.Size(70, 13)
        Me.LblFky10.Text = "F11"
        Me.LblFky10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky11
        '
        Me.LblFky11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky11.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!)
        Me.LblFky11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky11.Location = New System.Drawing.Point(921, 54)
        Me.LblFky11.Name = "LblFky11"
        Me.LblFky11.Size = New System.Drawing.Size(70, 13)
        Me.LblFky11.Text = "F12"
        Me.LblFky11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdFky0
        '
        Me.CmdFky0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky0.Location = New System.Drawing.Point(10, 50)
        Me.CmdFky0.Name = "CmdFky0"
        Me.CmdFky0.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky0.TabStop = False
        '
        'CmdFky1
        '
        Me.CmdFky1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky1.Location = New System.Drawing.Point(90, 50)
        Me.CmdFky1.Name = "CmdFky1"
        Me.CmdFky1.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky1.TabStop = False
        '
        'CmdFky2
        '
        Me.CmdFky2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky2.Location = New System.Drawing.Point(170, 50)
        Me.CmdFky2.Name = "CmdFky2"
        Me.CmdFky2.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky2.TabStop = False
        '
        'CmdFky3
        '
        Me.CmdFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky3.Location = New System.Drawing.Point(250, 50)
        Me.CmdFky3.Name = "CmdFky3"
        Me.CmdFky3.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky3.TabStop = False
        '
        'CmdFky4
        '
        Me.CmdFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky4.Location = New System.Drawing.Point(343, 50)
        Me.CmdFky4.Name = "CmdFky4"
        Me.CmdFky4.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky4.TabStop = False
        '
        'CmdFky5
        '
        Me.CmdFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky5.Location = New System.Drawing.Point(423, 50)
        Me.CmdFky5.Name = "CmdFky5"
        Me.CmdFky5.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky5.TabStop = False
        '
        'CmdFky6
        '
        Me.CmdFky6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky6.Location = New System.Drawing.Point(503, 50)
        Me.CmdFky6.Name = "CmdFky6"
        Me.CmdFky6.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky6.TabStop = False
        '
        'CmdFky7
        '
        Me.CmdFky7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky7.Location = New System.Drawing.Point(583, 50)
        Me.CmdFky7.Name = "CmdFky7"
        Me.CmdFky7.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky7.TabStop = False
        '
        'CmdFky8
        '
        Me.CmdFky8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky8.Location = New System.Drawing.Point(676, 50)
        Me.CmdFky8.Name = "CmdFky8"
        Me.CmdFky8.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky8.TabStop = False
        '
        'CmdFky9
        '
        Me.CmdFky9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky9.Location = New System.Drawing.Point(756, 50)
        Me.CmdFky9.Name = "CmdFky9"
        Me.CmdFky9.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky9.TabStop = False
        '
        'CmdFky10
        '
        Me.CmdFky10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky10.Location = New System.Drawing.Point(836, 50)
        Me.CmdFky10.Name = "CmdFky10"
        Me.CmdFky10.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky10.TabStop = False
        '
        'CmdFky11
        '
        Me.CmdFky11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.CmdFky11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky11.Location = New System.Drawing.Point(916, 50)
        Me.CmdFky11.Name = "CmdFky11"
        Me.CmdFky11.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky11.TabStop = False
        '
        'TxtPre
        '
        Me.TxtPre.Location = New System.Drawing.Point(984, 120)
        Me.TxtPre.Name = "TxtPre"
        Me.TxtPre.Size = New System.Drawing.Size(20, 23)
        '
        'TxtNxt
        '
        Me.TxtNxt.Location = New System.Drawing.Point(3, 120)
        Me.TxtNxt.Name = "TxtNxt"
        Me.TxtNxt.Size = New System.Drawing.Size(20, 23)
        '
        'Panel1
        '
        'Messages, function keys and the two relay boxes below its visible area
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.LblFky0)
        Me.Panel1.Controls.Add(Me.LblFky1)
        Me.Panel1.Controls.Add(Me.LblFky2)
        Me.Panel1.Controls.Add(Me.LblFky3)
        Me.Panel1.Controls.Add(Me.LblFky4)
        Me.Panel1.Controls.Add(Me.LblFky5)
        Me.Panel1.Controls.Add(Me.LblFky6)
        Me.Panel1.Controls.Add(Me.LblFky7)
        Me.Panel1.Controls.Add(Me.LblFky8)
        Me.Panel1.Controls.Add(Me.LblFky9)
        Me.Panel1.Controls.Add(Me.LblFky10)
        Me.Panel1.Controls.Add(Me.LblFky11)
        Me.Panel1.Controls.Add(Me.CmdFky0)
        Me.Panel1.Controls.Add(Me.CmdFky1)
        Me.Panel1.Controls.Add(Me.CmdFky2)
        Me.Panel1.Controls.Add(Me.CmdFky3)
        Me.Panel1.Controls.Add(Me.CmdFky4)
        Me.Panel1.Controls.Add(Me.CmdFky5)
        Me.Panel1.Controls.Add(Me.CmdFky6)
        Me.Panel1.Controls.Add(Me.CmdFky7)
        Me.Panel1.Controls.Add(Me.CmdFky8)
        Me.Panel1.Controls.Add(Me.CmdFky9)
        Me.Panel1.Controls.Add(Me.CmdFky10)
        Me.Panel1.Controls.Add(Me.CmdFky11)
        Me.Panel1.Controls.Add(Me.LblMsg0)
        Me.Panel1.Controls.Add(Me.LblMsg1)
        Me.Panel1.Controls.Add(Me.TxtPre)
        Me.Panel1.Controls.Add(Me.TxtNxt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 99)
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(12, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 23)
        Me.Label6.Text = "受 付 番 号"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp00
        '
        Me.LblDsp00.BackColor = System.Drawing.Color.White
        Me.LblDsp00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp00.Location = New System.Drawing.Point(131, 6)
        Me.LblDsp00.Name = "LblDsp00"
        Me.LblDsp00.Size = New System.Drawing.Size(95, 23)
        Me.LblDsp00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(237, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 23)
        Me.Label4.Text = "依頼者氏名"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp01
        '
        Me.LblDsp01.BackColor = System.Drawing.Color.White
        Me.LblDsp01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp01.Location = New System.Drawing.Point(356, 6)
        Me.LblDsp01.Name = "LblDsp01"
        Me.LblDsp01.Size = New System.Drawing.Size(272, 23)
        Me.LblDsp01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(640, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 23)
        Me.Label8.Text = "地 域 区 分"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp02
        '
        Me.LblDsp02.BackColor = System.Drawing.Color.White
        Me.LblDsp02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp02.Location = New System.Drawing.Point(759, 6)
        Me.LblDsp02.Name = "LblDsp02"
        Me.LblDsp02.Size = New System.Drawing.Size(119, 23)
        Me.LblDsp02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NendoLbl
        '
        Me.NendoLbl.BackColor = System.Drawing.Color.Red
        Me.NendoLbl.ForeColor = System.Drawing.Color.White
        Me.NendoLbl.Location = New System.Drawing.Point(903, 9)
        Me.NendoLbl.Name = "NendoLbl"
        Me.NendoLbl.Size = New System.Drawing.Size(93, 18)
        Me.NendoLbl.Text = "年度更新済"
        Me.NendoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NendoBak
        '
        Me.NendoBak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NendoBak.Location = New System.Drawing.Point(900, 6)
        Me.NendoBak.Name = "NendoBak"
        Me.NendoBak.Size = New System.Drawing.Size(101, 23)
        '
        'TxtCsr
        '
        Me.TxtCsr.Location = New System.Drawing.Point(3, 700)
        Me.TxtCsr.Name = "TxtCsr"
        Me.TxtCsr.Size = New System.Drawing.Size(20, 23)
        Me.TxtCsr.TabStop = False
        '
        'PnlTop
        '
        'Case number, client and area
        Me.PnlTop.Controls.Add(Me.TxtCsr)
        Me.PnlTop.Controls.Add(Me.NendoLbl)
        Me.PnlTop.Controls.Add(Me.NendoBak)
        Me.PnlTop.Controls.Add(Me.Label6)
        Me.PnlTop.Controls.Add(Me.Label4)
        Me.PnlTop.Controls.Add(Me.Label8)
        Me.PnlTop.Controls.Add(Me.LblDsp00)
        Me.PnlTop.Controls.Add(Me.LblDsp01)
        Me.PnlTop.Controls.Add(Me.LblDsp02)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1008, 34)
        '
        'LblDpA00
        '
        Me.LblDpA00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDpA00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA00.Location = New System.Drawing.Point(3, 3)
        Me.LblDpA00.Name = "LblDpA00"
        Me.LblDpA00.Size = New System.Drawing.Size(58, 26)
        Me.LblDpA00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(73, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 23)
        Me.Label20.Text = "登 記 名"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDpA01
        '
        Me.LblDpA01.BackColor = System.Drawing.Color.White
        Me.LblDpA01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA01.Location = New System.Drawing.Point(178, 5)
        Me.LblDpA01.Name = "LblDpA01"
        Me.LblDpA01.Size = New System.Drawing.Size(250, 22)
        Me.LblDpA01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(433, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 23)
        Me.Label10.Text = "立替金小計"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDpA02
        '
        Me.LblDpA02.BackColor = System.Drawing.Color.White
        Me.LblDpA02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA02.ForeColor = System.Drawing.Color.Green
        Me.LblDpA02.Location = New System.Drawing.Point(543, 5)
        Me.LblDpA02.Name = "LblDpA02"
        Me.LblDpA02.Size = New System.Drawing.Size(114, 22)
        Me.LblDpA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(73, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 23)
        Me.Label1.Text = "立 替 金 項 目"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(320, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 23)
        Me.Label11.Text = "単　　価"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(424, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 23)
        Me.Label12.Text = "数　　量"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(528, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 23)
        Me.Label13.Text = "金　　額"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat00
        '
        Me.TxtDat00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat00.Location = New System.Drawing.Point(77, 64)
        Me.TxtDat00.MaxLength = 30
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA00
        '
        Me.TxtDtA00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA00.Location = New System.Drawing.Point(333, 64)
        Me.TxtDtA00.MaxLength = 8
        Me.TxtDtA00.Name = "TxtDtA00"
        Me.TxtDtA00.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB00
        '
        Me.TxtDtB00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB00.Location = New System.Drawing.Point(437, 64)
        Me.TxtDtB00.MaxLength = 3
        Me.TxtDtB00.Name = "TxtDtB00"
        Me.TxtDtB00.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak00
        '
        Me.LblBak00.BackColor = System.Drawing.Color.White
        Me.LblBak00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak00.Location = New System.Drawing.Point(73, 61)
        Me.LblBak00.Name = "LblBak00"
        Me.LblBak00.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA00
        '
        Me.LblBkA00.BackColor = System.Drawing.Color.White
        Me.LblBkA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA00.Location = New System.Drawing.Point(320, 61)
        Me.LblBkA00.Name = "LblBkA00"
        Me.LblBkA00.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB00
        '
        Me.LblBkB00.BackColor = System.Drawing.Color.White
        Me.LblBkB00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB00.Location = New System.Drawing.Point(424, 61)
        Me.LblBkB00.Name = "LblBkB00"
        Me.LblBkB00.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA00
        '
        Me.LblDtA00.BackColor = System.Drawing.Color.White
        Me.LblDtA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA00.ForeColor = System.Drawing.Color.Green
        Me.LblDtA00.Location = New System.Drawing.Point(528, 61)
        Me.LblDtA00.Name = "LblDtA00"
        Me.LblDtA00.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA00.Text = "0"
        Me.LblDtA00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat01
        '
        Me.TxtDat01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat01.Location = New System.Drawing.Point(77, 86)
        Me.TxtDat01.MaxLength = 30
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA01
        '
        Me.TxtDtA01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA01.Location = New System.Drawing.Point(333, 86)
        Me.TxtDtA01.MaxLength = 8
        Me.TxtDtA01.Name = "TxtDtA01"
        Me.TxtDtA01.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB01
        '
        Me.TxtDtB01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB01.Location = New System.Drawing.Point(437, 86)
        Me.TxtDtB01.MaxLength = 3
        Me.TxtDtB01.Name = "TxtDtB01"
        Me.TxtDtB01.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak01
        '
        Me.LblBak01.BackColor = System.Drawing.Color.White
        Me.LblBak01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak01.Location = New System.Drawing.Point(73, 83)
        Me.LblBak01.Name = "LblBak01"
        Me.LblBak01.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA01
        '
        Me.LblBkA01.BackColor = System.Drawing.Color.White
        Me.LblBkA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA01.Location = New System.Drawing.Point(320, 83)
        Me.LblBkA01.Name = "LblBkA01"
        Me.LblBkA01.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB01
        '
        Me.LblBkB01.BackColor = System.Drawing.Color.White
        Me.LblBkB01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB01.Location = New System.Drawing.Point(424, 83)
        Me.LblBkB01.Name = "LblBkB01"
        Me.LblBkB01.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA01
        '
        Me.LblDtA01.BackColor = System.Drawing.Color.White
        Me.LblDtA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA01.ForeColor = System.Drawing.Color.Green
        Me.LblDtA01.Location = New System.Drawing.Point(528, 83)
        Me.LblDtA01.Name = "LblDtA01"
        Me.LblDtA01.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA01.Text = "0"
        Me.LblDtA01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat02
        '
        Me.TxtDat02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat02.Location = New System.Drawing.Point(77, 108)
        Me.TxtDat02.MaxLength = 30
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA02
        '
        Me.TxtDtA02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA02.Location = New System.Drawing.Point(333, 108)
        Me.TxtDtA02.MaxLength = 8
        Me.TxtDtA02.Name = "TxtDtA02"
        Me.TxtDtA02.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB02
        '
        Me.TxtDtB02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB02.Location = New System.Drawing.Point(437, 108)
        Me.TxtDtB02.MaxLength = 3
        Me.TxtDtB02.Name = "TxtDtB02"
        Me.TxtDtB02.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak02
        '
        Me.LblBak02.BackColor = System.Drawing.Color.White
        Me.LblBak02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak02.Location = New System.Drawing.Point(73, 105)
        Me.LblBak02.Name = "LblBak02"
        Me.LblBak02.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA02
        '
        Me.LblBkA02.BackColor = System.Drawing.Color.White
        Me.LblBkA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA02.Location = New System.Drawing.Point(320, 105)
        Me.LblBkA02.Name = "LblBkA02"
        Me.LblBkA02.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB02
        '
        Me.LblBkB02.BackColor = System.Drawing.Color.White
        Me.LblBkB02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB02.Location = New System.Drawing.Point(424, 105)
        Me.LblBkB02.Name = "LblBkB02"
        Me.LblBkB02.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA02
        '
        Me.LblDtA02.BackColor = System.Drawing.Color.White
        Me.LblDtA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA02.ForeColor = System.Drawing.Color.Green
        Me.LblDtA02.Location = New System.Drawing.Point(528, 105)
        Me.LblDtA02.Name = "LblDtA02"
        Me.LblDtA02.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA02.Text = "0"
        Me.LblDtA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat03
        '
        Me.TxtDat03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat03.Location = New System.Drawing.Point(77, 130)
        Me.TxtDat03.MaxLength = 30
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA03
        '
        Me.TxtDtA03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA03.Location = New System.Drawing.Point(333, 130)
        Me.TxtDtA03.MaxLength = 8
        Me.TxtDtA03.Name = "TxtDtA03"
        Me.TxtDtA03.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB03
        '
        Me.TxtDtB03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB03.Location = New System.Drawing.Point(437, 130)
        Me.TxtDtB03.MaxLength = 3
        Me.TxtDtB03.Name = "TxtDtB03"
        Me.TxtDtB03.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak03
        '
        Me.LblBak03.BackColor = System.Drawing.Color.White
        Me.LblBak03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak03.Location = New System.Drawing.Point(73, 127)
        Me.LblBak03.Name = "LblBak03"
        Me.LblBak03.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA03
        '
        Me.LblBkA03.BackColor = System.Drawing.Color.White
        Me.LblBkA03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA03.Location = New System.Drawing.Point(320, 127)
        Me.LblBkA03.Name = "LblBkA03"
        Me.LblBkA03.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB03
        '
        Me.LblBkB03.BackColor = System.Drawing.Color.White
        Me.LblBkB03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB03.Location = New System.Drawing.Point(424, 127)
        Me.LblBkB03.Name = "LblBkB03"
        Me.LblBkB03.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA03
        '
        Me.LblDtA03.BackColor = System.Drawing.Color.White
        Me.LblDtA03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA03.ForeColor = System.Drawing.Color.Green
        Me.LblDtA03.Location = New System.Drawing.Point(528, 127)
        Me.LblDtA03.Name = "LblDtA03"
        Me.LblDtA03.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA03.Text = "0"
        Me.LblDtA03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat04
        '
        Me.TxtDat04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat04.Location = New System.Drawing.Point(77, 152)
        Me.TxtDat04.MaxLength = 30
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA04
        '
        Me.TxtDtA04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA04.Location = New System.Drawing.Point(333, 152)
        Me.TxtDtA04.MaxLength = 8
        Me.TxtDtA04.Name = "TxtDtA04"
        Me.TxtDtA04.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB04
        '
        Me.TxtDtB04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB04.Location = New System.Drawing.Point(437, 152)
        Me.TxtDtB04.MaxLength = 3
        Me.TxtDtB04.Name = "TxtDtB04"
        Me.TxtDtB04.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak04
        '
        Me.LblBak04.BackColor = System.Drawing.Color.White
        Me.LblBak04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak04.Location = New System.Drawing.Point(73, 149)
        Me.LblBak04.Name = "LblBak04"
        Me.LblBak04.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA04
        '
        Me.LblBkA04.BackColor = System.Drawing.Color.White
        Me.LblBkA04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA04.Location = New System.Drawing.Point(320, 149)
        Me.LblBkA04.Name = "LblBkA04"
        Me.LblBkA04.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB04
        '
        Me.LblBkB04.BackColor = System.Drawing.Color.White
        Me.LblBkB04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB04.Location = New System.Drawing.Point(424, 149)
        Me.LblBkB04.Name = "LblBkB04"
        Me.LblBkB04.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA04
        '
        Me.LblDtA04.BackColor = System.Drawing.Color.White
        Me.LblDtA04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA04.ForeColor = System.Drawing.Color.Green
        Me.LblDtA04.Location = New System.Drawing.Point(528, 149)
        Me.LblDtA04.Name = "LblDtA04"
        Me.LblDtA04.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA04.Text = "0"
        Me.LblDtA04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat05
        '
        Me.TxtDat05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat05.Location = New System.Drawing.Point(77, 174)
        Me.TxtDat05.MaxLength = 30
        Me.TxtDat05.Name = "TxtDat05"
        Me.TxtDat05.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA05
        '
        Me.TxtDtA05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA05.Location = New System.Drawing.Point(333, 174)
        Me.TxtDtA05.MaxLength = 8
        Me.TxtDtA05.Name = "TxtDtA05"
        Me.TxtDtA05.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB05
        '
        Me.TxtDtB05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB05.Location = New System.Drawing.Point(437, 174)
        Me.TxtDtB05.MaxLength = 3
        Me.TxtDtB05.Name = "TxtDtB05"
        Me.TxtDtB05.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak05
        '
        Me.LblBak05.BackColor = System.Drawing.Color.White
        Me.LblBak05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak05.Location = New System.Drawing.Point(73, 171)
        Me.LblBak05.Name = "LblBak05"
        Me.LblBak05.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA05
        '
        Me.LblBkA05.BackColor = System.Drawing.Color.White
        Me.LblBkA05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA05.Location = New System.Drawing.Point(320, 171)
        Me.LblBkA05.Name = "LblBkA05"
        Me.LblBkA05.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB05
        '
        Me.LblBkB05.BackColor = System.Drawing.Color.White
        Me.LblBkB05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB05.Location = New System.Drawing.Point(424, 171)
        Me.LblBkB05.Name = "LblBkB05"
        Me.LblBkB05.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA05
        '
        Me.LblDtA05.BackColor = System.Drawing.Color.White
        Me.LblDtA05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA05.ForeColor = System.Drawing.Color.Green
        Me.LblDtA05.Location = New System.Drawing.Point(528, 171)
        Me.LblDtA05.Name = "LblDtA05"
        Me.LblDtA05.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA05.Text = "0"
        Me.LblDtA05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat06
        '
        Me.TxtDat06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat06.Location = New System.Drawing.Point(77, 196)
        Me.TxtDat06.MaxLength = 30
        Me.TxtDat06.Name = "TxtDat06"
        Me.TxtDat06.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA06
        '
        Me.TxtDtA06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA06.Location = New System.Drawing.Point(333, 196)
        Me.TxtDtA06.MaxLength = 8
        Me.TxtDtA06.Name = "TxtDtA06"
        Me.TxtDtA06.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB06
        '
        Me.TxtDtB06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB06.Location = New System.Drawing.Point(437, 196)
        Me.TxtDtB06.MaxLength = 3
        Me.TxtDtB06.Name = "TxtDtB06"
        Me.TxtDtB06.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak06
        '
        Me.LblBak06.BackColor = System.Drawing.Color.White
        Me.LblBak06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak06.Location = New System.Drawing.Point(73, 193)
        Me.LblBak06.Name = "LblBak06"
        Me.LblBak06.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA06
        '
        Me.LblBkA06.BackColor = System.Drawing.Color.White
        Me.LblBkA06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA06.Location = New System.Drawing.Point(320, 193)
        Me.LblBkA06.Name = "LblBkA06"
        Me.LblBkA06.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB06
        '
        Me.LblBkB06.BackColor = System.Drawing.Color.White
        Me.LblBkB06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB06.Location = New System.Drawing.Point(424, 193)
        Me.LblBkB06.Name = "LblBkB06"
        Me.LblBkB06.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA06
        '
        Me.LblDtA06.BackColor = System.Drawing.Color.White
        Me.LblDtA06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA06.ForeColor = System.Drawing.Color.Green
        Me.LblDtA06.Location = New System.Drawing.Point(528, 193)
        Me.LblDtA06.Name = "LblDtA06"
        Me.LblDtA06.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA06.Text = "0"
        Me.LblDtA06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat07
        '
        Me.TxtDat07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat07.Location = New System.Drawing.Point(77, 218)
        Me.TxtDat07.MaxLength = 30
        Me.TxtDat07.Name = "TxtDat07"
        Me.TxtDat07.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA07
        '
        Me.TxtDtA07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA07.Location = New System.Drawing.Point(333, 218)
        Me.TxtDtA07.MaxLength = 8
        Me.TxtDtA07.Name = "TxtDtA07"
        Me.TxtDtA07.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB07
        '
        Me.TxtDtB07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB07.Location = New System.Drawing.Point(437, 218)
        Me.TxtDtB07.MaxLength = 3
        Me.TxtDtB07.Name = "TxtDtB07"
        Me.TxtDtB07.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak07
        '
        Me.LblBak07.BackColor = System.Drawing.Color.White
        Me.LblBak07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak07.Location = New System.Drawing.Point(73, 215)
        Me.LblBak07.Name = "LblBak07"
        Me.LblBak07.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA07
        '
        Me.LblBkA07.BackColor = System.Drawing.Color.White
        Me.LblBkA07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA07.Location = New System.Drawing.Point(320, 215)
        Me.LblBkA07.Name = "LblBkA07"
        Me.LblBkA07.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB07
        '
        Me.LblBkB07.BackColor = System.Drawing.Color.White
        Me.LblBkB07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB07.Location = New System.Drawing.Point(424, 215)
        Me.LblBkB07.Name = "LblBkB07"
        Me.LblBkB07.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA07
        '
        Me.LblDtA07.BackColor = System.Drawing.Color.White
        Me.LblDtA07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA07.ForeColor = System.Drawing.Color.Green
        Me.LblDtA07.Location = New System.Drawing.Point(528, 215)
        Me.LblDtA07.Name = "LblDtA07"
        Me.LblDtA07.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA07.Text = "0"
        Me.LblDtA07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat08
        '
        Me.TxtDat08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat08.Location = New System.Drawing.Point(77, 240)
        Me.TxtDat08.MaxLength = 30
        Me.TxtDat08.Name = "TxtDat08"
        Me.TxtDat08.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA08
        '
        Me.TxtDtA08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA08.Location = New System.Drawing.Point(333, 240)
        Me.TxtDtA08.MaxLength = 8
        Me.TxtDtA08.Name = "TxtDtA08"
        Me.TxtDtA08.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB08
        '
        Me.TxtDtB08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB08.Location = New System.Drawing.Point(437, 240)
        Me.TxtDtB08.MaxLength = 3
        Me.TxtDtB08.Name = "TxtDtB08"
        Me.TxtDtB08.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak08
        '
        Me.LblBak08.BackColor = System.Drawing.Color.White
        Me.LblBak08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak08.Location = New System.Drawing.Point(73, 237)
        Me.LblBak08.Name = "LblBak08"
        Me.LblBak08.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA08
        '
        Me.LblBkA08.BackColor = System.Drawing.Color.White
        Me.LblBkA08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA08.Location = New System.Drawing.Point(320, 237)
        Me.LblBkA08.Name = "LblBkA08"
        Me.LblBkA08.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB08
        '
        Me.LblBkB08.BackColor = System.Drawing.Color.White
        Me.LblBkB08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB08.Location = New System.Drawing.Point(424, 237)
        Me.LblBkB08.Name = "LblBkB08"
        Me.LblBkB08.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA08
        '
        Me.LblDtA08.BackColor = System.Drawing.Color.White
        Me.LblDtA08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA08.ForeColor = System.Drawing.Color.Green
        Me.LblDtA08.Location = New System.Drawing.Point(528, 237)
        Me.LblDtA08.Name = "LblDtA08"
        Me.LblDtA08.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA08.Text = "0"
        Me.LblDtA08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat09
        '
        Me.TxtDat09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat09.Location = New System.Drawing.Point(77, 262)
        Me.TxtDat09.MaxLength = 30
        Me.TxtDat09.Name = "TxtDat09"
        Me.TxtDat09.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA09
        '
        Me.TxtDtA09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA09.Location = New System.Drawing.Point(333, 262)
        Me.TxtDtA09.MaxLength = 8
        Me.TxtDtA09.Name = "TxtDtA09"
        Me.TxtDtA09.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB09
        '
        Me.TxtDtB09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB09.Location = New System.Drawing.Point(437, 262)
        Me.TxtDtB09.MaxLength = 3
        Me.TxtDtB09.Name = "TxtDtB09"
        Me.TxtDtB09.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak09
        '
        Me.LblBak09.BackColor = System.Drawing.Color.White
        Me.LblBak09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak09.Location = New System.Drawing.Point(73, 259)
        Me.LblBak09.Name = "LblBak09"
        Me.LblBak09.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA09
        '
        Me.LblBkA09.BackColor = System.Drawing.Color.White
        Me.LblBkA09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA09.Location = New System.Drawing.Point(320, 259)
        Me.LblBkA09.Name = "LblBkA09"
        Me.LblBkA09.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB09
        '
        Me.LblBkB09.BackColor = System.Drawing.Color.White
        Me.LblBkB09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB09.Location = New System.Drawing.Point(424, 259)
        Me.LblBkB09.Name = "LblBkB09"
        Me.LblBkB09.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA09
        '
        Me.LblDtA09.BackColor = System.Drawing.Color.White
        Me.LblDtA09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA09.ForeColor = System.Drawing.Color.Green
        Me.LblDtA09.Location = New System.Drawing.Point(528, 259)
        Me.LblDtA09.Name = "LblDtA09"
        Me.LblDtA09.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA09.Text = "0"
        Me.LblDtA09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat10
        '
        Me.TxtDat10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat10.Location = New System.Drawing.Point(77, 284)
        Me.TxtDat10.MaxLength = 30
        Me.TxtDat10.Name = "TxtDat10"
        Me.TxtDat10.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA10
        '
        Me.TxtDtA10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA10.Location = New System.Drawing.Point(333, 284)
        Me.TxtDtA10.MaxLength = 8
        Me.TxtDtA10.Name = "TxtDtA10"
        Me.TxtDtA10.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB10
        '
        Me.TxtDtB10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB10.Location = New System.Drawing.Point(437, 284)
        Me.TxtDtB10.MaxLength = 3
        Me.TxtDtB10.Name = "TxtDtB10"
        Me.TxtDtB10.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak10
        '
        Me.LblBak10.BackColor = System.Drawing.Color.White
        Me.LblBak10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak10.Location = New System.Drawing.Point(73, 281)
        Me.LblBak10.Name = "LblBak10"
        Me.LblBak10.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA10
        '
        Me.LblBkA10.BackColor = System.Drawing.Color.White
        Me.LblBkA10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA10.Location = New System.Drawing.Point(320, 281)
        Me.LblBkA10.Name = "LblBkA10"
        Me.LblBkA10.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB10
        '
        Me.LblBkB10.BackColor = System.Drawing.Color.White
        Me.LblBkB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB10.Location = New System.Drawing.Point(424, 281)
        Me.LblBkB10.Name = "LblBkB10"
        Me.LblBkB10.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA10
        '
        Me.LblDtA10.BackColor = System.Drawing.Color.White
        Me.LblDtA10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA10.ForeColor = System.Drawing.Color.Green
        Me.LblDtA10.Location = New System.Drawing.Point(528, 281)
        Me.LblDtA10.Name = "LblDtA10"
        Me.LblDtA10.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA10.Text = "0"
        Me.LblDtA10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat11
        '
        Me.TxtDat11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat11.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat11.Location = New System.Drawing.Point(77, 306)
        Me.TxtDat11.MaxLength = 30
        Me.TxtDat11.Name = "TxtDat11"
        Me.TxtDat11.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA11
        '
        Me.TxtDtA11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA11.Location = New System.Drawing.Point(333, 306)
        Me.TxtDtA11.MaxLength = 8
        Me.TxtDtA11.Name = "TxtDtA11"
        Me.TxtDtA11.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB11
        '
        Me.TxtDtB11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB11.Location = New System.Drawing.Point(437, 306)
        Me.TxtDtB11.MaxLength = 3
        Me.TxtDtB11.Name = "TxtDtB11"
        Me.TxtDtB11.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak11
        '
        Me.LblBak11.BackColor = System.Drawing.Color.White
        Me.LblBak11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak11.Location = New System.Drawing.Point(73, 303)
        Me.LblBak11.Name = "LblBak11"
        Me.LblBak11.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA11
        '
        Me.LblBkA11.BackColor = System.Drawing.Color.White
        Me.LblBkA11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA11.Location = New System.Drawing.Point(320, 303)
        Me.LblBkA11.Name = "LblBkA11"
        Me.LblBkA11.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB11
        '
        Me.LblBkB11.BackColor = System.Drawing.Color.White
        Me.LblBkB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB11.Location = New System.Drawing.Point(424, 303)
        Me.LblBkB11.Name = "LblBkB11"
        Me.LblBkB11.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA11
        '
        Me.LblDtA11.BackColor = System.Drawing.Color.White
        Me.LblDtA11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA11.ForeColor = System.Drawing.Color.Green
        Me.LblDtA11.Location = New System.Drawing.Point(528, 303)
        Me.LblDtA11.Name = "LblDtA11"
        Me.LblDtA11.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA11.Text = "0"
        Me.LblDtA11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat12
        '
        Me.TxtDat12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat12.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat12.Location = New System.Drawing.Point(77, 328)
        Me.TxtDat12.MaxLength = 30
        Me.TxtDat12.Name = "TxtDat12"
        Me.TxtDat12.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA12
        '
        Me.TxtDtA12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA12.Location = New System.Drawing.Point(333, 328)
        Me.TxtDtA12.MaxLength = 8
        Me.TxtDtA12.Name = "TxtDtA12"
        Me.TxtDtA12.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB12
        '
        Me.TxtDtB12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB12.Location = New System.Drawing.Point(437, 328)
        Me.TxtDtB12.MaxLength = 3
        Me.TxtDtB12.Name = "TxtDtB12"
        Me.TxtDtB12.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak12
        '
        Me.LblBak12.BackColor = System.Drawing.Color.White
        Me.LblBak12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak12.Location = New System.Drawing.Point(73, 325)
        Me.LblBak12.Name = "LblBak12"
        Me.LblBak12.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA12
        '
        Me.LblBkA12.BackColor = System.Drawing.Color.White
        Me.LblBkA12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA12.Location = New System.Drawing.Point(320, 325)
        Me.LblBkA12.Name = "LblBkA12"
        Me.LblBkA12.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB12
        '
        Me.LblBkB12.BackColor = System.Drawing.Color.White
        Me.LblBkB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB12.Location = New System.Drawing.Point(424, 325)
        Me.LblBkB12.Name = "LblBkB12"
        Me.LblBkB12.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA12
        '
        Me.LblDtA12.BackColor = System.Drawing.Color.White
        Me.LblDtA12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA12.ForeColor = System.Drawing.Color.Green
        Me.LblDtA12.Location = New System.Drawing.Point(528, 325)
        Me.LblDtA12.Name = "LblDtA12"
        Me.LblDtA12.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA12.Text = "0"
        Me.LblDtA12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat13
        '
        Me.TxtDat13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat13.Location = New System.Drawing.Point(77, 350)
        Me.TxtDat13.MaxLength = 30
        Me.TxtDat13.Name = "TxtDat13"
        Me.TxtDat13.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA13
        '
        Me.TxtDtA13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA13.Location = New System.Drawing.Point(333, 350)
        Me.TxtDtA13.MaxLength = 8
        Me.TxtDtA13.Name = "TxtDtA13"
        Me.TxtDtA13.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB13
        '
        Me.TxtDtB13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB13.Location = New System.Drawing.Point(437, 350)
        Me.TxtDtB13.MaxLength = 3
        Me.TxtDtB13.Name = "TxtDtB13"
        Me.TxtDtB13.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak13
        '
        Me.LblBak13.BackColor = System.Drawing.Color.White
        Me.LblBak13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak13.Location = New System.Drawing.Point(73, 347)
        Me.LblBak13.Name = "LblBak13"
        Me.LblBak13.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA13
        '
        Me.LblBkA13.BackColor = System.Drawing.Color.White
        Me.LblBkA13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA13.Location = New System.Drawing.Point(320, 347)
        Me.LblBkA13.Name = "LblBkA13"
        Me.LblBkA13.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB13
        '
        Me.LblBkB13.BackColor = System.Drawing.Color.White
        Me.LblBkB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB13.Location = New System.Drawing.Point(424, 347)
        Me.LblBkB13.Name = "LblBkB13"
        Me.LblBkB13.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA13
        '
        Me.LblDtA13.BackColor = System.Drawing.Color.White
        Me.LblDtA13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA13.ForeColor = System.Drawing.Color.Green
        Me.LblDtA13.Location = New System.Drawing.Point(528, 347)
        Me.LblDtA13.Name = "LblDtA13"
        Me.LblDtA13.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA13.Text = "0"
        Me.LblDtA13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat14
        '
        Me.TxtDat14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat14.Location = New System.Drawing.Point(77, 372)
        Me.TxtDat14.MaxLength = 30
        Me.TxtDat14.Name = "TxtDat14"
        Me.TxtDat14.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDtA14
        '
        Me.TxtDtA14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA14.Location = New System.Drawing.Point(333, 372)
        Me.TxtDtA14.MaxLength = 8
        Me.TxtDtA14.Name = "TxtDtA14"
        Me.TxtDtA14.Size = New System.Drawing.Size(88, 16)
        '
        'TxtDtB14
        '
        Me.TxtDtB14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB14.Location = New System.Drawing.Point(437, 372)
        Me.TxtDtB14.MaxLength = 3
        Me.TxtDtB14.Name = "TxtDtB14"
        Me.TxtDtB14.Size = New System.Drawing.Size(88, 16)
        '
        'LblBak14
        '
        Me.LblBak14.BackColor = System.Drawing.Color.White
        Me.LblBak14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak14.Location = New System.Drawing.Point(73, 369)
        Me.LblBak14.Name = "LblBak14"
        Me.LblBak14.Size = New System.Drawing.Size(248, 23)
        '
        'LblBkA14
        '
        Me.LblBkA14.BackColor = System.Drawing.Color.White
        Me.LblBkA14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA14.Location = New System.Drawing.Point(320, 369)
        Me.LblBkA14.Name = "LblBkA14"
        Me.LblBkA14.Size = New System.Drawing.Size(105, 23)
        '
        'LblBkB14
        '
        Me.LblBkB14.BackColor = System.Drawing.Color.White
        Me.LblBkB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB14.Location = New System.Drawing.Point(424, 369)
        Me.LblBkB14.Name = "LblBkB14"
        Me.LblBkB14.Size = New System.Drawing.Size(105, 23)
        '
        'LblDtA14
        '
        Me.LblDtA14.BackColor = System.Drawing.Color.White
        Me.LblDtA14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA14.ForeColor = System.Drawing.Color.Green
        Me.LblDtA14.Location = New System.Drawing.Point(528, 369)
        Me.LblDtA14.Name = "LblDtA14"
        Me.LblDtA14.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA14.Text = "0"
        Me.LblDtA14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VSBar1
        '
        Me.VSBar1.Location = New System.Drawing.Point(644, 61)
        Me.VSBar1.Name = "VSBar1"
        Me.VSBar1.Size = New System.Drawing.Size(18, 331)
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(73, 400)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(570, 35)
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(320, 406)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 23)
        Me.Label2.Text = "小計値引"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDtC00
        '
        Me.TxtDtC00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtC00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtC00.Location = New System.Drawing.Point(437, 409)
        Me.TxtDtC00.MaxLength = 8
        Me.TxtDtC00.Name = "TxtDtC00"
        Me.TxtDtC00.Size = New System.Drawing.Size(88, 16)
        '
        'LblBkC00
        '
        Me.LblBkC00.BackColor = System.Drawing.Color.White
        Me.LblBkC00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkC00.Location = New System.Drawing.Point(424, 406)
        Me.LblBkC00.Name = "LblBkC00"
        Me.LblBkC00.Size = New System.Drawing.Size(105, 23)
        '
        'Panel2
        '
        '15 visible advance lines over 100 entries, and the subtotal discount
        Me.Panel2.Controls.Add(Me.LblDpA00)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.LblDpA01)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.LblDpA02)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.VSBar1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TxtDtC00)
        Me.Panel2.Controls.Add(Me.LblBkC00)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.TxtDat00)
        Me.Panel2.Controls.Add(Me.TxtDtA00)
        Me.Panel2.Controls.Add(Me.TxtDtB00)
        Me.Panel2.Controls.Add(Me.LblBak00)
        Me.Panel2.Controls.Add(Me.LblBkA00)
        Me.Panel2.Controls.Add(Me.LblBkB00)
        Me.Panel2.Controls.Add(Me.LblDtA00)
        Me.Panel2.Controls.Add(Me.TxtDat01)
        Me.Panel2.Controls.Add(Me.TxtDtA01)
        Me.Panel2.Controls.Add(Me.TxtDtB01)
        Me.Panel2.Controls.Add(Me.LblBak01)
        Me.Panel2.Controls.Add(Me.LblBkA01)
        Me.Panel2.Controls.Add(Me.LblBkB01)
        Me.Panel2.Controls.Add(Me.LblDtA01)
        Me.Panel2.Controls.Add(Me.TxtDat02)
        Me.Panel2.Controls.Add(Me.TxtDtA02)
        Me.Panel2.Controls.Add(Me.TxtDtB02)
        Me.Panel2.Controls.Add(Me.LblBak02)
        Me.Panel2.Controls.Add(Me.LblBkA02)
        Me.Panel2.Controls.Add(Me.LblBkB02)
        Me.Panel2.Controls.Add(Me.LblDtA02)
        Me.Panel2.Controls.Add(Me.TxtDat03)
        Me.Panel2.Controls.Add(Me.TxtDtA03)
        Me.Panel2.Controls.Add(Me.TxtDtB03)
        Me.Panel2.Controls.Add(Me.LblBak03)
        Me.Panel2.Controls.Add(Me.LblBkA03)
        Me.Panel2.Controls.Add(Me.LblBkB03)
        Me.Panel2.Controls.Add(Me.LblDtA03)
        Me.Panel2.Controls.Add(Me.TxtDat04)
        Me.Panel2.Controls.Add(Me.TxtDtA04)
        Me.Panel2.Controls.Add(Me.TxtDtB04)
        Me.Panel2.Controls.Add(Me.LblBak04)
        Me.Panel2.Controls.Add(Me.LblBkA04)
        Me.Panel2.Controls.Add(Me.LblBkB04)
        Me.Panel2.Controls.Add(Me.LblDtA04)
        Me.Panel2.Controls.Add(Me.TxtDat05)
        Me.Panel2.Controls.Add(Me.TxtDtA05)
        Me.Panel2.Controls.Add(Me.TxtDtB05)
        Me.Panel2.Controls.Add(Me.LblBak05)
        Me.Panel2.Controls.Add(Me.LblBkA05)
        Me.Panel2.Controls.Add(Me.LblBkB05)
        Me.Panel2.Controls.Add(Me.LblDtA05)
        Me.Panel2.Controls.Add(Me.TxtDat06)
        Me.Panel2.Controls.Add(Me.TxtDtA06)
        Me.Panel2.Controls.Add(Me.TxtDtB06)
        Me.Panel2.Controls.Add(Me.LblBak06)
        Me.Panel2.Controls.Add(Me.LblBkA06)
        Me.Panel2.Controls.Add(Me.LblBkB06)
        Me.Panel2.Controls.Add(Me.LblDtA06)
        Me.Panel2.Controls.Add(Me.TxtDat07)
        Me.Panel2.Controls.Add(Me.TxtDtA07)
        Me.Panel2.Controls.Add(Me.TxtDtB07)
        Me.Panel2.Controls.Add(Me.LblBak07)
        Me.Panel2.Controls.Add(Me.LblBkA07)
        Me.Panel2.Controls.Add(Me.LblBkB07)
        Me.Panel2.Controls.Add(Me.LblDtA07)
        Me.Panel2.Controls.Add(Me.TxtDat08)
        Me.Panel2.Controls.Add(Me.TxtDtA08)
        Me.Panel2.Controls.Add(Me.TxtDtB08)
        Me.Panel2.Controls.Add(Me.LblBak08)
        Me.Panel2.Controls.Add(Me.LblBkA08)
        Me.Panel2.Controls.Add(Me.LblBkB08)
        Me.Panel2.Controls.Add(Me.LblDtA08)
        Me.Panel2.Controls.Add(Me.TxtDat09)
        Me.Panel2.Controls.Add(Me.TxtDtA09)
        Me.Panel2.Controls.Add(Me.TxtDtB09)
        Me.Panel2.Controls.Add(Me.LblBak09)
        Me.Panel2.Controls.Add(Me.LblBkA09)
        Me.Panel2.Controls.Add(Me.LblBkB09)
        Me.Panel2.Controls.Add(Me.LblDtA09)
        Me.Panel2.Controls.Add(Me.TxtDat10)
        Me.Panel2.Controls.Add(Me.TxtDtA10)
        Me.Panel2.Controls.Add(Me.TxtDtB10)
        Me.Panel2.Controls.Add(Me.LblBak10)
        Me.Panel2.Controls.Add(Me.LblBkA10)
        Me.Panel2.Controls.Add(Me.LblBkB10)
        Me.Panel2.Controls.Add(Me.LblDtA10)
        Me.Panel2.Controls.Add(Me.TxtDat11)
        Me.Panel2.Controls.Add(Me.TxtDtA11)
        Me.Panel2.Controls.Add(Me.TxtDtB11)
        Me.Panel2.Controls.Add(Me.LblBak11)
        Me.Panel2.Controls.Add(Me.LblBkA11)
        Me.Panel2.Controls.Add(Me.LblBkB11)
        Me.Panel2.Controls.Add(Me.LblDtA11)
        Me.Panel2.Controls.Add(Me.TxtDat12)
        Me.Panel2.Controls.Add(Me.TxtDtA12)
        Me.Panel2.Controls.Add(Me.TxtDtB12)
        Me.Panel2.Controls.Add(Me.LblBak12)
        Me.Panel2.Controls.Add(Me.LblBkA12)
        Me.Panel2.Controls.Add(Me.LblBkB12)
        Me.Panel2.Controls.Add(Me.LblDtA12)
        Me.Panel2.Controls.Add(Me.TxtDat13)
        Me.Panel2.Controls.Add(Me.TxtDtA13)
        Me.Panel2.Controls.Add(Me.TxtDtB13)
        Me.Panel2.Controls.Add(Me.LblBak13)
        Me.Panel2.Controls.Add(Me.LblBkA13)
        Me.Panel2.Controls.Add(Me.LblBkB13)
        Me.Panel2.Controls.Add(Me.LblDtA13)
        Me.Panel2.Controls.Add(Me.TxtDat14)
        Me.Panel2.Controls.Add(Me.TxtDtA14)
        Me.Panel2.Controls.Add(Me.TxtDtB14)
        Me.Panel2.Controls.Add(Me.LblBak14)
        Me.Panel2.Controls.Add(Me.LblBkA14)
        Me.Panel2.Controls.Add(Me.LblBkB14)
        Me.Panel2.Controls.Add(Me.LblDtA14)
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        '
        'RyoukinControl1
        '
        Me.RyoukinControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RyoukinControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.RyoukinControl1.Location = New System.Drawing.Point(12, 2)
        Me.RyoukinControl1.Name = "RyoukinControl1"
        Me.RyoukinControl1.Size = New System.Drawing.Size(263, 492)
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(282, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(3, 493)
        '
        'TabControl2
        '
        Me.TabControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.TabControl2.Location = New System.Drawing.Point(290, 2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(678, 492)
        Me.TabControl2.TabStop = False
        '
        'PnlBody
        '
        'Fee panel, registration tabs and the lines
        Me.PnlBody.AutoScroll = True
        Me.PnlBody.Controls.Add(Me.RyoukinControl1)
        Me.PnlBody.Controls.Add(Me.Panel2)
        Me.PnlBody.Controls.Add(Me.Label39)
        Me.PnlBody.Controls.Add(Me.TabControl2)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Name = "PnlBody"
        '
        'TxtKak
        '
        Me.TxtKak.Location = New System.Drawing.Point(984, 718)
        Me.TxtKak.Name = "TxtKak"
        Me.TxtKak.Size = New System.Drawing.Size(20, 23)
        '
        'TOTJB11F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.TxtKak)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTJB11F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算ソフト"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.PnlBody.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
