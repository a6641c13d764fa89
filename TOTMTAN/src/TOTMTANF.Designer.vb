Partial Class TOTMTANF
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOTMTANF))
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
        Me.LblFky2 = New System.Windows.Forms.Label()
        Me.LblFky1 = New System.Windows.Forms.Label()
        Me.LblFky0 = New System.Windows.Forms.Label()
        Me.CmdFky0 = New System.Windows.Forms.Button()
        Me.CmdFky1 = New System.Windows.Forms.Button()
        Me.CmdFky2 = New System.Windows.Forms.Button()
        Me.LblMsg0 = New System.Windows.Forms.Label()
        Me.CmdFky11 = New System.Windows.Forms.Button()
        Me.LblMsg1 = New System.Windows.Forms.Label()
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
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TxtKak = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDat00 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbDat00 = New System.Windows.Forms.ComboBox()
        Me.TxtKey00 = New System.Windows.Forms.TextBox()
        Me.LblDat00 = New System.Windows.Forms.Label()
        Me.LblBak00 = New System.Windows.Forms.Label()
        Me.TxtDat01 = New System.Windows.Forms.TextBox()
        Me.LblBak01 = New System.Windows.Forms.Label()
        Me.LblDat01 = New System.Windows.Forms.Label()
        Me.TxtDat03 = New System.Windows.Forms.TextBox()
        Me.LblBak03 = New System.Windows.Forms.Label()
        Me.LblDat03 = New System.Windows.Forms.Label()
        Me.LblBak02 = New System.Windows.Forms.Label()
        Me.LblDat02 = New System.Windows.Forms.Label()
        Me.TxtDat02 = New System.Windows.Forms.TextBox()
        Me.TxtDat06 = New System.Windows.Forms.TextBox()
        Me.TxtDat07 = New System.Windows.Forms.TextBox()
        Me.LblBak07 = New System.Windows.Forms.Label()
        Me.LblDat07 = New System.Windows.Forms.Label()
        Me.LblBak06 = New System.Windows.Forms.Label()
        Me.LblDat06 = New System.Windows.Forms.Label()
        Me.TxtDat05 = New System.Windows.Forms.TextBox()
        Me.LblBak05 = New System.Windows.Forms.Label()
        Me.LblDat05 = New System.Windows.Forms.Label()
        Me.TxtDat04 = New System.Windows.Forms.TextBox()
        Me.LblBak04 = New System.Windows.Forms.Label()
        Me.LblDat04 = New System.Windows.Forms.Label()
        Me.TxtDat14 = New System.Windows.Forms.TextBox()
        Me.TxtDat15 = New System.Windows.Forms.TextBox()
        Me.LblBak15 = New System.Windows.Forms.Label()
        Me.LblDat15 = New System.Windows.Forms.Label()
        Me.LblBak14 = New System.Windows.Forms.Label()
        Me.LblDat14 = New System.Windows.Forms.Label()
        Me.TxtDat13 = New System.Windows.Forms.TextBox()
        Me.LblBak13 = New System.Windows.Forms.Label()
        Me.LblDat13 = New System.Windows.Forms.Label()
        Me.TxtDat12 = New System.Windows.Forms.TextBox()
        Me.LblBak12 = New System.Windows.Forms.Label()
        Me.LblDat12 = New System.Windows.Forms.Label()
        Me.TxtDat10 = New System.Windows.Forms.TextBox()
        Me.TxtDat11 = New System.Windows.Forms.TextBox()
        Me.LblBak11 = New System.Windows.Forms.Label()
        Me.LblDat11 = New System.Windows.Forms.Label()
        Me.LblBak10 = New System.Windows.Forms.Label()
        Me.LblDat10 = New System.Windows.Forms.Label()
        Me.TxtDat09 = New System.Windows.Forms.TextBox()
        Me.LblBak09 = New System.Windows.Forms.Label()
        Me.LblDat09 = New System.Windows.Forms.Label()
        Me.TxtDat08 = New System.Windows.Forms.TextBox()
        Me.LblBak08 = New System.Windows.Forms.Label()
        Me.LblDat08 = New System.Windows.Forms.Label()
        Me.TxtDat17 = New System.Windows.Forms.TextBox()
        Me.LblBak17 = New System.Windows.Forms.Label()
        Me.LblDat17 = New System.Windows.Forms.Label()
        Me.TxtDat16 = New System.Windows.Forms.TextBox()
        Me.LblBak16 = New System.Windows.Forms.Label()
        Me.LblDat16 = New System.Windows.Forms.Label()
        Me.TxtDat27 = New System.Windows.Forms.TextBox()
        Me.LblBak27 = New System.Windows.Forms.Label()
        Me.LblDat27 = New System.Windows.Forms.Label()
        Me.TxtDat26 = New System.Windows.Forms.TextBox()
        Me.LblBak26 = New System.Windows.Forms.Label()
        Me.LblDat26 = New System.Windows.Forms.Label()
        Me.TxtDat24 = New System.Windows.Forms.TextBox()
        Me.TxtDat25 = New System.Windows.Forms.TextBox()
        Me.LblBak25 = New System.Windows.Forms.Label()
        Me.LblDat25 = New System.Windows.Forms.Label()
        Me.LblBak24 = New System.Windows.Forms.Label()
        Me.LblDat24 = New System.Windows.Forms.Label()
        Me.TxtDat23 = New System.Windows.Forms.TextBox()
        Me.LblBak23 = New System.Windows.Forms.Label()
        Me.LblDat23 = New System.Windows.Forms.Label()
        Me.TxtDat22 = New System.Windows.Forms.TextBox()
        Me.LblBak22 = New System.Windows.Forms.Label()
        Me.LblDat22 = New System.Windows.Forms.Label()
        Me.TxtDat20 = New System.Windows.Forms.TextBox()
        Me.TxtDat21 = New System.Windows.Forms.TextBox()
        Me.LblBak21 = New System.Windows.Forms.Label()
        Me.LblDat21 = New System.Windows.Forms.Label()
        Me.LblBak20 = New System.Windows.Forms.Label()
        Me.LblDat20 = New System.Windows.Forms.Label()
        Me.TxtDat19 = New System.Windows.Forms.TextBox()
        Me.LblBak19 = New System.Windows.Forms.Label()
        Me.LblDat19 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TxtDat18 = New System.Windows.Forms.TextBox()
        Me.LblBak18 = New System.Windows.Forms.Label()
        Me.LblDat18 = New System.Windows.Forms.Label()
        Me.LblDsp00 = New System.Windows.Forms.Label()
        Me.LblDsp01 = New System.Windows.Forms.Label()
        Me.LblDsp02 = New System.Windows.Forms.Label()
        Me.LblDsp03 = New System.Windows.Forms.Label()
        Me.LblDsp04 = New System.Windows.Forms.Label()
        Me.LblDsp05 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LblDsp06 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LblDsp07 = New System.Windows.Forms.Label()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.TxtDat29 = New System.Windows.Forms.TextBox()
        Me.LblBak29 = New System.Windows.Forms.Label()
        Me.LblDat29 = New System.Windows.Forms.Label()
        Me.TxtDat28 = New System.Windows.Forms.TextBox()
        Me.LblBak28 = New System.Windows.Forms.Label()
        Me.LblDat28 = New System.Windows.Forms.Label()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel1.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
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
        Me.LblFky0.Location = New System.Drawing.Point(15, 54)
        Me.LblFky0.Name = "LblFky0"
        Me.LblFky0.Size = New System.Drawing.Size(70, 13)
        Me.LblFky0.TabIndex = 1108
        Me.LblFky0.Text = "F1"
        Me.LblFky0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdFky0
        '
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
        Me.LblMsg1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblMsg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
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
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.ForeColor = System.Drawing.Color.Blue
        Me.Label99.Location = New System.Drawing.Point(106, 10)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(269, 27)
        Me.Label99.TabIndex = 1142
        Me.Label99.Text = "項　　　目　　　名"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKak
        '
        Me.TxtKak.Location = New System.Drawing.Point(984, 718)
        Me.TxtKak.Name = "TxtKak"
        Me.TxtKak.Size = New System.Drawing.Size(20, 23)
        Me.TxtKak.TabIndex = 1158
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(374, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 27)
        Me.Label3.TabIndex = 1203
        Me.Label3.Text = "単　価"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat00
        '
        Me.TxtDat00.BackColor = System.Drawing.Color.White
        Me.TxtDat00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat00.Location = New System.Drawing.Point(385, 42)
        Me.TxtDat00.MaxLength = 8
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat00.TabIndex = 1207
        Me.TxtDat00.Text = "12345678"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(80, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 23)
        Me.Label2.TabIndex = 1208
        Me.Label2.Text = "報酬区分"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat00
        '
        Me.CmbDat00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat00.FormattingEnabled = True
        Me.CmbDat00.Location = New System.Drawing.Point(177, 20)
        Me.CmbDat00.Name = "CmbDat00"
        Me.CmbDat00.Size = New System.Drawing.Size(67, 24)
        Me.CmbDat00.TabIndex = 1209
        Me.CmbDat00.TabStop = False
        '
        'TxtKey00
        '
        Me.TxtKey00.BackColor = System.Drawing.Color.White
        Me.TxtKey00.Location = New System.Drawing.Point(160, 20)
        Me.TxtKey00.MaxLength = 1
        Me.TxtKey00.Name = "TxtKey00"
        Me.TxtKey00.Size = New System.Drawing.Size(15, 23)
        Me.TxtKey00.TabIndex = 1210
        '
        'LblDat00
        '
        Me.LblDat00.BackColor = System.Drawing.Color.White
        Me.LblDat00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat00.ForeColor = System.Drawing.Color.Green
        Me.LblDat00.Location = New System.Drawing.Point(106, 36)
        Me.LblDat00.Name = "LblDat00"
        Me.LblDat00.Size = New System.Drawing.Size(269, 28)
        Me.LblDat00.TabIndex = 1216
        Me.LblDat00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBak00
        '
        Me.LblBak00.BackColor = System.Drawing.Color.White
        Me.LblBak00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak00.Location = New System.Drawing.Point(374, 36)
        Me.LblBak00.Name = "LblBak00"
        Me.LblBak00.Size = New System.Drawing.Size(96, 28)
        Me.LblBak00.TabIndex = 1217
        '
        'TxtDat01
        '
        Me.TxtDat01.BackColor = System.Drawing.Color.White
        Me.TxtDat01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat01.Location = New System.Drawing.Point(385, 69)
        Me.TxtDat01.MaxLength = 8
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat01.TabIndex = 1218
        Me.TxtDat01.Text = "12345678"
        '
        'LblBak01
        '
        Me.LblBak01.BackColor = System.Drawing.Color.White
        Me.LblBak01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak01.Location = New System.Drawing.Point(374, 63)
        Me.LblBak01.Name = "LblBak01"
        Me.LblBak01.Size = New System.Drawing.Size(96, 28)
        Me.LblBak01.TabIndex = 1220
        '
        'LblDat01
        '
        Me.LblDat01.BackColor = System.Drawing.Color.White
        Me.LblDat01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat01.ForeColor = System.Drawing.Color.Green
        Me.LblDat01.Location = New System.Drawing.Point(106, 63)
        Me.LblDat01.Name = "LblDat01"
        Me.LblDat01.Size = New System.Drawing.Size(269, 28)
        Me.LblDat01.TabIndex = 1219
        Me.LblDat01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat03
        '
        Me.TxtDat03.BackColor = System.Drawing.Color.White
        Me.TxtDat03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat03.Location = New System.Drawing.Point(385, 123)
        Me.TxtDat03.MaxLength = 8
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat03.TabIndex = 1223
        Me.TxtDat03.Text = "12345678"
        '
        'LblBak03
        '
        Me.LblBak03.BackColor = System.Drawing.Color.White
        Me.LblBak03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak03.Location = New System.Drawing.Point(374, 117)
        Me.LblBak03.Name = "LblBak03"
        Me.LblBak03.Size = New System.Drawing.Size(96, 28)
        Me.LblBak03.TabIndex = 1225
        '
        'LblDat03
        '
        Me.LblDat03.BackColor = System.Drawing.Color.White
        Me.LblDat03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat03.ForeColor = System.Drawing.Color.Green
        Me.LblDat03.Location = New System.Drawing.Point(106, 117)
        Me.LblDat03.Name = "LblDat03"
        Me.LblDat03.Size = New System.Drawing.Size(269, 28)
        Me.LblDat03.TabIndex = 1224
        Me.LblDat03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBak02
        '
        Me.LblBak02.BackColor = System.Drawing.Color.White
        Me.LblBak02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak02.Location = New System.Drawing.Point(374, 90)
        Me.LblBak02.Name = "LblBak02"
        Me.LblBak02.Size = New System.Drawing.Size(96, 28)
        Me.LblBak02.TabIndex = 1222
        '
        'LblDat02
        '
        Me.LblDat02.BackColor = System.Drawing.Color.White
        Me.LblDat02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat02.ForeColor = System.Drawing.Color.Green
        Me.LblDat02.Location = New System.Drawing.Point(106, 90)
        Me.LblDat02.Name = "LblDat02"
        Me.LblDat02.Size = New System.Drawing.Size(269, 28)
        Me.LblDat02.TabIndex = 1221
        Me.LblDat02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat02
        '
        Me.TxtDat02.BackColor = System.Drawing.Color.White
        Me.TxtDat02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat02.Location = New System.Drawing.Point(385, 96)
        Me.TxtDat02.MaxLength = 8
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat02.TabIndex = 1226
        Me.TxtDat02.Text = "12345678"
        '
        'TxtDat06
        '
        Me.TxtDat06.BackColor = System.Drawing.Color.White
        Me.TxtDat06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat06.Location = New System.Drawing.Point(385, 204)
        Me.TxtDat06.MaxLength = 8
        Me.TxtDat06.Name = "TxtDat06"
        Me.TxtDat06.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat06.TabIndex = 1238
        Me.TxtDat06.Text = "12345678"
        '
        'TxtDat07
        '
        Me.TxtDat07.BackColor = System.Drawing.Color.White
        Me.TxtDat07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat07.Location = New System.Drawing.Point(385, 231)
        Me.TxtDat07.MaxLength = 8
        Me.TxtDat07.Name = "TxtDat07"
        Me.TxtDat07.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat07.TabIndex = 1235
        Me.TxtDat07.Text = "12345678"
        '
        'LblBak07
        '
        Me.LblBak07.BackColor = System.Drawing.Color.White
        Me.LblBak07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak07.Location = New System.Drawing.Point(374, 225)
        Me.LblBak07.Name = "LblBak07"
        Me.LblBak07.Size = New System.Drawing.Size(96, 28)
        Me.LblBak07.TabIndex = 1237
        '
        'LblDat07
        '
        Me.LblDat07.BackColor = System.Drawing.Color.White
        Me.LblDat07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat07.ForeColor = System.Drawing.Color.Green
        Me.LblDat07.Location = New System.Drawing.Point(106, 225)
        Me.LblDat07.Name = "LblDat07"
        Me.LblDat07.Size = New System.Drawing.Size(269, 28)
        Me.LblDat07.TabIndex = 1236
        Me.LblDat07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBak06
        '
        Me.LblBak06.BackColor = System.Drawing.Color.White
        Me.LblBak06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak06.Location = New System.Drawing.Point(374, 198)
        Me.LblBak06.Name = "LblBak06"
        Me.LblBak06.Size = New System.Drawing.Size(96, 28)
        Me.LblBak06.TabIndex = 1234
        '
        'LblDat06
        '
        Me.LblDat06.BackColor = System.Drawing.Color.White
        Me.LblDat06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat06.ForeColor = System.Drawing.Color.Green
        Me.LblDat06.Location = New System.Drawing.Point(106, 198)
        Me.LblDat06.Name = "LblDat06"
        Me.LblDat06.Size = New System.Drawing.Size(269, 28)
        Me.LblDat06.TabIndex = 1233
        Me.LblDat06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat05
        '
        Me.TxtDat05.BackColor = System.Drawing.Color.White
        Me.TxtDat05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat05.Location = New System.Drawing.Point(385, 177)
        Me.TxtDat05.MaxLength = 8
        Me.TxtDat05.Name = "TxtDat05"
        Me.TxtDat05.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat05.TabIndex = 1230
        Me.TxtDat05.Text = "12345678"
        '
        'LblBak05
        '
        Me.LblBak05.BackColor = System.Drawing.Color.White
        Me.LblBak05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak05.Location = New System.Drawing.Point(374, 171)
        Me.LblBak05.Name = "LblBak05"
        Me.LblBak05.Size = New System.Drawing.Size(96, 28)
        Me.LblBak05.TabIndex = 1232
        '
        'LblDat05
        '
        Me.LblDat05.BackColor = System.Drawing.Color.White
        Me.LblDat05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat05.ForeColor = System.Drawing.Color.Green
        Me.LblDat05.Location = New System.Drawing.Point(106, 171)
        Me.LblDat05.Name = "LblDat05"
        Me.LblDat05.Size = New System.Drawing.Size(269, 28)
        Me.LblDat05.TabIndex = 1231
        Me.LblDat05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat04
        '
        Me.TxtDat04.BackColor = System.Drawing.Color.White
        Me.TxtDat04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat04.Location = New System.Drawing.Point(385, 150)
        Me.TxtDat04.MaxLength = 8
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat04.TabIndex = 1227
        Me.TxtDat04.Text = "12345678"
        '
        'LblBak04
        '
        Me.LblBak04.BackColor = System.Drawing.Color.White
        Me.LblBak04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak04.Location = New System.Drawing.Point(374, 144)
        Me.LblBak04.Name = "LblBak04"
        Me.LblBak04.Size = New System.Drawing.Size(96, 28)
        Me.LblBak04.TabIndex = 1229
        '
        'LblDat04
        '
        Me.LblDat04.BackColor = System.Drawing.Color.White
        Me.LblDat04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat04.ForeColor = System.Drawing.Color.Green
        Me.LblDat04.Location = New System.Drawing.Point(106, 144)
        Me.LblDat04.Name = "LblDat04"
        Me.LblDat04.Size = New System.Drawing.Size(269, 28)
        Me.LblDat04.TabIndex = 1228
        Me.LblDat04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat14
        '
        Me.TxtDat14.BackColor = System.Drawing.Color.White
        Me.TxtDat14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat14.Location = New System.Drawing.Point(385, 420)
        Me.TxtDat14.MaxLength = 8
        Me.TxtDat14.Name = "TxtDat14"
        Me.TxtDat14.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat14.TabIndex = 1262
        Me.TxtDat14.Text = "12345678"
        '
        'TxtDat15
        '
        Me.TxtDat15.BackColor = System.Drawing.Color.White
        Me.TxtDat15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat15.Location = New System.Drawing.Point(385, 447)
        Me.TxtDat15.MaxLength = 8
        Me.TxtDat15.Name = "TxtDat15"
        Me.TxtDat15.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat15.TabIndex = 1259
        Me.TxtDat15.Text = "12345678"
        '
        'LblBak15
        '
        Me.LblBak15.BackColor = System.Drawing.Color.White
        Me.LblBak15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak15.Location = New System.Drawing.Point(374, 441)
        Me.LblBak15.Name = "LblBak15"
        Me.LblBak15.Size = New System.Drawing.Size(96, 28)
        Me.LblBak15.TabIndex = 1261
        '
        'LblDat15
        '
        Me.LblDat15.BackColor = System.Drawing.Color.White
        Me.LblDat15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat15.ForeColor = System.Drawing.Color.Green
        Me.LblDat15.Location = New System.Drawing.Point(106, 441)
        Me.LblDat15.Name = "LblDat15"
        Me.LblDat15.Size = New System.Drawing.Size(269, 28)
        Me.LblDat15.TabIndex = 1260
        Me.LblDat15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBak14
        '
        Me.LblBak14.BackColor = System.Drawing.Color.White
        Me.LblBak14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak14.Location = New System.Drawing.Point(374, 414)
        Me.LblBak14.Name = "LblBak14"
        Me.LblBak14.Size = New System.Drawing.Size(96, 28)
        Me.LblBak14.TabIndex = 1258
        '
        'LblDat14
        '
        Me.LblDat14.BackColor = System.Drawing.Color.White
        Me.LblDat14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat14.ForeColor = System.Drawing.Color.Green
        Me.LblDat14.Location = New System.Drawing.Point(106, 414)
        Me.LblDat14.Name = "LblDat14"
        Me.LblDat14.Size = New System.Drawing.Size(269, 28)
        Me.LblDat14.TabIndex = 1257
        Me.LblDat14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat13
        '
        Me.TxtDat13.BackColor = System.Drawing.Color.White
        Me.TxtDat13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat13.Location = New System.Drawing.Point(385, 393)
        Me.TxtDat13.MaxLength = 8
        Me.TxtDat13.Name = "TxtDat13"
        Me.TxtDat13.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat13.TabIndex = 1254
        Me.TxtDat13.Text = "12345678"
        '
        'LblBak13
        '
        Me.LblBak13.BackColor = System.Drawing.Color.White
        Me.LblBak13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak13.Location = New System.Drawing.Point(374, 387)
        Me.LblBak13.Name = "LblBak13"
        Me.LblBak13.Size = New System.Drawing.Size(96, 28)
        Me.LblBak13.TabIndex = 1256
        '
        'LblDat13
        '
        Me.LblDat13.BackColor = System.Drawing.Color.White
        Me.LblDat13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat13.ForeColor = System.Drawing.Color.Green
        Me.LblDat13.Location = New System.Drawing.Point(106, 387)
        Me.LblDat13.Name = "LblDat13"
        Me.LblDat13.Size = New System.Drawing.Size(269, 28)
        Me.LblDat13.TabIndex = 1255
        Me.LblDat13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat12
        '
        Me.TxtDat12.BackColor = System.Drawing.Color.White
        Me.TxtDat12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat12.Location = New System.Drawing.Point(385, 366)
        Me.TxtDat12.MaxLength = 8
        Me.TxtDat12.Name = "TxtDat12"
        Me.TxtDat12.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat12.TabIndex = 1251
        Me.TxtDat12.Text = "12345678"
        '
        'LblBak12
        '
        Me.LblBak12.BackColor = System.Drawing.Color.White
        Me.LblBak12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak12.Location = New System.Drawing.Point(374, 360)
        Me.LblBak12.Name = "LblBak12"
        Me.LblBak12.Size = New System.Drawing.Size(96, 28)
        Me.LblBak12.TabIndex = 1253
        '
        'LblDat12
        '
        Me.LblDat12.BackColor = System.Drawing.Color.White
        Me.LblDat12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat12.ForeColor = System.Drawing.Color.Green
        Me.LblDat12.Location = New System.Drawing.Point(106, 360)
        Me.LblDat12.Name = "LblDat12"
        Me.LblDat12.Size = New System.Drawing.Size(269, 28)
        Me.LblDat12.TabIndex = 1252
        Me.LblDat12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat10
        '
        Me.TxtDat10.BackColor = System.Drawing.Color.White
        Me.TxtDat10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat10.Location = New System.Drawing.Point(385, 312)
        Me.TxtDat10.MaxLength = 8
        Me.TxtDat10.Name = "TxtDat10"
        Me.TxtDat10.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat10.TabIndex = 1250
        Me.TxtDat10.Text = "12345678"
        '
        'TxtDat11
        '
        Me.TxtDat11.BackColor = System.Drawing.Color.White
        Me.TxtDat11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat11.Location = New System.Drawing.Point(385, 338)
        Me.TxtDat11.MaxLength = 8
        Me.TxtDat11.Name = "TxtDat11"
        Me.TxtDat11.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat11.TabIndex = 1247
        Me.TxtDat11.Text = "12345678"
        '
        'LblBak11
        '
        Me.LblBak11.BackColor = System.Drawing.Color.White
        Me.LblBak11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak11.Location = New System.Drawing.Point(374, 333)
        Me.LblBak11.Name = "LblBak11"
        Me.LblBak11.Size = New System.Drawing.Size(96, 28)
        Me.LblBak11.TabIndex = 1249
        '
        'LblDat11
        '
        Me.LblDat11.BackColor = System.Drawing.Color.White
        Me.LblDat11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat11.ForeColor = System.Drawing.Color.Green
        Me.LblDat11.Location = New System.Drawing.Point(106, 333)
        Me.LblDat11.Name = "LblDat11"
        Me.LblDat11.Size = New System.Drawing.Size(269, 28)
        Me.LblDat11.TabIndex = 1248
        Me.LblDat11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBak10
        '
        Me.LblBak10.BackColor = System.Drawing.Color.White
        Me.LblBak10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak10.Location = New System.Drawing.Point(374, 306)
        Me.LblBak10.Name = "LblBak10"
        Me.LblBak10.Size = New System.Drawing.Size(96, 28)
        Me.LblBak10.TabIndex = 1246
        '
        'LblDat10
        '
        Me.LblDat10.BackColor = System.Drawing.Color.White
        Me.LblDat10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat10.ForeColor = System.Drawing.Color.Green
        Me.LblDat10.Location = New System.Drawing.Point(106, 306)
        Me.LblDat10.Name = "LblDat10"
        Me.LblDat10.Size = New System.Drawing.Size(269, 28)
        Me.LblDat10.TabIndex = 1245
        Me.LblDat10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat09
        '
        Me.TxtDat09.BackColor = System.Drawing.Color.White
        Me.TxtDat09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat09.Location = New System.Drawing.Point(385, 285)
        Me.TxtDat09.MaxLength = 8
        Me.TxtDat09.Name = "TxtDat09"
        Me.TxtDat09.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat09.TabIndex = 1242
        Me.TxtDat09.Text = "12345678"
        '
        'LblBak09
        '
        Me.LblBak09.BackColor = System.Drawing.Color.White
        Me.LblBak09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak09.Location = New System.Drawing.Point(374, 279)
        Me.LblBak09.Name = "LblBak09"
        Me.LblBak09.Size = New System.Drawing.Size(96, 28)
        Me.LblBak09.TabIndex = 1244
        '
        'LblDat09
        '
        Me.LblDat09.BackColor = System.Drawing.Color.White
        Me.LblDat09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat09.ForeColor = System.Drawing.Color.Green
        Me.LblDat09.Location = New System.Drawing.Point(106, 279)
        Me.LblDat09.Name = "LblDat09"
        Me.LblDat09.Size = New System.Drawing.Size(269, 28)
        Me.LblDat09.TabIndex = 1243
        Me.LblDat09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat08
        '
        Me.TxtDat08.BackColor = System.Drawing.Color.White
        Me.TxtDat08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat08.Location = New System.Drawing.Point(385, 258)
        Me.TxtDat08.MaxLength = 8
        Me.TxtDat08.Name = "TxtDat08"
        Me.TxtDat08.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat08.TabIndex = 1239
        Me.TxtDat08.Text = "12345678"
        '
        'LblBak08
        '
        Me.LblBak08.BackColor = System.Drawing.Color.White
        Me.LblBak08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak08.Location = New System.Drawing.Point(374, 252)
        Me.LblBak08.Name = "LblBak08"
        Me.LblBak08.Size = New System.Drawing.Size(96, 28)
        Me.LblBak08.TabIndex = 1241
        '
        'LblDat08
        '
        Me.LblDat08.BackColor = System.Drawing.Color.White
        Me.LblDat08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat08.ForeColor = System.Drawing.Color.Green
        Me.LblDat08.Location = New System.Drawing.Point(106, 252)
        Me.LblDat08.Name = "LblDat08"
        Me.LblDat08.Size = New System.Drawing.Size(269, 28)
        Me.LblDat08.TabIndex = 1240
        Me.LblDat08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat17
        '
        Me.TxtDat17.BackColor = System.Drawing.Color.White
        Me.TxtDat17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat17.Location = New System.Drawing.Point(830, 69)
        Me.TxtDat17.MaxLength = 8
        Me.TxtDat17.Name = "TxtDat17"
        Me.TxtDat17.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat17.TabIndex = 1266
        Me.TxtDat17.Text = "12345678"
        '
        'LblBak17
        '
        Me.LblBak17.BackColor = System.Drawing.Color.White
        Me.LblBak17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak17.Location = New System.Drawing.Point(819, 63)
        Me.LblBak17.Name = "LblBak17"
        Me.LblBak17.Size = New System.Drawing.Size(96, 28)
        Me.LblBak17.TabIndex = 1268
        '
        'LblDat17
        '
        Me.LblDat17.BackColor = System.Drawing.Color.White
        Me.LblDat17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat17.ForeColor = System.Drawing.Color.Green
        Me.LblDat17.Location = New System.Drawing.Point(551, 63)
        Me.LblDat17.Name = "LblDat17"
        Me.LblDat17.Size = New System.Drawing.Size(269, 28)
        Me.LblDat17.TabIndex = 1267
        Me.LblDat17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat16
        '
        Me.TxtDat16.BackColor = System.Drawing.Color.White
        Me.TxtDat16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat16.Location = New System.Drawing.Point(830, 42)
        Me.TxtDat16.MaxLength = 8
        Me.TxtDat16.Name = "TxtDat16"
        Me.TxtDat16.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat16.TabIndex = 1263
        Me.TxtDat16.Text = "12345678"
        '
        'LblBak16
        '
        Me.LblBak16.BackColor = System.Drawing.Color.White
        Me.LblBak16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak16.Location = New System.Drawing.Point(819, 36)
        Me.LblBak16.Name = "LblBak16"
        Me.LblBak16.Size = New System.Drawing.Size(96, 28)
        Me.LblBak16.TabIndex = 1265
        '
        'LblDat16
        '
        Me.LblDat16.BackColor = System.Drawing.Color.White
        Me.LblDat16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat16.ForeColor = System.Drawing.Color.Green
        Me.LblDat16.Location = New System.Drawing.Point(551, 36)
        Me.LblDat16.Name = "LblDat16"
        Me.LblDat16.Size = New System.Drawing.Size(269, 28)
        Me.LblDat16.TabIndex = 1264
        Me.LblDat16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat27
        '
        Me.TxtDat27.BackColor = System.Drawing.Color.White
        Me.TxtDat27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat27.Location = New System.Drawing.Point(830, 339)
        Me.TxtDat27.MaxLength = 8
        Me.TxtDat27.Name = "TxtDat27"
        Me.TxtDat27.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat27.TabIndex = 1328
        Me.TxtDat27.Text = "12345678"
        '
        'LblBak27
        '
        Me.LblBak27.BackColor = System.Drawing.Color.White
        Me.LblBak27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak27.Location = New System.Drawing.Point(819, 333)
        Me.LblBak27.Name = "LblBak27"
        Me.LblBak27.Size = New System.Drawing.Size(96, 28)
        Me.LblBak27.TabIndex = 1330
        '
        'LblDat27
        '
        Me.LblDat27.BackColor = System.Drawing.Color.White
        Me.LblDat27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat27.ForeColor = System.Drawing.Color.Green
        Me.LblDat27.Location = New System.Drawing.Point(551, 333)
        Me.LblDat27.Name = "LblDat27"
        Me.LblDat27.Size = New System.Drawing.Size(269, 28)
        Me.LblDat27.TabIndex = 1329
        Me.LblDat27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat26
        '
        Me.TxtDat26.BackColor = System.Drawing.Color.White
        Me.TxtDat26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat26.Location = New System.Drawing.Point(830, 312)
        Me.TxtDat26.MaxLength = 8
        Me.TxtDat26.Name = "TxtDat26"
        Me.TxtDat26.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat26.TabIndex = 1301
        Me.TxtDat26.Text = "12345678"
        '
        'LblBak26
        '
        Me.LblBak26.BackColor = System.Drawing.Color.White
        Me.LblBak26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak26.Location = New System.Drawing.Point(819, 306)
        Me.LblBak26.Name = "LblBak26"
        Me.LblBak26.Size = New System.Drawing.Size(96, 28)
        Me.LblBak26.TabIndex = 1303
        '
        'LblDat26
        '
        Me.LblDat26.BackColor = System.Drawing.Color.White
        Me.LblDat26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat26.ForeColor = System.Drawing.Color.Green
        Me.LblDat26.Location = New System.Drawing.Point(551, 306)
        Me.LblDat26.Name = "LblDat26"
        Me.LblDat26.Size = New System.Drawing.Size(269, 28)
        Me.LblDat26.TabIndex = 1302
        Me.LblDat26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat24
        '
        Me.TxtDat24.BackColor = System.Drawing.Color.White
        Me.TxtDat24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat24.Location = New System.Drawing.Point(830, 258)
        Me.TxtDat24.MaxLength = 8
        Me.TxtDat24.Name = "TxtDat24"
        Me.TxtDat24.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat24.TabIndex = 1300
        Me.TxtDat24.Text = "12345678"
        '
        'TxtDat25
        '
        Me.TxtDat25.BackColor = System.Drawing.Color.White
        Me.TxtDat25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat25.Location = New System.Drawing.Point(830, 285)
        Me.TxtDat25.MaxLength = 8
        Me.TxtDat25.Name = "TxtDat25"
        Me.TxtDat25.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat25.TabIndex = 1297
        Me.TxtDat25.Text = "12345678"
        '
        'LblBak25
        '
        Me.LblBak25.BackColor = System.Drawing.Color.White
        Me.LblBak25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak25.Location = New System.Drawing.Point(819, 279)
        Me.LblBak25.Name = "LblBak25"
        Me.LblBak25.Size = New System.Drawing.Size(96, 28)
        Me.LblBak25.TabIndex = 1299
        '
        'LblDat25
        '
        Me.LblDat25.BackColor = System.Drawing.Color.White
        Me.LblDat25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat25.ForeColor = System.Drawing.Color.Green
        Me.LblDat25.Location = New System.Drawing.Point(551, 279)
        Me.LblDat25.Name = "LblDat25"
        Me.LblDat25.Size = New System.Drawing.Size(269, 28)
        Me.LblDat25.TabIndex = 1298
        Me.LblDat25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBak24
        '
        Me.LblBak24.BackColor = System.Drawing.Color.White
        Me.LblBak24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak24.Location = New System.Drawing.Point(819, 252)
        Me.LblBak24.Name = "LblBak24"
        Me.LblBak24.Size = New System.Drawing.Size(96, 28)
        Me.LblBak24.TabIndex = 1296
        '
        'LblDat24
        '
        Me.LblDat24.BackColor = System.Drawing.Color.White
        Me.LblDat24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat24.ForeColor = System.Drawing.Color.Green
        Me.LblDat24.Location = New System.Drawing.Point(551, 252)
        Me.LblDat24.Name = "LblDat24"
        Me.LblDat24.Size = New System.Drawing.Size(269, 28)
        Me.LblDat24.TabIndex = 1295
        Me.LblDat24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat23
        '
        Me.TxtDat23.BackColor = System.Drawing.Color.White
        Me.TxtDat23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat23.Location = New System.Drawing.Point(830, 231)
        Me.TxtDat23.MaxLength = 8
        Me.TxtDat23.Name = "TxtDat23"
        Me.TxtDat23.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat23.TabIndex = 1292
        Me.TxtDat23.Text = "12345678"
        '
        'LblBak23
        '
        Me.LblBak23.BackColor = System.Drawing.Color.White
        Me.LblBak23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak23.Location = New System.Drawing.Point(819, 225)
        Me.LblBak23.Name = "LblBak23"
        Me.LblBak23.Size = New System.Drawing.Size(96, 28)
        Me.LblBak23.TabIndex = 1294
        '
        'LblDat23
        '
        Me.LblDat23.BackColor = System.Drawing.Color.White
        Me.LblDat23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat23.ForeColor = System.Drawing.Color.Green
        Me.LblDat23.Location = New System.Drawing.Point(551, 225)
        Me.LblDat23.Name = "LblDat23"
        Me.LblDat23.Size = New System.Drawing.Size(269, 28)
        Me.LblDat23.TabIndex = 1293
        Me.LblDat23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat22
        '
        Me.TxtDat22.BackColor = System.Drawing.Color.White
        Me.TxtDat22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat22.Location = New System.Drawing.Point(830, 204)
        Me.TxtDat22.MaxLength = 8
        Me.TxtDat22.Name = "TxtDat22"
        Me.TxtDat22.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat22.TabIndex = 1289
        Me.TxtDat22.Text = "12345678"
        '
        'LblBak22
        '
        Me.LblBak22.BackColor = System.Drawing.Color.White
        Me.LblBak22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak22.Location = New System.Drawing.Point(819, 198)
        Me.LblBak22.Name = "LblBak22"
        Me.LblBak22.Size = New System.Drawing.Size(96, 28)
        Me.LblBak22.TabIndex = 1291
        '
        'LblDat22
        '
        Me.LblDat22.BackColor = System.Drawing.Color.White
        Me.LblDat22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat22.ForeColor = System.Drawing.Color.Green
        Me.LblDat22.Location = New System.Drawing.Point(551, 198)
        Me.LblDat22.Name = "LblDat22"
        Me.LblDat22.Size = New System.Drawing.Size(269, 28)
        Me.LblDat22.TabIndex = 1290
        Me.LblDat22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat20
        '
        Me.TxtDat20.BackColor = System.Drawing.Color.White
        Me.TxtDat20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat20.Location = New System.Drawing.Point(830, 150)
        Me.TxtDat20.MaxLength = 8
        Me.TxtDat20.Name = "TxtDat20"
        Me.TxtDat20.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat20.TabIndex = 1288
        Me.TxtDat20.Text = "12345678"
        '
        'TxtDat21
        '
        Me.TxtDat21.BackColor = System.Drawing.Color.White
        Me.TxtDat21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat21.Location = New System.Drawing.Point(830, 177)
        Me.TxtDat21.MaxLength = 8
        Me.TxtDat21.Name = "TxtDat21"
        Me.TxtDat21.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat21.TabIndex = 1285
        Me.TxtDat21.Text = "12345678"
        '
        'LblBak21
        '
        Me.LblBak21.BackColor = System.Drawing.Color.White
        Me.LblBak21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak21.Location = New System.Drawing.Point(819, 171)
        Me.LblBak21.Name = "LblBak21"
        Me.LblBak21.Size = New System.Drawing.Size(96, 28)
        Me.LblBak21.TabIndex = 1287
        '
        'LblDat21
        '
        Me.LblDat21.BackColor = System.Drawing.Color.White
        Me.LblDat21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat21.ForeColor = System.Drawing.Color.Green
        Me.LblDat21.Location = New System.Drawing.Point(551, 171)
        Me.LblDat21.Name = "LblDat21"
        Me.LblDat21.Size = New System.Drawing.Size(269, 28)
        Me.LblDat21.TabIndex = 1286
        Me.LblDat21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBak20
        '
        Me.LblBak20.BackColor = System.Drawing.Color.White
        Me.LblBak20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak20.Location = New System.Drawing.Point(819, 144)
        Me.LblBak20.Name = "LblBak20"
        Me.LblBak20.Size = New System.Drawing.Size(96, 28)
        Me.LblBak20.TabIndex = 1284
        '
        'LblDat20
        '
        Me.LblDat20.BackColor = System.Drawing.Color.White
        Me.LblDat20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat20.ForeColor = System.Drawing.Color.Green
        Me.LblDat20.Location = New System.Drawing.Point(551, 144)
        Me.LblDat20.Name = "LblDat20"
        Me.LblDat20.Size = New System.Drawing.Size(269, 28)
        Me.LblDat20.TabIndex = 1283
        Me.LblDat20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat19
        '
        Me.TxtDat19.BackColor = System.Drawing.Color.White
        Me.TxtDat19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat19.Location = New System.Drawing.Point(830, 123)
        Me.TxtDat19.MaxLength = 8
        Me.TxtDat19.Name = "TxtDat19"
        Me.TxtDat19.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat19.TabIndex = 1280
        Me.TxtDat19.Text = "12345678"
        '
        'LblBak19
        '
        Me.LblBak19.BackColor = System.Drawing.Color.White
        Me.LblBak19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak19.Location = New System.Drawing.Point(819, 117)
        Me.LblBak19.Name = "LblBak19"
        Me.LblBak19.Size = New System.Drawing.Size(96, 28)
        Me.LblBak19.TabIndex = 1282
        '
        'LblDat19
        '
        Me.LblDat19.BackColor = System.Drawing.Color.White
        Me.LblDat19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat19.ForeColor = System.Drawing.Color.Green
        Me.LblDat19.Location = New System.Drawing.Point(551, 117)
        Me.LblDat19.Name = "LblDat19"
        Me.LblDat19.Size = New System.Drawing.Size(269, 28)
        Me.LblDat19.TabIndex = 1281
        Me.LblDat19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.ForeColor = System.Drawing.Color.Blue
        Me.Label81.Location = New System.Drawing.Point(819, 10)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(96, 27)
        Me.Label81.TabIndex = 1276
        Me.Label81.Text = "単　価"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.ForeColor = System.Drawing.Color.Blue
        Me.Label82.Location = New System.Drawing.Point(551, 10)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(269, 27)
        Me.Label82.TabIndex = 1275
        Me.Label82.Text = "項　　　目　　　名"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat18
        '
        Me.TxtDat18.BackColor = System.Drawing.Color.White
        Me.TxtDat18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat18.Location = New System.Drawing.Point(830, 96)
        Me.TxtDat18.MaxLength = 8
        Me.TxtDat18.Name = "TxtDat18"
        Me.TxtDat18.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat18.TabIndex = 1277
        Me.TxtDat18.Text = "12345678"
        '
        'LblBak18
        '
        Me.LblBak18.BackColor = System.Drawing.Color.White
        Me.LblBak18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak18.Location = New System.Drawing.Point(819, 90)
        Me.LblBak18.Name = "LblBak18"
        Me.LblBak18.Size = New System.Drawing.Size(96, 28)
        Me.LblBak18.TabIndex = 1279
        '
        'LblDat18
        '
        Me.LblDat18.BackColor = System.Drawing.Color.White
        Me.LblDat18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat18.ForeColor = System.Drawing.Color.Green
        Me.LblDat18.Location = New System.Drawing.Point(551, 90)
        Me.LblDat18.Name = "LblDat18"
        Me.LblDat18.Size = New System.Drawing.Size(269, 28)
        Me.LblDat18.TabIndex = 1278
        Me.LblDat18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDsp00
        '
        Me.LblDsp00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp00.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp00.Location = New System.Drawing.Point(80, 36)
        Me.LblDsp00.Name = "LblDsp00"
        Me.LblDsp00.Size = New System.Drawing.Size(27, 244)
        Me.LblDsp00.TabIndex = 1337
        Me.LblDsp00.Text = "資料調査　"
        Me.LblDsp00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp01
        '
        Me.LblDsp01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp01.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp01.Location = New System.Drawing.Point(80, 279)
        Me.LblDsp01.Name = "LblDsp01"
        Me.LblDsp01.Size = New System.Drawing.Size(27, 82)
        Me.LblDsp01.TabIndex = 1338
        Me.LblDsp01.Text = "現地調査"
        Me.LblDsp01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp02
        '
        Me.LblDsp02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp02.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp02.Location = New System.Drawing.Point(80, 360)
        Me.LblDsp02.Name = "LblDsp02"
        Me.LblDsp02.Size = New System.Drawing.Size(27, 109)
        Me.LblDsp02.TabIndex = 1339
        Me.LblDsp02.Text = "画地調整"
        Me.LblDsp02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp03
        '
        Me.LblDsp03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp03.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp03.Location = New System.Drawing.Point(525, 36)
        Me.LblDsp03.Name = "LblDsp03"
        Me.LblDsp03.Size = New System.Drawing.Size(27, 82)
        Me.LblDsp03.TabIndex = 1340
        Me.LblDsp03.Text = "基礎測量"
        Me.LblDsp03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp04
        '
        Me.LblDsp04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp04.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp04.Location = New System.Drawing.Point(525, 117)
        Me.LblDsp04.Name = "LblDsp04"
        Me.LblDsp04.Size = New System.Drawing.Size(27, 109)
        Me.LblDsp04.TabIndex = 1341
        Me.LblDsp04.Text = "民有地"
        Me.LblDsp04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp05
        '
        Me.LblDsp05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp05.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp05.Location = New System.Drawing.Point(525, 225)
        Me.LblDsp05.Name = "LblDsp05"
        Me.LblDsp05.Size = New System.Drawing.Size(27, 82)
        Me.LblDsp05.TabIndex = 1342
        Me.LblDsp05.Text = "公有地"
        Me.LblDsp05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(80, 10)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 27)
        Me.Label35.TabIndex = 1343
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp06
        '
        Me.LblDsp06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp06.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp06.Location = New System.Drawing.Point(525, 306)
        Me.LblDsp06.Name = "LblDsp06"
        Me.LblDsp06.Size = New System.Drawing.Size(27, 82)
        Me.LblDsp06.TabIndex = 1344
        Me.LblDsp06.Text = "境界点"
        Me.LblDsp06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(525, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(27, 27)
        Me.Label37.TabIndex = 1345
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp07
        '
        Me.LblDsp07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDsp07.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp07.Location = New System.Drawing.Point(525, 387)
        Me.LblDsp07.Name = "LblDsp07"
        Me.LblDsp07.Size = New System.Drawing.Size(27, 28)
        Me.LblDsp07.TabIndex = 1350
        Me.LblDsp07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Label2)
        Me.PnlTop.Controls.Add(Me.CmbDat00)
        Me.PnlTop.Controls.Add(Me.TxtKey00)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 58)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1008, 45)
        Me.PnlTop.TabIndex = 1351
        '
        'PnlBody
        '
        Me.PnlBody.AutoScroll = True
        Me.PnlBody.Controls.Add(Me.TxtDat29)
        Me.PnlBody.Controls.Add(Me.LblBak29)
        Me.PnlBody.Controls.Add(Me.LblDat29)
        Me.PnlBody.Controls.Add(Me.TxtDat28)
        Me.PnlBody.Controls.Add(Me.LblBak28)
        Me.PnlBody.Controls.Add(Me.LblDat28)
        Me.PnlBody.Controls.Add(Me.Label35)
        Me.PnlBody.Controls.Add(Me.LblDsp07)
        Me.PnlBody.Controls.Add(Me.TxtDat00)
        Me.PnlBody.Controls.Add(Me.Label99)
        Me.PnlBody.Controls.Add(Me.Label3)
        Me.PnlBody.Controls.Add(Me.Label37)
        Me.PnlBody.Controls.Add(Me.LblDsp06)
        Me.PnlBody.Controls.Add(Me.TxtDat01)
        Me.PnlBody.Controls.Add(Me.LblDsp05)
        Me.PnlBody.Controls.Add(Me.LblDsp04)
        Me.PnlBody.Controls.Add(Me.LblDsp03)
        Me.PnlBody.Controls.Add(Me.LblDsp02)
        Me.PnlBody.Controls.Add(Me.LblDsp01)
        Me.PnlBody.Controls.Add(Me.TxtDat03)
        Me.PnlBody.Controls.Add(Me.LblDsp00)
        Me.PnlBody.Controls.Add(Me.TxtDat02)
        Me.PnlBody.Controls.Add(Me.TxtDat27)
        Me.PnlBody.Controls.Add(Me.LblBak27)
        Me.PnlBody.Controls.Add(Me.LblDat27)
        Me.PnlBody.Controls.Add(Me.TxtDat04)
        Me.PnlBody.Controls.Add(Me.TxtDat26)
        Me.PnlBody.Controls.Add(Me.LblBak26)
        Me.PnlBody.Controls.Add(Me.LblDat26)
        Me.PnlBody.Controls.Add(Me.TxtDat05)
        Me.PnlBody.Controls.Add(Me.TxtDat24)
        Me.PnlBody.Controls.Add(Me.TxtDat25)
        Me.PnlBody.Controls.Add(Me.LblBak25)
        Me.PnlBody.Controls.Add(Me.LblDat25)
        Me.PnlBody.Controls.Add(Me.LblBak24)
        Me.PnlBody.Controls.Add(Me.TxtDat07)
        Me.PnlBody.Controls.Add(Me.LblDat24)
        Me.PnlBody.Controls.Add(Me.TxtDat06)
        Me.PnlBody.Controls.Add(Me.TxtDat23)
        Me.PnlBody.Controls.Add(Me.LblBak23)
        Me.PnlBody.Controls.Add(Me.LblDat23)
        Me.PnlBody.Controls.Add(Me.TxtDat08)
        Me.PnlBody.Controls.Add(Me.TxtDat22)
        Me.PnlBody.Controls.Add(Me.LblBak22)
        Me.PnlBody.Controls.Add(Me.LblDat22)
        Me.PnlBody.Controls.Add(Me.TxtDat09)
        Me.PnlBody.Controls.Add(Me.TxtDat20)
        Me.PnlBody.Controls.Add(Me.TxtDat21)
        Me.PnlBody.Controls.Add(Me.LblBak21)
        Me.PnlBody.Controls.Add(Me.LblDat21)
        Me.PnlBody.Controls.Add(Me.LblBak20)
        Me.PnlBody.Controls.Add(Me.TxtDat11)
        Me.PnlBody.Controls.Add(Me.LblDat20)
        Me.PnlBody.Controls.Add(Me.TxtDat10)
        Me.PnlBody.Controls.Add(Me.TxtDat19)
        Me.PnlBody.Controls.Add(Me.LblBak19)
        Me.PnlBody.Controls.Add(Me.LblDat19)
        Me.PnlBody.Controls.Add(Me.TxtDat12)
        Me.PnlBody.Controls.Add(Me.Label81)
        Me.PnlBody.Controls.Add(Me.Label82)
        Me.PnlBody.Controls.Add(Me.TxtDat18)
        Me.PnlBody.Controls.Add(Me.TxtDat13)
        Me.PnlBody.Controls.Add(Me.LblBak18)
        Me.PnlBody.Controls.Add(Me.LblDat18)
        Me.PnlBody.Controls.Add(Me.TxtDat17)
        Me.PnlBody.Controls.Add(Me.LblDat15)
        Me.PnlBody.Controls.Add(Me.LblBak17)
        Me.PnlBody.Controls.Add(Me.LblDat17)
        Me.PnlBody.Controls.Add(Me.TxtDat15)
        Me.PnlBody.Controls.Add(Me.TxtDat16)
        Me.PnlBody.Controls.Add(Me.TxtDat14)
        Me.PnlBody.Controls.Add(Me.LblBak16)
        Me.PnlBody.Controls.Add(Me.LblDat16)
        Me.PnlBody.Controls.Add(Me.LblDat00)
        Me.PnlBody.Controls.Add(Me.LblBak00)
        Me.PnlBody.Controls.Add(Me.LblDat01)
        Me.PnlBody.Controls.Add(Me.LblBak01)
        Me.PnlBody.Controls.Add(Me.LblDat02)
        Me.PnlBody.Controls.Add(Me.LblBak02)
        Me.PnlBody.Controls.Add(Me.LblDat03)
        Me.PnlBody.Controls.Add(Me.LblBak03)
        Me.PnlBody.Controls.Add(Me.LblDat04)
        Me.PnlBody.Controls.Add(Me.LblBak04)
        Me.PnlBody.Controls.Add(Me.LblDat05)
        Me.PnlBody.Controls.Add(Me.LblBak05)
        Me.PnlBody.Controls.Add(Me.LblDat06)
        Me.PnlBody.Controls.Add(Me.LblBak06)
        Me.PnlBody.Controls.Add(Me.LblDat07)
        Me.PnlBody.Controls.Add(Me.LblBak07)
        Me.PnlBody.Controls.Add(Me.LblDat08)
        Me.PnlBody.Controls.Add(Me.LblBak08)
        Me.PnlBody.Controls.Add(Me.LblDat09)
        Me.PnlBody.Controls.Add(Me.LblBak09)
        Me.PnlBody.Controls.Add(Me.LblDat10)
        Me.PnlBody.Controls.Add(Me.LblBak10)
        Me.PnlBody.Controls.Add(Me.LblDat11)
        Me.PnlBody.Controls.Add(Me.LblBak11)
        Me.PnlBody.Controls.Add(Me.LblDat12)
        Me.PnlBody.Controls.Add(Me.LblBak12)
        Me.PnlBody.Controls.Add(Me.LblDat13)
        Me.PnlBody.Controls.Add(Me.LblBak13)
        Me.PnlBody.Controls.Add(Me.LblDat14)
        Me.PnlBody.Controls.Add(Me.LblBak14)
        Me.PnlBody.Controls.Add(Me.LblBak15)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 103)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(1008, 586)
        Me.PnlBody.TabIndex = 1352
        '
        'TxtDat29
        '
        Me.TxtDat29.BackColor = System.Drawing.Color.White
        Me.TxtDat29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat29.Location = New System.Drawing.Point(830, 393)
        Me.TxtDat29.MaxLength = 8
        Me.TxtDat29.Name = "TxtDat29"
        Me.TxtDat29.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat29.TabIndex = 1354
        Me.TxtDat29.Text = "12345678"
        '
        'LblBak29
        '
        Me.LblBak29.BackColor = System.Drawing.Color.White
        Me.LblBak29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak29.Location = New System.Drawing.Point(819, 387)
        Me.LblBak29.Name = "LblBak29"
        Me.LblBak29.Size = New System.Drawing.Size(96, 28)
        Me.LblBak29.TabIndex = 1356
        '
        'LblDat29
        '
        Me.LblDat29.BackColor = System.Drawing.Color.White
        Me.LblDat29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat29.ForeColor = System.Drawing.Color.Green
        Me.LblDat29.Location = New System.Drawing.Point(551, 387)
        Me.LblDat29.Name = "LblDat29"
        Me.LblDat29.Size = New System.Drawing.Size(269, 28)
        Me.LblDat29.TabIndex = 1355
        Me.LblDat29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat28
        '
        Me.TxtDat28.BackColor = System.Drawing.Color.White
        Me.TxtDat28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat28.Location = New System.Drawing.Point(830, 366)
        Me.TxtDat28.MaxLength = 8
        Me.TxtDat28.Name = "TxtDat28"
        Me.TxtDat28.Size = New System.Drawing.Size(80, 16)
        Me.TxtDat28.TabIndex = 1351
        Me.TxtDat28.Text = "12345678"
        '
        'LblBak28
        '
        Me.LblBak28.BackColor = System.Drawing.Color.White
        Me.LblBak28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBak28.Location = New System.Drawing.Point(819, 360)
        Me.LblBak28.Name = "LblBak28"
        Me.LblBak28.Size = New System.Drawing.Size(96, 28)
        Me.LblBak28.TabIndex = 1353
        '
        'LblDat28
        '
        Me.LblDat28.BackColor = System.Drawing.Color.White
        Me.LblDat28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat28.ForeColor = System.Drawing.Color.Green
        Me.LblDat28.Location = New System.Drawing.Point(551, 360)
        Me.LblDat28.Name = "LblDat28"
        Me.LblDat28.Size = New System.Drawing.Size(269, 28)
        Me.LblDat28.TabIndex = 1352
        Me.LblDat28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "各種単価設定"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'TOTMTANF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.TxtKak)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(100, 5)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTMTANF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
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
