Partial Class TOTKKAIF
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOTKKAIF))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblFky11 = New System.Windows.Forms.Label()
        Me.LblFky10 = New System.Windows.Forms.Label()
        Me.LblFky9 = New System.Windows.Forms.Label()
        Me.LblFky8 = New System.Windows.Forms.Label()
        Me.LblFky7 = New System.Windows.Forms.Label()
        Me.LblFky6 = New System.Windows.Forms.Label()
        Me.LblFky5 = New System.Windows.Forms.Label()
        Me.LblFky4 = New System.Windows.Forms.Label()
        Me.LblFky3 = New System.Windows.Forms.Label()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        Me.LblFky2 = New System.Windows.Forms.Label()
        Me.LblFky1 = New System.Windows.Forms.Label()
        Me.LblFky0 = New System.Windows.Forms.Label()
        Me.CmdFky0 = New System.Windows.Forms.Button()
        Me.CmdFky1 = New System.Windows.Forms.Button()
        Me.CmdFky2 = New System.Windows.Forms.Button()
        Me.LblMsg0 = New System.Windows.Forms.Label()
        Me.CmdFky11 = New System.Windows.Forms.Button()
        Me.TxtPre = New System.Windows.Forms.TextBox()
        Me.CmdFky3 = New System.Windows.Forms.Button()
        Me.TxtNxt = New System.Windows.Forms.TextBox()
        Me.CmdFky10 = New System.Windows.Forms.Button()
        Me.CmdFky4 = New System.Windows.Forms.Button()
        Me.CmdFky9 = New System.Windows.Forms.Button()
        Me.CmdFky5 = New System.Windows.Forms.Button()
        Me.CmdFky8 = New System.Windows.Forms.Button()
        Me.CmdFky6 = New System.Windows.Forms.Button()
        Me.CmdFky7 = New System.Windows.Forms.Button()
        Me.TxtCsr = New System.Windows.Forms.TextBox()
        Me.TxtKak = New System.Windows.Forms.TextBox()
        Me.LblSyr = New System.Windows.Forms.Label()
        Me.LblKey00 = New System.Windows.Forms.Label()
        Me.TxtDat00 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDat03 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDat04 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDat05 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtDat09 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtDat16 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbDat00 = New System.Windows.Forms.ComboBox()
        Me.CmbDat04 = New System.Windows.Forms.ComboBox()
        Me.TxtDat21 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtDat20 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbDat02 = New System.Windows.Forms.ComboBox()
        Me.TxtDat18 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CmbDat01 = New System.Windows.Forms.ComboBox()
        Me.TxtDat17 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtDat23 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtDat02 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtDat06 = New System.Windows.Forms.TextBox()
        Me.TxtDat07 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtDat08 = New System.Windows.Forms.TextBox()
        Me.TxtDat11 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtDat10 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtDat12 = New System.Windows.Forms.TextBox()
        Me.TxtDat14 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtDat13 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtDat15 = New System.Windows.Forms.TextBox()
        Me.TxtDat22 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtDat01 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CmbDat03 = New System.Windows.Forms.ComboBox()
        Me.TxtDat19 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtDat27 = New System.Windows.Forms.TextBox()
        Me.CmbDat08 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtDat26 = New System.Windows.Forms.TextBox()
        Me.CmbDat07 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtDat24 = New System.Windows.Forms.TextBox()
        Me.CmbDat05 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtDat25 = New System.Windows.Forms.TextBox()
        Me.CmbDat06 = New System.Windows.Forms.ComboBox()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel1.SuspendLayout()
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
        Me.Panel1.Controls.Add(Me.LblMsg1)
        Me.Panel1.Controls.Add(Me.LblFky2)
        Me.Panel1.Controls.Add(Me.LblFky1)
        Me.Panel1.Controls.Add(Me.LblFky0)
        Me.Panel1.Controls.Add(Me.CmdFky0)
        Me.Panel1.Controls.Add(Me.CmdFky1)
        Me.Panel1.Controls.Add(Me.CmdFky2)
        Me.Panel1.Controls.Add(Me.LblMsg0)
        Me.Panel1.Controls.Add(Me.CmdFky11)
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
        Me.Panel1.Location = New System.Drawing.Point(0, 590)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 99)
        Me.Panel1.TabIndex = 1135
        '
        'LblFky11
        '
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
        'LblMsg1
        '
        Me.LblMsg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg1.ForeColor = System.Drawing.Color.Red
        Me.LblMsg1.Location = New System.Drawing.Point(10, 5)
        Me.LblMsg1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(988, 20)
        Me.LblMsg1.TabIndex = 1094
        Me.LblMsg1.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMsg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFky2
        '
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
        Me.LblFky0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky0.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky0.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LblFky0.Location = New System.Drawing.Point(15, 54)
        Me.LblFky0.Name = "LblFky0"
        Me.LblFky0.Size = New System.Drawing.Size(70, 13)
        Me.LblFky0.TabIndex = 1108
        Me.LblFky0.Text = "F1"
        Me.LblFky0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdFky0
        '
        Me.CmdFky0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdFky0.ImageKey = "(なし)"
        Me.CmdFky0.Location = New System.Drawing.Point(10, 50)
        Me.CmdFky0.Name = "CmdFky0"
        Me.CmdFky0.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky0.TabIndex = 1096
        Me.CmdFky0.TabStop = False
        Me.CmdFky0.UseVisualStyleBackColor = True
        '
        'CmdFky1
        '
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
        Me.CmdFky1.UseVisualStyleBackColor = True
        '
        'CmdFky2
        '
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
        Me.CmdFky2.UseVisualStyleBackColor = True
        '
        'LblMsg0
        '
        Me.LblMsg0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMsg0.Location = New System.Drawing.Point(10, 25)
        Me.LblMsg0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg0.Name = "LblMsg0"
        Me.LblMsg0.Size = New System.Drawing.Size(988, 20)
        Me.LblMsg0.TabIndex = 1095
        Me.LblMsg0.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.LblMsg0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdFky11
        '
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
        Me.CmdFky11.UseVisualStyleBackColor = True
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
        Me.CmdFky3.UseVisualStyleBackColor = True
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
        Me.CmdFky10.UseVisualStyleBackColor = True
        '
        'CmdFky4
        '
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
        Me.CmdFky4.UseVisualStyleBackColor = True
        '
        'CmdFky9
        '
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
        Me.CmdFky9.UseVisualStyleBackColor = True
        '
        'CmdFky5
        '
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
        Me.CmdFky5.UseVisualStyleBackColor = True
        '
        'CmdFky8
        '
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
        Me.CmdFky8.UseVisualStyleBackColor = True
        '
        'CmdFky6
        '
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
        Me.CmdFky6.UseVisualStyleBackColor = True
        '
        'CmdFky7
        '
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
        Me.CmdFky7.UseVisualStyleBackColor = True
        '
        'TxtCsr
        '
        Me.TxtCsr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCsr.Location = New System.Drawing.Point(3, 718)
        Me.TxtCsr.Name = "TxtCsr"
        Me.TxtCsr.Size = New System.Drawing.Size(20, 23)
        Me.TxtCsr.TabIndex = 1159
        Me.TxtCsr.TabStop = False
        '
        'TxtKak
        '
        Me.TxtKak.Location = New System.Drawing.Point(984, 718)
        Me.TxtKak.Name = "TxtKak"
        Me.TxtKak.Size = New System.Drawing.Size(20, 23)
        Me.TxtKak.TabIndex = 1158
        '
        'LblSyr
        '
        Me.LblSyr.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LblSyr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSyr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSyr.Location = New System.Drawing.Point(939, 66)
        Me.LblSyr.Name = "LblSyr"
        Me.LblSyr.Size = New System.Drawing.Size(60, 23)
        Me.LblSyr.TabIndex = 1228
        Me.LblSyr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblKey00
        '
        Me.LblKey00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblKey00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKey00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblKey00.ForeColor = System.Drawing.Color.Blue
        Me.LblKey00.Location = New System.Drawing.Point(65, 20)
        Me.LblKey00.Name = "LblKey00"
        Me.LblKey00.Size = New System.Drawing.Size(160, 23)
        Me.LblKey00.TabIndex = 1374
        Me.LblKey00.Text = "土地家屋調査士名"
        Me.LblKey00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat00
        '
        Me.TxtDat00.BackColor = System.Drawing.Color.White
        Me.TxtDat00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat00.Location = New System.Drawing.Point(227, 20)
        Me.TxtDat00.MaxLength = 24
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(200, 23)
        Me.TxtDat00.TabIndex = 2738
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(65, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 23)
        Me.Label1.TabIndex = 2739
        Me.Label1.Text = "会　　名　　称"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat03
        '
        Me.TxtDat03.BackColor = System.Drawing.Color.White
        Me.TxtDat03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat03.Location = New System.Drawing.Point(227, 102)
        Me.TxtDat03.MaxLength = 8
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(72, 23)
        Me.TxtDat03.TabIndex = 2742
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(65, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 23)
        Me.Label2.TabIndex = 2741
        Me.Label2.Text = "郵　便　番　号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat04
        '
        Me.TxtDat04.BackColor = System.Drawing.Color.White
        Me.TxtDat04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat04.Location = New System.Drawing.Point(227, 127)
        Me.TxtDat04.MaxLength = 60
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(488, 23)
        Me.TxtDat04.TabIndex = 2744
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(65, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 23)
        Me.Label3.TabIndex = 2743
        Me.Label3.Text = "住　　　　　所"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat05
        '
        Me.TxtDat05.BackColor = System.Drawing.Color.White
        Me.TxtDat05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat05.Location = New System.Drawing.Point(227, 152)
        Me.TxtDat05.MaxLength = 16
        Me.TxtDat05.Name = "TxtDat05"
        Me.TxtDat05.Size = New System.Drawing.Size(138, 23)
        Me.TxtDat05.TabIndex = 2746
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(65, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 23)
        Me.Label4.TabIndex = 2745
        Me.Label4.Text = "電　話　番　号"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat09
        '
        Me.TxtDat09.BackColor = System.Drawing.Color.White
        Me.TxtDat09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat09.Location = New System.Drawing.Point(460, 185)
        Me.TxtDat09.MaxLength = 4
        Me.TxtDat09.Name = "TxtDat09"
        Me.TxtDat09.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat09.TabIndex = 2750
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(65, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 23)
        Me.Label6.TabIndex = 2749
        Me.Label6.Text = "消　費　税　率"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(502, 185)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 23)
        Me.Label7.TabIndex = 2751
        Me.Label7.Text = "％"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat16
        '
        Me.TxtDat16.BackColor = System.Drawing.Color.White
        Me.TxtDat16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat16.Location = New System.Drawing.Point(227, 278)
        Me.TxtDat16.MaxLength = 1
        Me.TxtDat16.Name = "TxtDat16"
        Me.TxtDat16.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat16.TabIndex = 2753
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(65, 278)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 23)
        Me.Label8.TabIndex = 2752
        Me.Label8.Text = "消費税区分"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat00
        '
        Me.CmbDat00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat00.FormattingEnabled = True
        Me.CmbDat00.Location = New System.Drawing.Point(244, 278)
        Me.CmbDat00.Name = "CmbDat00"
        Me.CmbDat00.Size = New System.Drawing.Size(110, 24)
        Me.CmbDat00.TabIndex = 2754
        Me.CmbDat00.TabStop = False
        '
        'CmbDat04
        '
        Me.CmbDat04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat04.FormattingEnabled = True
        Me.CmbDat04.Location = New System.Drawing.Point(652, 305)
        Me.CmbDat04.Name = "CmbDat04"
        Me.CmbDat04.Size = New System.Drawing.Size(95, 24)
        Me.CmbDat04.TabIndex = 2760
        Me.CmbDat04.TabStop = False
        '
        'TxtDat21
        '
        Me.TxtDat21.BackColor = System.Drawing.Color.White
        Me.TxtDat21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat21.Location = New System.Drawing.Point(635, 305)
        Me.TxtDat21.MaxLength = 1
        Me.TxtDat21.Name = "TxtDat21"
        Me.TxtDat21.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat21.TabIndex = 2759
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(473, 305)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 23)
        Me.Label9.TabIndex = 2758
        Me.Label9.Text = "源泉所得税端数処理"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(685, 278)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 23)
        Me.Label10.TabIndex = 2757
        Me.Label10.Text = "％"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat20
        '
        Me.TxtDat20.BackColor = System.Drawing.Color.White
        Me.TxtDat20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat20.Location = New System.Drawing.Point(635, 278)
        Me.TxtDat20.MaxLength = 5
        Me.TxtDat20.Name = "TxtDat20"
        Me.TxtDat20.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat20.TabIndex = 2756
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(473, 278)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 23)
        Me.Label11.TabIndex = 2755
        Me.Label11.Text = "復興特別所得税率"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat02
        '
        Me.CmbDat02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat02.FormattingEnabled = True
        Me.CmbDat02.Location = New System.Drawing.Point(244, 332)
        Me.CmbDat02.Name = "CmbDat02"
        Me.CmbDat02.Size = New System.Drawing.Size(110, 24)
        Me.CmbDat02.TabIndex = 2763
        Me.CmbDat02.TabStop = False
        '
        'TxtDat18
        '
        Me.TxtDat18.BackColor = System.Drawing.Color.White
        Me.TxtDat18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat18.Location = New System.Drawing.Point(227, 332)
        Me.TxtDat18.MaxLength = 1
        Me.TxtDat18.Name = "TxtDat18"
        Me.TxtDat18.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat18.TabIndex = 2762
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(65, 332)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 23)
        Me.Label12.TabIndex = 2761
        Me.Label12.Text = "加減率端数処理"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat01
        '
        Me.CmbDat01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat01.FormattingEnabled = True
        Me.CmbDat01.Location = New System.Drawing.Point(244, 305)
        Me.CmbDat01.Name = "CmbDat01"
        Me.CmbDat01.Size = New System.Drawing.Size(110, 24)
        Me.CmbDat01.TabIndex = 2766
        Me.CmbDat01.TabStop = False
        '
        'TxtDat17
        '
        Me.TxtDat17.BackColor = System.Drawing.Color.White
        Me.TxtDat17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat17.Location = New System.Drawing.Point(227, 305)
        Me.TxtDat17.MaxLength = 1
        Me.TxtDat17.Name = "TxtDat17"
        Me.TxtDat17.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat17.TabIndex = 2765
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(65, 305)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 23)
        Me.Label13.TabIndex = 2764
        Me.Label13.Text = "消費税端数処理"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat23
        '
        Me.TxtDat23.BackColor = System.Drawing.Color.White
        Me.TxtDat23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat23.Location = New System.Drawing.Point(635, 359)
        Me.TxtDat23.MaxLength = 4
        Me.TxtDat23.Name = "TxtDat23"
        Me.TxtDat23.Size = New System.Drawing.Size(42, 23)
        Me.TxtDat23.TabIndex = 2771
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(473, 359)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 23)
        Me.Label15.TabIndex = 2770
        Me.Label15.Text = "処　理　年　度"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat02
        '
        Me.TxtDat02.BackColor = System.Drawing.Color.White
        Me.TxtDat02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat02.Location = New System.Drawing.Point(227, 70)
        Me.TxtDat02.MaxLength = 48
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(392, 23)
        Me.TxtDat02.TabIndex = 2779
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(368, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 23)
        Me.Label5.TabIndex = 2747
        Me.Label5.Text = "Ｆ Ａ Ｘ 番 号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat06
        '
        Me.TxtDat06.BackColor = System.Drawing.Color.White
        Me.TxtDat06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat06.Location = New System.Drawing.Point(530, 152)
        Me.TxtDat06.MaxLength = 16
        Me.TxtDat06.Name = "TxtDat06"
        Me.TxtDat06.Size = New System.Drawing.Size(138, 23)
        Me.TxtDat06.TabIndex = 2748
        '
        'TxtDat07
        '
        Me.TxtDat07.BackColor = System.Drawing.Color.White
        Me.TxtDat07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat07.Location = New System.Drawing.Point(257, 185)
        Me.TxtDat07.MaxLength = 8
        Me.TxtDat07.Name = "TxtDat07"
        Me.TxtDat07.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat07.TabIndex = 2780
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(231, 188)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 16)
        Me.Label19.TabIndex = 2781
        Me.Label19.Text = "1."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(347, 188)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 16)
        Me.Label22.TabIndex = 2782
        Me.Label22.Text = "～"
        '
        'TxtDat08
        '
        Me.TxtDat08.BackColor = System.Drawing.Color.White
        Me.TxtDat08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat08.Location = New System.Drawing.Point(369, 185)
        Me.TxtDat08.MaxLength = 8
        Me.TxtDat08.Name = "TxtDat08"
        Me.TxtDat08.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat08.TabIndex = 2783
        '
        'TxtDat11
        '
        Me.TxtDat11.BackColor = System.Drawing.Color.White
        Me.TxtDat11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat11.Location = New System.Drawing.Point(369, 210)
        Me.TxtDat11.MaxLength = 8
        Me.TxtDat11.Name = "TxtDat11"
        Me.TxtDat11.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat11.TabIndex = 2789
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(347, 213)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 16)
        Me.Label23.TabIndex = 2788
        Me.Label23.Text = "～"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(231, 213)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(23, 16)
        Me.Label24.TabIndex = 2787
        Me.Label24.Text = "2."
        '
        'TxtDat10
        '
        Me.TxtDat10.BackColor = System.Drawing.Color.White
        Me.TxtDat10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat10.Location = New System.Drawing.Point(257, 210)
        Me.TxtDat10.MaxLength = 8
        Me.TxtDat10.Name = "TxtDat10"
        Me.TxtDat10.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat10.TabIndex = 2786
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(502, 210)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 23)
        Me.Label25.TabIndex = 2785
        Me.Label25.Text = "％"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat12
        '
        Me.TxtDat12.BackColor = System.Drawing.Color.White
        Me.TxtDat12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat12.Location = New System.Drawing.Point(460, 210)
        Me.TxtDat12.MaxLength = 4
        Me.TxtDat12.Name = "TxtDat12"
        Me.TxtDat12.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat12.TabIndex = 2784
        '
        'TxtDat14
        '
        Me.TxtDat14.BackColor = System.Drawing.Color.White
        Me.TxtDat14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat14.Location = New System.Drawing.Point(369, 236)
        Me.TxtDat14.MaxLength = 8
        Me.TxtDat14.Name = "TxtDat14"
        Me.TxtDat14.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat14.TabIndex = 2795
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(347, 239)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 16)
        Me.Label26.TabIndex = 2794
        Me.Label26.Text = "～"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(231, 239)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 16)
        Me.Label27.TabIndex = 2793
        Me.Label27.Text = "3."
        '
        'TxtDat13
        '
        Me.TxtDat13.BackColor = System.Drawing.Color.White
        Me.TxtDat13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat13.Location = New System.Drawing.Point(257, 236)
        Me.TxtDat13.MaxLength = 8
        Me.TxtDat13.Name = "TxtDat13"
        Me.TxtDat13.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat13.TabIndex = 2792
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(502, 236)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 23)
        Me.Label28.TabIndex = 2791
        Me.Label28.Text = "％"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat15
        '
        Me.TxtDat15.BackColor = System.Drawing.Color.White
        Me.TxtDat15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat15.Location = New System.Drawing.Point(460, 236)
        Me.TxtDat15.MaxLength = 4
        Me.TxtDat15.Name = "TxtDat15"
        Me.TxtDat15.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat15.TabIndex = 2790
        '
        'TxtDat22
        '
        Me.TxtDat22.BackColor = System.Drawing.Color.White
        Me.TxtDat22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat22.Location = New System.Drawing.Point(635, 332)
        Me.TxtDat22.MaxLength = 3
        Me.TxtDat22.Name = "TxtDat22"
        Me.TxtDat22.Size = New System.Drawing.Size(34, 23)
        Me.TxtDat22.TabIndex = 2797
        Me.TxtDat22.Text = "999"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(473, 332)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 23)
        Me.Label29.TabIndex = 2796
        Me.Label29.Text = "旅費請求距離"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(673, 335)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 16)
        Me.Label30.TabIndex = 2798
        Me.Label30.Text = "Km以上"
        '
        'TxtDat01
        '
        Me.TxtDat01.BackColor = System.Drawing.Color.White
        Me.TxtDat01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat01.Location = New System.Drawing.Point(227, 45)
        Me.TxtDat01.MaxLength = 48
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(392, 23)
        Me.TxtDat01.TabIndex = 2800
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(65, 45)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 23)
        Me.Label21.TabIndex = 2799
        Me.Label21.Text = "事務所名・屋号"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat03
        '
        Me.CmbDat03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat03.FormattingEnabled = True
        Me.CmbDat03.Location = New System.Drawing.Point(244, 360)
        Me.CmbDat03.Name = "CmbDat03"
        Me.CmbDat03.Size = New System.Drawing.Size(110, 24)
        Me.CmbDat03.TabIndex = 2804
        Me.CmbDat03.TabStop = False
        '
        'TxtDat19
        '
        Me.TxtDat19.BackColor = System.Drawing.Color.White
        Me.TxtDat19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat19.Location = New System.Drawing.Point(227, 360)
        Me.TxtDat19.MaxLength = 1
        Me.TxtDat19.Name = "TxtDat19"
        Me.TxtDat19.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat19.TabIndex = 2803
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(65, 360)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 23)
        Me.Label32.TabIndex = 2802
        Me.Label32.Text = "事件簿複写区分"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlBody
        '
        Me.PnlBody.AutoScroll = True
        Me.PnlBody.Controls.Add(Me.Label18)
        Me.PnlBody.Controls.Add(Me.TxtDat27)
        Me.PnlBody.Controls.Add(Me.CmbDat08)
        Me.PnlBody.Controls.Add(Me.Label17)
        Me.PnlBody.Controls.Add(Me.TxtDat26)
        Me.PnlBody.Controls.Add(Me.CmbDat07)
        Me.PnlBody.Controls.Add(Me.Label16)
        Me.PnlBody.Controls.Add(Me.TxtDat24)
        Me.PnlBody.Controls.Add(Me.CmbDat05)
        Me.PnlBody.Controls.Add(Me.Label14)
        Me.PnlBody.Controls.Add(Me.TxtDat25)
        Me.PnlBody.Controls.Add(Me.CmbDat06)
        Me.PnlBody.Controls.Add(Me.Label1)
        Me.PnlBody.Controls.Add(Me.LblKey00)
        Me.PnlBody.Controls.Add(Me.CmbDat03)
        Me.PnlBody.Controls.Add(Me.TxtDat00)
        Me.PnlBody.Controls.Add(Me.TxtDat19)
        Me.PnlBody.Controls.Add(Me.TxtDat02)
        Me.PnlBody.Controls.Add(Me.Label32)
        Me.PnlBody.Controls.Add(Me.Label21)
        Me.PnlBody.Controls.Add(Me.TxtDat01)
        Me.PnlBody.Controls.Add(Me.Label30)
        Me.PnlBody.Controls.Add(Me.Label2)
        Me.PnlBody.Controls.Add(Me.TxtDat22)
        Me.PnlBody.Controls.Add(Me.TxtDat03)
        Me.PnlBody.Controls.Add(Me.Label29)
        Me.PnlBody.Controls.Add(Me.Label3)
        Me.PnlBody.Controls.Add(Me.TxtDat14)
        Me.PnlBody.Controls.Add(Me.TxtDat04)
        Me.PnlBody.Controls.Add(Me.Label26)
        Me.PnlBody.Controls.Add(Me.Label4)
        Me.PnlBody.Controls.Add(Me.Label27)
        Me.PnlBody.Controls.Add(Me.TxtDat05)
        Me.PnlBody.Controls.Add(Me.TxtDat13)
        Me.PnlBody.Controls.Add(Me.Label5)
        Me.PnlBody.Controls.Add(Me.Label28)
        Me.PnlBody.Controls.Add(Me.TxtDat06)
        Me.PnlBody.Controls.Add(Me.TxtDat15)
        Me.PnlBody.Controls.Add(Me.Label6)
        Me.PnlBody.Controls.Add(Me.TxtDat11)
        Me.PnlBody.Controls.Add(Me.TxtDat09)
        Me.PnlBody.Controls.Add(Me.Label23)
        Me.PnlBody.Controls.Add(Me.Label7)
        Me.PnlBody.Controls.Add(Me.Label24)
        Me.PnlBody.Controls.Add(Me.Label8)
        Me.PnlBody.Controls.Add(Me.TxtDat10)
        Me.PnlBody.Controls.Add(Me.TxtDat16)
        Me.PnlBody.Controls.Add(Me.Label25)
        Me.PnlBody.Controls.Add(Me.CmbDat00)
        Me.PnlBody.Controls.Add(Me.TxtDat12)
        Me.PnlBody.Controls.Add(Me.Label11)
        Me.PnlBody.Controls.Add(Me.TxtDat08)
        Me.PnlBody.Controls.Add(Me.TxtDat20)
        Me.PnlBody.Controls.Add(Me.Label22)
        Me.PnlBody.Controls.Add(Me.Label10)
        Me.PnlBody.Controls.Add(Me.Label19)
        Me.PnlBody.Controls.Add(Me.Label9)
        Me.PnlBody.Controls.Add(Me.TxtDat07)
        Me.PnlBody.Controls.Add(Me.TxtDat21)
        Me.PnlBody.Controls.Add(Me.TxtDat23)
        Me.PnlBody.Controls.Add(Me.CmbDat04)
        Me.PnlBody.Controls.Add(Me.Label15)
        Me.PnlBody.Controls.Add(Me.Label12)
        Me.PnlBody.Controls.Add(Me.TxtDat18)
        Me.PnlBody.Controls.Add(Me.CmbDat02)
        Me.PnlBody.Controls.Add(Me.Label13)
        Me.PnlBody.Controls.Add(Me.CmbDat01)
        Me.PnlBody.Controls.Add(Me.TxtDat17)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 58)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(1008, 532)
        Me.PnlBody.TabIndex = 2805
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(473, 467)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 23)
        Me.Label18.TabIndex = 2814
        Me.Label18.Text = "合計額の印字位置"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat27
        '
        Me.TxtDat27.BackColor = System.Drawing.Color.White
        Me.TxtDat27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat27.Location = New System.Drawing.Point(635, 467)
        Me.TxtDat27.MaxLength = 1
        Me.TxtDat27.Name = "TxtDat27"
        Me.TxtDat27.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat27.TabIndex = 2815
        '
        'CmbDat08
        '
        Me.CmbDat08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat08.FormattingEnabled = True
        Me.CmbDat08.Location = New System.Drawing.Point(652, 467)
        Me.CmbDat08.Name = "CmbDat08"
        Me.CmbDat08.Size = New System.Drawing.Size(170, 24)
        Me.CmbDat08.TabIndex = 2816
        Me.CmbDat08.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(473, 440)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 23)
        Me.Label17.TabIndex = 2811
        Me.Label17.Text = "請求書 調査士情報"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat26
        '
        Me.TxtDat26.BackColor = System.Drawing.Color.White
        Me.TxtDat26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat26.Location = New System.Drawing.Point(635, 440)
        Me.TxtDat26.MaxLength = 1
        Me.TxtDat26.Name = "TxtDat26"
        Me.TxtDat26.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat26.TabIndex = 2812
        '
        'CmbDat07
        '
        Me.CmbDat07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat07.FormattingEnabled = True
        Me.CmbDat07.Location = New System.Drawing.Point(652, 440)
        Me.CmbDat07.Name = "CmbDat07"
        Me.CmbDat07.Size = New System.Drawing.Size(110, 24)
        Me.CmbDat07.TabIndex = 2813
        Me.CmbDat07.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(473, 386)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 23)
        Me.Label16.TabIndex = 2808
        Me.Label16.Text = "立替金①数量取得"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat24
        '
        Me.TxtDat24.BackColor = System.Drawing.Color.White
        Me.TxtDat24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat24.Location = New System.Drawing.Point(635, 386)
        Me.TxtDat24.MaxLength = 1
        Me.TxtDat24.Name = "TxtDat24"
        Me.TxtDat24.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat24.TabIndex = 2809
        '
        'CmbDat05
        '
        Me.CmbDat05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat05.FormattingEnabled = True
        Me.CmbDat05.Location = New System.Drawing.Point(652, 386)
        Me.CmbDat05.Name = "CmbDat05"
        Me.CmbDat05.Size = New System.Drawing.Size(110, 24)
        Me.CmbDat05.TabIndex = 2810
        Me.CmbDat05.TabStop = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(473, 413)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 23)
        Me.Label14.TabIndex = 2805
        Me.Label14.Text = "立替金②数量取得"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat25
        '
        Me.TxtDat25.BackColor = System.Drawing.Color.White
        Me.TxtDat25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat25.Location = New System.Drawing.Point(635, 413)
        Me.TxtDat25.MaxLength = 1
        Me.TxtDat25.Name = "TxtDat25"
        Me.TxtDat25.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat25.TabIndex = 2806
        '
        'CmbDat06
        '
        Me.CmbDat06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat06.FormattingEnabled = True
        Me.CmbDat06.Location = New System.Drawing.Point(652, 413)
        Me.CmbDat06.Name = "CmbDat06"
        Me.CmbDat06.Size = New System.Drawing.Size(110, 24)
        Me.CmbDat06.TabIndex = 2807
        Me.CmbDat06.TabStop = False
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "基本情報設定"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'TOTKKAIF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.LblSyr)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.TxtCsr)
        Me.Controls.Add(Me.TxtKak)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTKKAIF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.PnlBody.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
