Partial Class BSCACCF
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BSCACCF))
        Me.Panel1 = New Panel
        Me.LblFky11 = New Label
        Me.LblFky10 = New Label
        Me.LblFky9 = New Label
        Me.LblFky8 = New Label
        Me.LblFky7 = New Label
        Me.LblFky6 = New Label
        Me.LblFky5 = New Label
        Me.LblFky4 = New Label
        Me.LblFky3 = New Label
        Me.LblFky2 = New Label
        Me.LblFky1 = New Label
        Me.LblFky0 = New Label
        Me.CmdFky0 = New Button
        Me.CmdFky1 = New Button
        Me.CmdFky2 = New Button
        Me.LblMsg0 = New Label
        Me.CmdFky11 = New Button
        Me.LblMsg1 = New Label
        Me.TxtPre = New TextBox
        Me.CmdFky3 = New Button
        Me.TxtNxt = New TextBox
        Me.CmdFky10 = New Button
        Me.CmdFky4 = New Button
        Me.CmdFky9 = New Button
        Me.CmdFky5 = New Button
        Me.CmdFky8 = New Button
        Me.CmdFky6 = New Button
        Me.CmdFky7 = New Button
        Me.TxtKey00 = New TextBox
        Me.LblKey00 = New Label
        Me.LblDat00 = New Label
        Me.TxtDat00 = New TextBox
        Me.LblDat01 = New Label
        Me.TxtDat01 = New TextBox
        Me.LblDsp00 = New Label
        Me.TxtKak = New TextBox
        Me.LblSyr = New Label
        Me.LblTtl0 = New Label
        Me.LblTtl1 = New Label
        Me.LblPrg0 = New Label
        Me.LblPrg1 = New Label
        Me.LblAcc1 = New Label
        Me.LblAcc0 = New Label
        Me.LblAcc3 = New Label
        Me.LblAcc2 = New Label
        Me.LblPrg3 = New Label
        Me.LblPrg2 = New Label
        Me.LblAcc7 = New Label
        Me.LblAcc6 = New Label
        Me.LblPrg7 = New Label
        Me.LblPrg6 = New Label
        Me.LblAcc5 = New Label
        Me.LblAcc4 = New Label
        Me.LblPrg5 = New Label
        Me.LblPrg4 = New Label
        Me.LblAcc9 = New Label
        Me.LblAcc8 = New Label
        Me.LblPrg9 = New Label
        Me.LblPrg8 = New Label
        Me.LblAcc11 = New Label
        Me.LblAcc10 = New Label
        Me.LblPrg11 = New Label
        Me.LblPrg10 = New Label
        Me.LblTtl2 = New Label
        Me.Panel2 = New Panel
        Me.LblMnu23 = New Label
        Me.LblMnu22 = New Label
        Me.LblMnu21 = New Label
        Me.LblMnu20 = New Label
        Me.LblMnu19 = New Label
        Me.LblMnu18 = New Label
        Me.LblMnu17 = New Label
        Me.LblMnu16 = New Label
        Me.LblMnu15 = New Label
        Me.LblMnu14 = New Label
        Me.LblMnu13 = New Label
        Me.LblMnu12 = New Label
        Me.LblMnu11 = New Label
        Me.LblMnu10 = New Label
        Me.LblMnu09 = New Label
        Me.LblMnu08 = New Label
        Me.LblMnu07 = New Label
        Me.LblMnu06 = New Label
        Me.LblMnu05 = New Label
        Me.LblMnu04 = New Label
        Me.LblMnu03 = New Label
        Me.LblMnu02 = New Label
        Me.LblMnu01 = New Label
        Me.LblMnu00 = New Label
        Me.Panel3 = New Panel
        Me.PnlHeader = New Panel
        Me.PnlBody = New Panel
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.LblFky11)
        Me.Panel1.Controls.Add(Me.LblFky10)
        Me.Panel1.Controls.Add(Me.LblFky9)
        Me.Panel1.Controls.Add(Me.LblFky8)
        Me.Panel1.Controls.Add(Me.LblFky7)
        Me.Panel1.Controls.Add(Me.LblFky6)
        Me.Panel1.Controls.Add(Me.LblFky5)
        Me.Panel1.Controls.Add(Me.LblFky4)
        Me.Panel1.Controls.Add(Me.LblFky3)
        Me.Panel1.Controls.Add(Me.LblFky2)
        Me.Panel1.Controls.Add(Me.LblFky1)
        Me.Panel1.Controls.Add(Me.LblFky0)
        Me.Panel1.Controls.Add(Me.CmdFky0)
        Me.Panel1.Controls.Add(Me.CmdFky1)
        Me.Panel1.Controls.Add(Me.CmdFky2)
        Me.Panel1.Controls.Add(Me.LblMsg0)
        Me.Panel1.Controls.Add(Me.CmdFky11)
        Me.Panel1.Controls.Add(Me.LblMsg1)
        Me.Panel1.Controls.Add(Me.TxtPre)
        Me.Panel1.Controls.Add(Me.CmdFky3)
        Me.Panel1.Controls.Add(Me.TxtNxt)
        Me.Panel1.Controls.Add(Me.CmdFky10)
        Me.Panel1.Controls.Add(Me.CmdFky4)
        Me.Panel1.Controls.Add(Me.CmdFky9)
        Me.Panel1.Controls.Add(Me.CmdFky5)
        Me.Panel1.Controls.Add(Me.CmdFky8)
        Me.Panel1.Controls.Add(Me.CmdFky6)
        Me.Panel1.Controls.Add(Me.CmdFky7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 592)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.Panel1.Size = New System.Drawing.Size(1008, 99)
        Me.Panel1.TabIndex = 1249
        '
        'LblFky11
        '
        Me.LblFky11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky11.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky11.Location = New System.Drawing.Point(921, 54)
        Me.LblFky11.Name = "LblFky11"
        Me.LblFky11.Size = New System.Drawing.Size(70, 13)
        Me.LblFky11.TabIndex = 1119
        Me.LblFky11.Text = "F12"
        Me.LblFky11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky10
        '
        Me.LblFky10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky10.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky10.Location = New System.Drawing.Point(841, 54)
        Me.LblFky10.Name = "LblFky10"
        Me.LblFky10.Size = New System.Drawing.Size(70, 13)
        Me.LblFky10.TabIndex = 1118
        Me.LblFky10.Text = "F11"
        Me.LblFky10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky9
        '
        Me.LblFky9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky9.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky9.Location = New System.Drawing.Point(761, 54)
        Me.LblFky9.Name = "LblFky9"
        Me.LblFky9.Size = New System.Drawing.Size(70, 13)
        Me.LblFky9.TabIndex = 1117
        Me.LblFky9.Text = "F10"
        Me.LblFky9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky8
        '
        Me.LblFky8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky8.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky8.Location = New System.Drawing.Point(681, 54)
        Me.LblFky8.Name = "LblFky8"
        Me.LblFky8.Size = New System.Drawing.Size(70, 13)
        Me.LblFky8.TabIndex = 1116
        Me.LblFky8.Text = "F9"
        Me.LblFky8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky7
        '
        Me.LblFky7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky7.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky7.Location = New System.Drawing.Point(588, 54)
        Me.LblFky7.Name = "LblFky7"
        Me.LblFky7.Size = New System.Drawing.Size(70, 13)
        Me.LblFky7.TabIndex = 1115
        Me.LblFky7.Text = "F8"
        Me.LblFky7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky6
        '
        Me.LblFky6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky6.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky6.Location = New System.Drawing.Point(508, 54)
        Me.LblFky6.Name = "LblFky6"
        Me.LblFky6.Size = New System.Drawing.Size(70, 13)
        Me.LblFky6.TabIndex = 1114
        Me.LblFky6.Text = "F7"
        Me.LblFky6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky5
        '
        Me.LblFky5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky5.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky5.Location = New System.Drawing.Point(428, 54)
        Me.LblFky5.Name = "LblFky5"
        Me.LblFky5.Size = New System.Drawing.Size(70, 13)
        Me.LblFky5.TabIndex = 1113
        Me.LblFky5.Text = "F6"
        Me.LblFky5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky4
        '
        Me.LblFky4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky4.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky4.Location = New System.Drawing.Point(348, 54)
        Me.LblFky4.Name = "LblFky4"
        Me.LblFky4.Size = New System.Drawing.Size(70, 13)
        Me.LblFky4.TabIndex = 1112
        Me.LblFky4.Text = "F5"
        Me.LblFky4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky3
        '
        Me.LblFky3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky3.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky3.Location = New System.Drawing.Point(255, 54)
        Me.LblFky3.Name = "LblFky3"
        Me.LblFky3.Size = New System.Drawing.Size(70, 13)
        Me.LblFky3.TabIndex = 1111
        Me.LblFky3.Text = "F4"
        Me.LblFky3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky2
        '
        Me.LblFky2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky2.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky2.Location = New System.Drawing.Point(175, 54)
        Me.LblFky2.Name = "LblFky2"
        Me.LblFky2.Size = New System.Drawing.Size(70, 13)
        Me.LblFky2.TabIndex = 1110
        Me.LblFky2.Text = "F3"
        Me.LblFky2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky1
        '
        Me.LblFky1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky1.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky1.Location = New System.Drawing.Point(95, 54)
        Me.LblFky1.Name = "LblFky1"
        Me.LblFky1.Size = New System.Drawing.Size(70, 13)
        Me.LblFky1.TabIndex = 1109
        Me.LblFky1.Text = "F2"
        Me.LblFky1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky0
        '
        Me.LblFky0.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFky0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky0.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky0.Location = New System.Drawing.Point(15, 54)
        Me.LblFky0.Name = "LblFky0"
        Me.LblFky0.Size = New System.Drawing.Size(70, 13)
        Me.LblFky0.TabIndex = 1108
        Me.LblFky0.Text = "F1"
        Me.LblFky0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdFky0
        '
        Me.CmdFky0.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky0.Location = New System.Drawing.Point(10, 50)
        Me.CmdFky0.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky0.Name = "CmdFky0"
        Me.CmdFky0.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky0.TabIndex = 1096
        Me.CmdFky0.TabStop = False
        Me.CmdFky0.UseVisualStyleBackColor = False
        '
        'CmdFky1
        '
        Me.CmdFky1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky1.Location = New System.Drawing.Point(90, 50)
        Me.CmdFky1.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky1.Name = "CmdFky1"
        Me.CmdFky1.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky1.TabIndex = 1097
        Me.CmdFky1.TabStop = False
        Me.CmdFky1.UseVisualStyleBackColor = False
        '
        'CmdFky2
        '
        Me.CmdFky2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky2.Location = New System.Drawing.Point(170, 50)
        Me.CmdFky2.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky2.Name = "CmdFky2"
        Me.CmdFky2.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky2.TabIndex = 1098
        Me.CmdFky2.TabStop = False
        Me.CmdFky2.UseVisualStyleBackColor = False
        '
        'LblMsg0
        '
        Me.LblMsg0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg0.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblMsg0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMsg0.Location = New System.Drawing.Point(10, 25)
        Me.LblMsg0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg0.Name = "LblMsg0"
        Me.LblMsg0.Size = New System.Drawing.Size(988, 20)
        Me.LblMsg0.TabIndex = 1095
        Me.LblMsg0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdFky11
        '
        Me.CmdFky11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky11.Location = New System.Drawing.Point(916, 50)
        Me.CmdFky11.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky11.Name = "CmdFky11"
        Me.CmdFky11.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky11.TabIndex = 1107
        Me.CmdFky11.TabStop = False
        Me.CmdFky11.UseVisualStyleBackColor = False
        '
        'LblMsg1
        '
        Me.LblMsg1.BackColor = System.Drawing.Color.Transparent
        Me.LblMsg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblMsg1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg1.ForeColor = System.Drawing.Color.Red
        Me.LblMsg1.Location = New System.Drawing.Point(10, 5)
        Me.LblMsg1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(988, 20)
        Me.LblMsg1.TabIndex = 1094
        Me.LblMsg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPre
        '
        Me.TxtPre.Location = New System.Drawing.Point(984, 120)
        Me.TxtPre.Name = "TxtPre"
        Me.TxtPre.Size = New System.Drawing.Size(20, 23)
        Me.TxtPre.TabIndex = 1082
        '
        'CmdFky3
        '
        Me.CmdFky3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky3.Location = New System.Drawing.Point(250, 50)
        Me.CmdFky3.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky3.Name = "CmdFky3"
        Me.CmdFky3.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky3.TabIndex = 1099
        Me.CmdFky3.TabStop = False
        Me.CmdFky3.UseVisualStyleBackColor = False
        '
        'TxtNxt
        '
        Me.TxtNxt.Location = New System.Drawing.Point(3, 120)
        Me.TxtNxt.Name = "TxtNxt"
        Me.TxtNxt.Size = New System.Drawing.Size(20, 23)
        Me.TxtNxt.TabIndex = 1081
        '
        'CmdFky10
        '
        Me.CmdFky10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky10.Location = New System.Drawing.Point(836, 50)
        Me.CmdFky10.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky10.Name = "CmdFky10"
        Me.CmdFky10.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky10.TabIndex = 1106
        Me.CmdFky10.TabStop = False
        Me.CmdFky10.UseVisualStyleBackColor = False
        '
        'CmdFky4
        '
        Me.CmdFky4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky4.Location = New System.Drawing.Point(343, 50)
        Me.CmdFky4.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky4.Name = "CmdFky4"
        Me.CmdFky4.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky4.TabIndex = 1100
        Me.CmdFky4.TabStop = False
        Me.CmdFky4.UseVisualStyleBackColor = False
        '
        'CmdFky9
        '
        Me.CmdFky9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky9.Location = New System.Drawing.Point(756, 50)
        Me.CmdFky9.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky9.Name = "CmdFky9"
        Me.CmdFky9.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky9.TabIndex = 1105
        Me.CmdFky9.TabStop = False
        Me.CmdFky9.UseVisualStyleBackColor = False
        '
        'CmdFky5
        '
        Me.CmdFky5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky5.Location = New System.Drawing.Point(423, 50)
        Me.CmdFky5.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky5.Name = "CmdFky5"
        Me.CmdFky5.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky5.TabIndex = 1101
        Me.CmdFky5.TabStop = False
        Me.CmdFky5.UseVisualStyleBackColor = False
        '
        'CmdFky8
        '
        Me.CmdFky8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky8.Location = New System.Drawing.Point(676, 50)
        Me.CmdFky8.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky8.Name = "CmdFky8"
        Me.CmdFky8.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky8.TabIndex = 1104
        Me.CmdFky8.TabStop = False
        Me.CmdFky8.UseVisualStyleBackColor = False
        '
        'CmdFky6
        '
        Me.CmdFky6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky6.Location = New System.Drawing.Point(503, 50)
        Me.CmdFky6.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky6.Name = "CmdFky6"
        Me.CmdFky6.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky6.TabIndex = 1102
        Me.CmdFky6.TabStop = False
        Me.CmdFky6.UseVisualStyleBackColor = False
        '
        'CmdFky7
        '
        Me.CmdFky7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmdFky7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky7.Location = New System.Drawing.Point(583, 50)
        Me.CmdFky7.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky7.Name = "CmdFky7"
        Me.CmdFky7.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky7.TabIndex = 1103
        Me.CmdFky7.TabStop = False
        Me.CmdFky7.UseVisualStyleBackColor = False
        '
        'TxtKey00
        '
        Me.TxtKey00.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TxtKey00.Location = New System.Drawing.Point(144, 12)
        Me.TxtKey00.MaxLength = 10
        Me.TxtKey00.Name = "TxtKey00"
        Me.TxtKey00.Size = New System.Drawing.Size(88, 23)
        Me.TxtKey00.TabIndex = 1251
        '
        'LblKey00
        '
        Me.LblKey00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblKey00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKey00.ForeColor = System.Drawing.Color.Navy
        Me.LblKey00.Location = New System.Drawing.Point(20, 12)
        Me.LblKey00.Name = "LblKey00"
        Me.LblKey00.Size = New System.Drawing.Size(120, 23)
        Me.LblKey00.TabIndex = 1250
        Me.LblKey00.Text = "利用者ＩＤ"
        Me.LblKey00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDat00
        '
        Me.LblDat00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDat00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat00.ForeColor = System.Drawing.Color.Navy
        Me.LblDat00.Location = New System.Drawing.Point(20, 5)
        Me.LblDat00.Name = "LblDat00"
        Me.LblDat00.Size = New System.Drawing.Size(120, 23)
        Me.LblDat00.TabIndex = 1252
        Me.LblDat00.Text = "パスワード"
        Me.LblDat00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat00
        '
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TxtDat00.Location = New System.Drawing.Point(144, 5)
        Me.TxtDat00.MaxLength = 10
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat00.TabIndex = 1253
        '
        'LblDat01
        '
        Me.LblDat01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDat01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat01.ForeColor = System.Drawing.Color.Navy
        Me.LblDat01.Location = New System.Drawing.Point(20, 37)
        Me.LblDat01.Name = "LblDat01"
        Me.LblDat01.Size = New System.Drawing.Size(120, 23)
        Me.LblDat01.TabIndex = 1254
        Me.LblDat01.Text = "権 限 区 分"
        Me.LblDat01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat01
        '
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TxtDat01.Location = New System.Drawing.Point(144, 37)
        Me.TxtDat01.MaxLength = 1
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat01.TabIndex = 1255
        '
        'LblDsp00
        '
        Me.LblDsp00.BackColor = System.Drawing.SystemColors.Control
        Me.LblDsp00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp00.ForeColor = System.Drawing.Color.Navy
        Me.LblDsp00.Location = New System.Drawing.Point(164, 37)
        Me.LblDsp00.Name = "LblDsp00"
        Me.LblDsp00.Size = New System.Drawing.Size(90, 23)
        Me.LblDsp00.TabIndex = 1256
        Me.LblDsp00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtKak
        '
        Me.TxtKak.Location = New System.Drawing.Point(985, 718)
        Me.TxtKak.Name = "TxtKak"
        Me.TxtKak.Size = New System.Drawing.Size(20, 23)
        Me.TxtKak.TabIndex = 1257
        '
        'LblSyr
        '
        Me.LblSyr.BackColor = System.Drawing.SystemColors.Control
        Me.LblSyr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSyr.Location = New System.Drawing.Point(239, 12)
        Me.LblSyr.Name = "LblSyr"
        Me.LblSyr.Size = New System.Drawing.Size(60, 23)
        Me.LblSyr.TabIndex = 1259
        Me.LblSyr.Text = "新規"
        Me.LblSyr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTtl0
        '
        Me.LblTtl0.BackColor = System.Drawing.Color.Green
        Me.LblTtl0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTtl0.ForeColor = System.Drawing.Color.White
        Me.LblTtl0.Location = New System.Drawing.Point(20, 70)
        Me.LblTtl0.Name = "LblTtl0"
        Me.LblTtl0.Size = New System.Drawing.Size(202, 23)
        Me.LblTtl0.TabIndex = 1260
        Me.LblTtl0.Text = "権限対象メニュー"
        Me.LblTtl0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTtl1
        '
        Me.LblTtl1.BackColor = System.Drawing.Color.Green
        Me.LblTtl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTtl1.ForeColor = System.Drawing.Color.White
        Me.LblTtl1.Location = New System.Drawing.Point(261, 70)
        Me.LblTtl1.Name = "LblTtl1"
        Me.LblTtl1.Size = New System.Drawing.Size(651, 23)
        Me.LblTtl1.TabIndex = 1261
        Me.LblTtl1.Text = "権限対象メニュー"
        Me.LblTtl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrg0
        '
        Me.LblPrg0.BackColor = System.Drawing.Color.White
        Me.LblPrg0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg0.Location = New System.Drawing.Point(261, 93)
        Me.LblPrg0.Name = "LblPrg0"
        Me.LblPrg0.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg0.TabIndex = 1274
        Me.LblPrg0.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPrg1
        '
        Me.LblPrg1.BackColor = System.Drawing.Color.White
        Me.LblPrg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg1.Location = New System.Drawing.Point(261, 141)
        Me.LblPrg1.Name = "LblPrg1"
        Me.LblPrg1.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg1.TabIndex = 1275
        Me.LblPrg1.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAcc1
        '
        Me.LblAcc1.BackColor = System.Drawing.Color.White
        Me.LblAcc1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc1.Location = New System.Drawing.Point(542, 141)
        Me.LblAcc1.Name = "LblAcc1"
        Me.LblAcc1.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc1.TabIndex = 1277
        Me.LblAcc1.Text = "○"
        Me.LblAcc1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAcc0
        '
        Me.LblAcc0.BackColor = System.Drawing.Color.White
        Me.LblAcc0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc0.Location = New System.Drawing.Point(542, 93)
        Me.LblAcc0.Name = "LblAcc0"
        Me.LblAcc0.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc0.TabIndex = 1276
        Me.LblAcc0.Text = "○"
        Me.LblAcc0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAcc3
        '
        Me.LblAcc3.BackColor = System.Drawing.Color.White
        Me.LblAcc3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc3.Location = New System.Drawing.Point(542, 237)
        Me.LblAcc3.Name = "LblAcc3"
        Me.LblAcc3.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc3.TabIndex = 1281
        Me.LblAcc3.Text = "○"
        Me.LblAcc3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAcc2
        '
        Me.LblAcc2.BackColor = System.Drawing.Color.White
        Me.LblAcc2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc2.Location = New System.Drawing.Point(542, 189)
        Me.LblAcc2.Name = "LblAcc2"
        Me.LblAcc2.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc2.TabIndex = 1280
        Me.LblAcc2.Text = "○"
        Me.LblAcc2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrg3
        '
        Me.LblPrg3.BackColor = System.Drawing.Color.White
        Me.LblPrg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg3.Location = New System.Drawing.Point(261, 237)
        Me.LblPrg3.Name = "LblPrg3"
        Me.LblPrg3.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg3.TabIndex = 1279
        Me.LblPrg3.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPrg2
        '
        Me.LblPrg2.BackColor = System.Drawing.Color.White
        Me.LblPrg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg2.Location = New System.Drawing.Point(261, 189)
        Me.LblPrg2.Name = "LblPrg2"
        Me.LblPrg2.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg2.TabIndex = 1278
        Me.LblPrg2.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAcc7
        '
        Me.LblAcc7.BackColor = System.Drawing.Color.White
        Me.LblAcc7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc7.Location = New System.Drawing.Point(867, 141)
        Me.LblAcc7.Name = "LblAcc7"
        Me.LblAcc7.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc7.TabIndex = 1289
        Me.LblAcc7.Text = "○"
        Me.LblAcc7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAcc6
        '
        Me.LblAcc6.BackColor = System.Drawing.Color.White
        Me.LblAcc6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc6.Location = New System.Drawing.Point(867, 93)
        Me.LblAcc6.Name = "LblAcc6"
        Me.LblAcc6.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc6.TabIndex = 1288
        Me.LblAcc6.Text = "○"
        Me.LblAcc6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrg7
        '
        Me.LblPrg7.BackColor = System.Drawing.Color.White
        Me.LblPrg7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg7.Location = New System.Drawing.Point(586, 141)
        Me.LblPrg7.Name = "LblPrg7"
        Me.LblPrg7.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg7.TabIndex = 1287
        Me.LblPrg7.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPrg6
        '
        Me.LblPrg6.BackColor = System.Drawing.Color.White
        Me.LblPrg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg6.Location = New System.Drawing.Point(586, 93)
        Me.LblPrg6.Name = "LblPrg6"
        Me.LblPrg6.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg6.TabIndex = 1286
        Me.LblPrg6.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAcc5
        '
        Me.LblAcc5.BackColor = System.Drawing.Color.White
        Me.LblAcc5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc5.Location = New System.Drawing.Point(542, 333)
        Me.LblAcc5.Name = "LblAcc5"
        Me.LblAcc5.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc5.TabIndex = 1285
        Me.LblAcc5.Text = "○"
        Me.LblAcc5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAcc4
        '
        Me.LblAcc4.BackColor = System.Drawing.Color.White
        Me.LblAcc4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc4.Location = New System.Drawing.Point(542, 285)
        Me.LblAcc4.Name = "LblAcc4"
        Me.LblAcc4.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc4.TabIndex = 1284
        Me.LblAcc4.Text = "○"
        Me.LblAcc4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrg5
        '
        Me.LblPrg5.BackColor = System.Drawing.Color.White
        Me.LblPrg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg5.Location = New System.Drawing.Point(261, 333)
        Me.LblPrg5.Name = "LblPrg5"
        Me.LblPrg5.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg5.TabIndex = 1283
        Me.LblPrg5.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPrg4
        '
        Me.LblPrg4.BackColor = System.Drawing.Color.White
        Me.LblPrg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg4.Location = New System.Drawing.Point(261, 285)
        Me.LblPrg4.Name = "LblPrg4"
        Me.LblPrg4.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg4.TabIndex = 1282
        Me.LblPrg4.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAcc9
        '
        Me.LblAcc9.BackColor = System.Drawing.Color.White
        Me.LblAcc9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc9.Location = New System.Drawing.Point(867, 237)
        Me.LblAcc9.Name = "LblAcc9"
        Me.LblAcc9.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc9.TabIndex = 1293
        Me.LblAcc9.Text = "○"
        Me.LblAcc9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAcc8
        '
        Me.LblAcc8.BackColor = System.Drawing.Color.White
        Me.LblAcc8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc8.Location = New System.Drawing.Point(867, 189)
        Me.LblAcc8.Name = "LblAcc8"
        Me.LblAcc8.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc8.TabIndex = 1292
        Me.LblAcc8.Text = "○"
        Me.LblAcc8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrg9
        '
        Me.LblPrg9.BackColor = System.Drawing.Color.White
        Me.LblPrg9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg9.Location = New System.Drawing.Point(586, 237)
        Me.LblPrg9.Name = "LblPrg9"
        Me.LblPrg9.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg9.TabIndex = 1291
        Me.LblPrg9.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPrg8
        '
        Me.LblPrg8.BackColor = System.Drawing.Color.White
        Me.LblPrg8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg8.Location = New System.Drawing.Point(586, 189)
        Me.LblPrg8.Name = "LblPrg8"
        Me.LblPrg8.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg8.TabIndex = 1290
        Me.LblPrg8.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAcc11
        '
        Me.LblAcc11.BackColor = System.Drawing.Color.White
        Me.LblAcc11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc11.Location = New System.Drawing.Point(867, 333)
        Me.LblAcc11.Name = "LblAcc11"
        Me.LblAcc11.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc11.TabIndex = 1297
        Me.LblAcc11.Text = "○"
        Me.LblAcc11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAcc10
        '
        Me.LblAcc10.BackColor = System.Drawing.Color.White
        Me.LblAcc10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAcc10.Location = New System.Drawing.Point(867, 285)
        Me.LblAcc10.Name = "LblAcc10"
        Me.LblAcc10.Size = New System.Drawing.Size(45, 49)
        Me.LblAcc10.TabIndex = 1296
        Me.LblAcc10.Text = "○"
        Me.LblAcc10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrg11
        '
        Me.LblPrg11.BackColor = System.Drawing.Color.White
        Me.LblPrg11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg11.Location = New System.Drawing.Point(586, 333)
        Me.LblPrg11.Name = "LblPrg11"
        Me.LblPrg11.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg11.TabIndex = 1295
        Me.LblPrg11.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPrg10
        '
        Me.LblPrg10.BackColor = System.Drawing.Color.White
        Me.LblPrg10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrg10.Location = New System.Drawing.Point(586, 285)
        Me.LblPrg10.Name = "LblPrg10"
        Me.LblPrg10.Size = New System.Drawing.Size(282, 49)
        Me.LblPrg10.TabIndex = 1294
        Me.LblPrg10.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblPrg10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTtl2
        '
        Me.LblTtl2.BackColor = System.Drawing.Color.Transparent
        Me.LblTtl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTtl2.ForeColor = System.Drawing.Color.Black
        Me.LblTtl2.Location = New System.Drawing.Point(261, 32)
        Me.LblTtl2.Name = "LblTtl2"
        Me.LblTtl2.Size = New System.Drawing.Size(655, 34)
        Me.LblTtl2.TabIndex = 1298
        Me.LblTtl2.Text = "一般利用者の場合、処理名称をダブルクリックすることで制限を変更することができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※管理者の場合は、制限を変更することはできません。"
        Me.LblTtl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.LblMnu23)
        Me.Panel2.Controls.Add(Me.LblMnu22)
        Me.Panel2.Controls.Add(Me.LblMnu21)
        Me.Panel2.Controls.Add(Me.LblMnu20)
        Me.Panel2.Controls.Add(Me.LblMnu19)
        Me.Panel2.Controls.Add(Me.LblMnu18)
        Me.Panel2.Controls.Add(Me.LblMnu17)
        Me.Panel2.Controls.Add(Me.LblMnu16)
        Me.Panel2.Controls.Add(Me.LblMnu15)
        Me.Panel2.Controls.Add(Me.LblMnu14)
        Me.Panel2.Controls.Add(Me.LblMnu13)
        Me.Panel2.Controls.Add(Me.LblMnu12)
        Me.Panel2.Controls.Add(Me.LblMnu11)
        Me.Panel2.Controls.Add(Me.LblMnu10)
        Me.Panel2.Controls.Add(Me.LblMnu09)
        Me.Panel2.Controls.Add(Me.LblMnu08)
        Me.Panel2.Controls.Add(Me.LblMnu07)
        Me.Panel2.Controls.Add(Me.LblMnu06)
        Me.Panel2.Controls.Add(Me.LblMnu05)
        Me.Panel2.Controls.Add(Me.LblMnu04)
        Me.Panel2.Controls.Add(Me.LblMnu03)
        Me.Panel2.Controls.Add(Me.LblMnu02)
        Me.Panel2.Controls.Add(Me.LblMnu01)
        Me.Panel2.Controls.Add(Me.LblMnu00)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(202, 577)
        Me.Panel2.TabIndex = 1309
        '
        'LblMnu23
        '
        Me.LblMnu23.BackColor = System.Drawing.Color.White
        Me.LblMnu23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu23.Location = New System.Drawing.Point(0, 552)
        Me.LblMnu23.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu23.Name = "LblMnu23"
        Me.LblMnu23.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu23.TabIndex = 1327
        Me.LblMnu23.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu22
        '
        Me.LblMnu22.BackColor = System.Drawing.Color.White
        Me.LblMnu22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu22.Location = New System.Drawing.Point(0, 528)
        Me.LblMnu22.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu22.Name = "LblMnu22"
        Me.LblMnu22.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu22.TabIndex = 1326
        Me.LblMnu22.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu21
        '
        Me.LblMnu21.BackColor = System.Drawing.Color.White
        Me.LblMnu21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu21.Location = New System.Drawing.Point(0, 504)
        Me.LblMnu21.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu21.Name = "LblMnu21"
        Me.LblMnu21.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu21.TabIndex = 1325
        Me.LblMnu21.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu20
        '
        Me.LblMnu20.BackColor = System.Drawing.Color.White
        Me.LblMnu20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu20.Location = New System.Drawing.Point(0, 480)
        Me.LblMnu20.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu20.Name = "LblMnu20"
        Me.LblMnu20.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu20.TabIndex = 1324
        Me.LblMnu20.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu19
        '
        Me.LblMnu19.BackColor = System.Drawing.Color.White
        Me.LblMnu19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu19.Location = New System.Drawing.Point(0, 456)
        Me.LblMnu19.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu19.Name = "LblMnu19"
        Me.LblMnu19.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu19.TabIndex = 1323
        Me.LblMnu19.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu18
        '
        Me.LblMnu18.BackColor = System.Drawing.Color.White
        Me.LblMnu18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu18.Location = New System.Drawing.Point(0, 432)
        Me.LblMnu18.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu18.Name = "LblMnu18"
        Me.LblMnu18.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu18.TabIndex = 1322
        Me.LblMnu18.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu17
        '
        Me.LblMnu17.BackColor = System.Drawing.Color.White
        Me.LblMnu17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu17.Location = New System.Drawing.Point(0, 408)
        Me.LblMnu17.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu17.Name = "LblMnu17"
        Me.LblMnu17.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu17.TabIndex = 1321
        Me.LblMnu17.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu16
        '
        Me.LblMnu16.BackColor = System.Drawing.Color.White
        Me.LblMnu16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu16.Location = New System.Drawing.Point(0, 384)
        Me.LblMnu16.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu16.Name = "LblMnu16"
        Me.LblMnu16.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu16.TabIndex = 1320
        Me.LblMnu16.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu15
        '
        Me.LblMnu15.BackColor = System.Drawing.Color.White
        Me.LblMnu15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu15.Location = New System.Drawing.Point(0, 360)
        Me.LblMnu15.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu15.Name = "LblMnu15"
        Me.LblMnu15.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu15.TabIndex = 1319
        Me.LblMnu15.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu14
        '
        Me.LblMnu14.BackColor = System.Drawing.Color.White
        Me.LblMnu14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu14.Location = New System.Drawing.Point(0, 336)
        Me.LblMnu14.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu14.Name = "LblMnu14"
        Me.LblMnu14.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu14.TabIndex = 1318
        Me.LblMnu14.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu13
        '
        Me.LblMnu13.BackColor = System.Drawing.Color.White
        Me.LblMnu13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu13.Location = New System.Drawing.Point(0, 312)
        Me.LblMnu13.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu13.Name = "LblMnu13"
        Me.LblMnu13.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu13.TabIndex = 1317
        Me.LblMnu13.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu12
        '
        Me.LblMnu12.BackColor = System.Drawing.Color.White
        Me.LblMnu12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu12.Location = New System.Drawing.Point(0, 288)
        Me.LblMnu12.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu12.Name = "LblMnu12"
        Me.LblMnu12.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu12.TabIndex = 1316
        Me.LblMnu12.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu11
        '
        Me.LblMnu11.BackColor = System.Drawing.Color.White
        Me.LblMnu11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu11.Location = New System.Drawing.Point(0, 264)
        Me.LblMnu11.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu11.Name = "LblMnu11"
        Me.LblMnu11.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu11.TabIndex = 1315
        Me.LblMnu11.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu10
        '
        Me.LblMnu10.BackColor = System.Drawing.Color.White
        Me.LblMnu10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu10.Location = New System.Drawing.Point(0, 240)
        Me.LblMnu10.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu10.Name = "LblMnu10"
        Me.LblMnu10.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu10.TabIndex = 1314
        Me.LblMnu10.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu09
        '
        Me.LblMnu09.BackColor = System.Drawing.Color.White
        Me.LblMnu09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu09.Location = New System.Drawing.Point(0, 216)
        Me.LblMnu09.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu09.Name = "LblMnu09"
        Me.LblMnu09.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu09.TabIndex = 1313
        Me.LblMnu09.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu08
        '
        Me.LblMnu08.BackColor = System.Drawing.Color.White
        Me.LblMnu08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu08.Location = New System.Drawing.Point(0, 192)
        Me.LblMnu08.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu08.Name = "LblMnu08"
        Me.LblMnu08.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu08.TabIndex = 1312
        Me.LblMnu08.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu07
        '
        Me.LblMnu07.BackColor = System.Drawing.Color.White
        Me.LblMnu07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu07.Location = New System.Drawing.Point(0, 168)
        Me.LblMnu07.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu07.Name = "LblMnu07"
        Me.LblMnu07.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu07.TabIndex = 1311
        Me.LblMnu07.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu06
        '
        Me.LblMnu06.BackColor = System.Drawing.Color.White
        Me.LblMnu06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu06.Location = New System.Drawing.Point(0, 144)
        Me.LblMnu06.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu06.Name = "LblMnu06"
        Me.LblMnu06.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu06.TabIndex = 1310
        Me.LblMnu06.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu05
        '
        Me.LblMnu05.BackColor = System.Drawing.Color.White
        Me.LblMnu05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu05.Location = New System.Drawing.Point(0, 120)
        Me.LblMnu05.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu05.Name = "LblMnu05"
        Me.LblMnu05.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu05.TabIndex = 1309
        Me.LblMnu05.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu04
        '
        Me.LblMnu04.BackColor = System.Drawing.Color.White
        Me.LblMnu04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu04.Location = New System.Drawing.Point(0, 96)
        Me.LblMnu04.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu04.Name = "LblMnu04"
        Me.LblMnu04.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu04.TabIndex = 1308
        Me.LblMnu04.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu03
        '
        Me.LblMnu03.BackColor = System.Drawing.Color.White
        Me.LblMnu03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu03.Location = New System.Drawing.Point(0, 72)
        Me.LblMnu03.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu03.Name = "LblMnu03"
        Me.LblMnu03.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu03.TabIndex = 1307
        Me.LblMnu03.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu02
        '
        Me.LblMnu02.BackColor = System.Drawing.Color.White
        Me.LblMnu02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu02.Location = New System.Drawing.Point(0, 48)
        Me.LblMnu02.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu02.Name = "LblMnu02"
        Me.LblMnu02.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu02.TabIndex = 1306
        Me.LblMnu02.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu01
        '
        Me.LblMnu01.BackColor = System.Drawing.Color.White
        Me.LblMnu01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu01.Location = New System.Drawing.Point(0, 24)
        Me.LblMnu01.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu01.Name = "LblMnu01"
        Me.LblMnu01.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu01.TabIndex = 1305
        Me.LblMnu01.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMnu00
        '
        Me.LblMnu00.BackColor = System.Drawing.Color.Gold
        Me.LblMnu00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMnu00.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblMnu00.Location = New System.Drawing.Point(0, 0)
        Me.LblMnu00.Margin = New System.Windows.Forms.Padding(0)
        Me.LblMnu00.Name = "LblMnu00"
        Me.LblMnu00.Size = New System.Drawing.Size(202, 25)
        Me.LblMnu00.TabIndex = 1304
        Me.LblMnu00.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMnu00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Location = New System.Drawing.Point(20, 93)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(219, 385)
        Me.Panel3.TabIndex = 1310
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.LblKey00)
        Me.PnlHeader.Controls.Add(Me.TxtKey00)
        Me.PnlHeader.Controls.Add(Me.LblSyr)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 58)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(1008, 42)
        Me.PnlHeader.TabIndex = 1203
        '
        'PnlBody
        '
        Me.PnlBody.AutoScroll = True
        Me.PnlBody.BackColor = System.Drawing.Color.Transparent
        Me.PnlBody.Controls.Add(Me.LblDat00)
        Me.PnlBody.Controls.Add(Me.TxtDat00)
        Me.PnlBody.Controls.Add(Me.LblDat01)
        Me.PnlBody.Controls.Add(Me.Panel3)
        Me.PnlBody.Controls.Add(Me.TxtDat01)
        Me.PnlBody.Controls.Add(Me.LblTtl0)
        Me.PnlBody.Controls.Add(Me.LblTtl1)
        Me.PnlBody.Controls.Add(Me.LblDsp00)
        Me.PnlBody.Controls.Add(Me.LblPrg0)
        Me.PnlBody.Controls.Add(Me.LblPrg1)
        Me.PnlBody.Controls.Add(Me.LblTtl2)
        Me.PnlBody.Controls.Add(Me.LblAcc0)
        Me.PnlBody.Controls.Add(Me.LblAcc11)
        Me.PnlBody.Controls.Add(Me.LblAcc1)
        Me.PnlBody.Controls.Add(Me.LblAcc10)
        Me.PnlBody.Controls.Add(Me.LblPrg2)
        Me.PnlBody.Controls.Add(Me.LblPrg11)
        Me.PnlBody.Controls.Add(Me.LblPrg3)
        Me.PnlBody.Controls.Add(Me.LblPrg10)
        Me.PnlBody.Controls.Add(Me.LblAcc2)
        Me.PnlBody.Controls.Add(Me.LblAcc9)
        Me.PnlBody.Controls.Add(Me.LblAcc3)
        Me.PnlBody.Controls.Add(Me.LblAcc8)
        Me.PnlBody.Controls.Add(Me.LblPrg4)
        Me.PnlBody.Controls.Add(Me.LblPrg9)
        Me.PnlBody.Controls.Add(Me.LblPrg5)
        Me.PnlBody.Controls.Add(Me.LblPrg8)
        Me.PnlBody.Controls.Add(Me.LblAcc4)
        Me.PnlBody.Controls.Add(Me.LblAcc7)
        Me.PnlBody.Controls.Add(Me.LblAcc5)
        Me.PnlBody.Controls.Add(Me.LblAcc6)
        Me.PnlBody.Controls.Add(Me.LblPrg6)
        Me.PnlBody.Controls.Add(Me.LblPrg7)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 100)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(1008, 492)
        Me.PnlBody.TabIndex = 1260
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "利用者設定"
        Me.HeaderControl1.IsVisibleAccountBtn = True
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'BSCACCF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 691)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.TxtKak)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 730)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "BSCACCF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlHeader.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.PnlBody.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
