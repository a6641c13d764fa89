Partial Class TOTJB01F
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOTJB01F))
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
        Me.TxtCsr = New System.Windows.Forms.TextBox()
        Me.TxtKak = New System.Windows.Forms.TextBox()
        Me.LblSyr = New System.Windows.Forms.Label()
        Me.LblKey00 = New System.Windows.Forms.Label()
        Me.TxtKey00 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtKey02 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtKey03 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDat00 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtDat02 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtDat05 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbDat00 = New System.Windows.Forms.ComboBox()
        Me.CmbDat03 = New System.Windows.Forms.ComboBox()
        Me.TxtDat10 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtDat09 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbDat02 = New System.Windows.Forms.ComboBox()
        Me.TxtDat08 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CmbDat01 = New System.Windows.Forms.ComboBox()
        Me.TxtDat07 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtDat11 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtDat12 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtKey01 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtDat01 = New System.Windows.Forms.TextBox()
        Me.LblDsp00 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtDat13 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtDat14 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtDat15 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtDat16 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtDat17 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtDat18 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtDat21 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LblDsp03 = New System.Windows.Forms.Label()
        Me.TxtDat22 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtDat23 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtDat24 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtDat25 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtDat26 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtDat27 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtDat29 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtDat30 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtDat31 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtDat33 = New System.Windows.Forms.TextBox()
        Me.TxtDat32 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtKey04 = New System.Windows.Forms.TextBox()
        Me.NendoLbl = New System.Windows.Forms.Label()
        Me.NendoBak = New System.Windows.Forms.Label()
        Me.BtnDat00 = New System.Windows.Forms.Button()
        Me.BtnDat05 = New System.Windows.Forms.Button()
        Me.BtnDat04 = New System.Windows.Forms.Button()
        Me.BtnDat03 = New System.Windows.Forms.Button()
        Me.BtnDat02 = New System.Windows.Forms.Button()
        Me.BtnDat01 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtDat04 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LblDsp01 = New System.Windows.Forms.Label()
        Me.TxtDat20 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TxtDat03 = New System.Windows.Forms.TextBox()
        Me.TxtDat19 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CmbDat04 = New System.Windows.Forms.ComboBox()
        Me.TxtDat28 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TxtDat06 = New System.Windows.Forms.TextBox()
        Me.TxtDtA01 = New System.Windows.Forms.TextBox()
        Me.CmbDtA01 = New System.Windows.Forms.ComboBox()
        Me.TxtDtA00 = New System.Windows.Forms.TextBox()
        Me.CmbDtA00 = New System.Windows.Forms.ComboBox()
        Me.LblDsp02 = New System.Windows.Forms.Label()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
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
        Me.LblSyr.Location = New System.Drawing.Point(917, 9)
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
        Me.LblKey00.ForeColor = System.Drawing.Color.Red
        Me.LblKey00.Location = New System.Drawing.Point(21, 12)
        Me.LblKey00.Name = "LblKey00"
        Me.LblKey00.Size = New System.Drawing.Size(110, 23)
        Me.LblKey00.TabIndex = 1374
        Me.LblKey00.Text = "年　　度"
        Me.LblKey00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKey00
        '
        Me.TxtKey00.BackColor = System.Drawing.Color.White
        Me.TxtKey00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKey00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtKey00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtKey00.Location = New System.Drawing.Point(133, 12)
        Me.TxtKey00.MaxLength = 4
        Me.TxtKey00.Name = "TxtKey00"
        Me.TxtKey00.Size = New System.Drawing.Size(40, 23)
        Me.TxtKey00.TabIndex = 2738
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(21, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 23)
        Me.Label1.TabIndex = 2739
        Me.Label1.Text = "受 付 番 号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKey02
        '
        Me.TxtKey02.BackColor = System.Drawing.Color.White
        Me.TxtKey02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKey02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtKey02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtKey02.Location = New System.Drawing.Point(133, 64)
        Me.TxtKey02.MaxLength = 1
        Me.TxtKey02.Name = "TxtKey02"
        Me.TxtKey02.Size = New System.Drawing.Size(16, 23)
        Me.TxtKey02.TabIndex = 2742
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(21, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 23)
        Me.Label2.TabIndex = 2741
        Me.Label2.Text = "報 酬 区 分"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKey03
        '
        Me.TxtKey03.BackColor = System.Drawing.Color.White
        Me.TxtKey03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKey03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtKey03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtKey03.Location = New System.Drawing.Point(367, 38)
        Me.TxtKey03.MaxLength = 2
        Me.TxtKey03.Name = "TxtKey03"
        Me.TxtKey03.Size = New System.Drawing.Size(24, 23)
        Me.TxtKey03.TabIndex = 2744
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(255, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 23)
        Me.Label3.TabIndex = 2743
        Me.Label3.Text = "登 記 区 分"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat00
        '
        Me.TxtDat00.BackColor = System.Drawing.Color.White
        Me.TxtDat00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat00.Location = New System.Drawing.Point(367, 64)
        Me.TxtDat00.MaxLength = 2
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(24, 23)
        Me.TxtDat00.TabIndex = 2746
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(255, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 23)
        Me.Label4.TabIndex = 2745
        Me.Label4.Text = "集計コード"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat02
        '
        Me.TxtDat02.BackColor = System.Drawing.Color.White
        Me.TxtDat02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat02.Location = New System.Drawing.Point(765, 64)
        Me.TxtDat02.MaxLength = 1
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat02.TabIndex = 2750
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(653, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 23)
        Me.Label6.TabIndex = 2749
        Me.Label6.Text = "法 人 区 分"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat05
        '
        Me.TxtDat05.BackColor = System.Drawing.Color.White
        Me.TxtDat05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat05.Location = New System.Drawing.Point(247, 8)
        Me.TxtDat05.MaxLength = 44
        Me.TxtDat05.Name = "TxtDat05"
        Me.TxtDat05.Size = New System.Drawing.Size(360, 23)
        Me.TxtDat05.TabIndex = 2753
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(21, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 48)
        Me.Label8.TabIndex = 2752
        Me.Label8.Text = "依頼者　氏　名"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat00
        '
        Me.CmbDat00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat00.FormattingEnabled = True
        Me.CmbDat00.Location = New System.Drawing.Point(151, 64)
        Me.CmbDat00.Name = "CmbDat00"
        Me.CmbDat00.Size = New System.Drawing.Size(95, 24)
        Me.CmbDat00.TabIndex = 2754
        Me.CmbDat00.TabStop = False
        '
        'CmbDat03
        '
        Me.CmbDat03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat03.FormattingEnabled = True
        Me.CmbDat03.Location = New System.Drawing.Point(180, 282)
        Me.CmbDat03.Name = "CmbDat03"
        Me.CmbDat03.Size = New System.Drawing.Size(126, 24)
        Me.CmbDat03.TabIndex = 2760
        Me.CmbDat03.TabStop = False
        '
        'TxtDat10
        '
        Me.TxtDat10.BackColor = System.Drawing.Color.White
        Me.TxtDat10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat10.Location = New System.Drawing.Point(164, 99)
        Me.TxtDat10.MaxLength = 8
        Me.TxtDat10.Name = "TxtDat10"
        Me.TxtDat10.Size = New System.Drawing.Size(88, 16)
        Me.TxtDat10.TabIndex = 2759
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(21, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 23)
        Me.Label9.TabIndex = 2758
        Me.Label9.Text = "預　　り　　金"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat09
        '
        Me.TxtDat09.BackColor = System.Drawing.Color.White
        Me.TxtDat09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat09.Location = New System.Drawing.Point(765, 58)
        Me.TxtDat09.MaxLength = 20
        Me.TxtDat09.Name = "TxtDat09"
        Me.TxtDat09.Size = New System.Drawing.Size(154, 23)
        Me.TxtDat09.TabIndex = 2756
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(653, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 23)
        Me.Label11.TabIndex = 2755
        Me.Label11.Text = "電 話 番 号"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat02
        '
        Me.CmbDat02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat02.FormattingEnabled = True
        Me.CmbDat02.Location = New System.Drawing.Point(783, 64)
        Me.CmbDat02.Name = "CmbDat02"
        Me.CmbDat02.Size = New System.Drawing.Size(125, 24)
        Me.CmbDat02.TabIndex = 2763
        Me.CmbDat02.TabStop = False
        '
        'TxtDat08
        '
        Me.TxtDat08.BackColor = System.Drawing.Color.White
        Me.TxtDat08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat08.Location = New System.Drawing.Point(161, 58)
        Me.TxtDat08.MaxLength = 60
        Me.TxtDat08.Name = "TxtDat08"
        Me.TxtDat08.Size = New System.Drawing.Size(490, 23)
        Me.TxtDat08.TabIndex = 2762
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(21, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(138, 23)
        Me.Label12.TabIndex = 2761
        Me.Label12.Text = "物　件　所　在"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat01
        '
        Me.CmbDat01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat01.FormattingEnabled = True
        Me.CmbDat01.Location = New System.Drawing.Point(783, 38)
        Me.CmbDat01.Name = "CmbDat01"
        Me.CmbDat01.Size = New System.Drawing.Size(125, 24)
        Me.CmbDat01.TabIndex = 2766
        Me.CmbDat01.TabStop = False
        '
        'TxtDat07
        '
        Me.TxtDat07.BackColor = System.Drawing.Color.White
        Me.TxtDat07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat07.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TxtDat07.Location = New System.Drawing.Point(765, 33)
        Me.TxtDat07.MaxLength = 18
        Me.TxtDat07.Name = "TxtDat07"
        Me.TxtDat07.Size = New System.Drawing.Size(154, 23)
        Me.TxtDat07.TabIndex = 2765
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(653, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 23)
        Me.Label13.TabIndex = 2764
        Me.Label13.Text = "フ リ ガ ナ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat11
        '
        Me.TxtDat11.BackColor = System.Drawing.Color.White
        Me.TxtDat11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat11.Location = New System.Drawing.Point(161, 121)
        Me.TxtDat11.MaxLength = 8
        Me.TxtDat11.Name = "TxtDat11"
        Me.TxtDat11.Size = New System.Drawing.Size(120, 23)
        Me.TxtDat11.TabIndex = 2768
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(21, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(138, 23)
        Me.Label14.TabIndex = 2767
        Me.Label14.Text = "受 託 年 月 日"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat12
        '
        Me.TxtDat12.BackColor = System.Drawing.Color.White
        Me.TxtDat12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat12.Location = New System.Drawing.Point(161, 146)
        Me.TxtDat12.MaxLength = 8
        Me.TxtDat12.Name = "TxtDat12"
        Me.TxtDat12.Size = New System.Drawing.Size(120, 23)
        Me.TxtDat12.TabIndex = 2771
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(21, 146)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(138, 23)
        Me.Label15.TabIndex = 2770
        Me.Label15.Text = "申 請 年 月 日"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKey01
        '
        Me.TxtKey01.BackColor = System.Drawing.Color.White
        Me.TxtKey01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKey01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtKey01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtKey01.Location = New System.Drawing.Point(133, 38)
        Me.TxtKey01.MaxLength = 5
        Me.TxtKey01.Name = "TxtKey01"
        Me.TxtKey01.Size = New System.Drawing.Size(50, 23)
        Me.TxtKey01.TabIndex = 2779
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(653, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 23)
        Me.Label5.TabIndex = 2747
        Me.Label5.Text = "地 域 区 分"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat01
        '
        Me.TxtDat01.BackColor = System.Drawing.Color.White
        Me.TxtDat01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat01.Location = New System.Drawing.Point(765, 38)
        Me.TxtDat01.MaxLength = 1
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat01.TabIndex = 2748
        '
        'LblDsp00
        '
        Me.LblDsp00.BackColor = System.Drawing.Color.White
        Me.LblDsp00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp00.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp00.Location = New System.Drawing.Point(392, 64)
        Me.LblDsp00.Name = "LblDsp00"
        Me.LblDsp00.Size = New System.Drawing.Size(250, 23)
        Me.LblDsp00.TabIndex = 2781
        Me.LblDsp00.Text = "Label16"
        Me.LblDsp00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(161, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 23)
        Me.Label7.TabIndex = 2782
        Me.Label7.Text = "円"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat13
        '
        Me.TxtDat13.BackColor = System.Drawing.Color.White
        Me.TxtDat13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat13.Location = New System.Drawing.Point(161, 171)
        Me.TxtDat13.MaxLength = 8
        Me.TxtDat13.Name = "TxtDat13"
        Me.TxtDat13.Size = New System.Drawing.Size(120, 23)
        Me.TxtDat13.TabIndex = 2784
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(21, 171)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 23)
        Me.Label10.TabIndex = 2783
        Me.Label10.Text = "受 領 年 月 日"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat14
        '
        Me.TxtDat14.BackColor = System.Drawing.Color.White
        Me.TxtDat14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat14.Location = New System.Drawing.Point(161, 196)
        Me.TxtDat14.MaxLength = 8
        Me.TxtDat14.Name = "TxtDat14"
        Me.TxtDat14.Size = New System.Drawing.Size(120, 23)
        Me.TxtDat14.TabIndex = 2786
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(21, 196)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(138, 23)
        Me.Label16.TabIndex = 2785
        Me.Label16.Text = "引 渡 年 月 日"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat15
        '
        Me.TxtDat15.BackColor = System.Drawing.Color.White
        Me.TxtDat15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat15.Location = New System.Drawing.Point(161, 221)
        Me.TxtDat15.MaxLength = 8
        Me.TxtDat15.Name = "TxtDat15"
        Me.TxtDat15.Size = New System.Drawing.Size(120, 23)
        Me.TxtDat15.TabIndex = 2788
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(21, 221)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(138, 23)
        Me.Label17.TabIndex = 2787
        Me.Label17.Text = "請求書　発行日"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat16
        '
        Me.TxtDat16.BackColor = System.Drawing.Color.White
        Me.TxtDat16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat16.Location = New System.Drawing.Point(161, 246)
        Me.TxtDat16.MaxLength = 8
        Me.TxtDat16.Name = "TxtDat16"
        Me.TxtDat16.Size = New System.Drawing.Size(120, 23)
        Me.TxtDat16.TabIndex = 2790
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(21, 246)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(138, 23)
        Me.Label18.TabIndex = 2789
        Me.Label18.Text = "代 金 受 領 日"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat17
        '
        Me.TxtDat17.BackColor = System.Drawing.Color.White
        Me.TxtDat17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat17.Location = New System.Drawing.Point(161, 282)
        Me.TxtDat17.MaxLength = 1
        Me.TxtDat17.Name = "TxtDat17"
        Me.TxtDat17.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat17.TabIndex = 2792
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(21, 282)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(138, 23)
        Me.Label19.TabIndex = 2791
        Me.Label19.Text = "消 費 税 区 分"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat18
        '
        Me.TxtDat18.BackColor = System.Drawing.Color.White
        Me.TxtDat18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat18.Location = New System.Drawing.Point(161, 307)
        Me.TxtDat18.MaxLength = 4
        Me.TxtDat18.Name = "TxtDat18"
        Me.TxtDat18.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat18.TabIndex = 2794
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(21, 307)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(138, 23)
        Me.Label20.TabIndex = 2793
        Me.Label20.Text = "消　費　税　率"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(204, 311)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 16)
        Me.Label21.TabIndex = 2795
        Me.Label21.Text = "％"
        '
        'TxtDat21
        '
        Me.TxtDat21.BackColor = System.Drawing.Color.White
        Me.TxtDat21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat21.Location = New System.Drawing.Point(485, 151)
        Me.TxtDat21.MaxLength = 5
        Me.TxtDat21.Name = "TxtDat21"
        Me.TxtDat21.Size = New System.Drawing.Size(50, 23)
        Me.TxtDat21.TabIndex = 2797
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(323, 151)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 23)
        Me.Label22.TabIndex = 2796
        Me.Label22.Text = "紹　介　者"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp03
        '
        Me.LblDsp03.BackColor = System.Drawing.Color.White
        Me.LblDsp03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp03.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp03.Location = New System.Drawing.Point(536, 151)
        Me.LblDsp03.Name = "LblDsp03"
        Me.LblDsp03.Size = New System.Drawing.Size(290, 22)
        Me.LblDsp03.TabIndex = 2798
        Me.LblDsp03.Text = "Label16"
        Me.LblDsp03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat22
        '
        Me.TxtDat22.AcceptsReturn = True
        Me.TxtDat22.BackColor = System.Drawing.Color.White
        Me.TxtDat22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat22.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat22.Location = New System.Drawing.Point(485, 196)
        Me.TxtDat22.MaxLength = 160
        Me.TxtDat22.Multiline = True
        Me.TxtDat22.Name = "TxtDat22"
        Me.TxtDat22.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDat22.Size = New System.Drawing.Size(490, 46)
        Me.TxtDat22.TabIndex = 2800
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(323, 196)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 46)
        Me.Label24.TabIndex = 2799
        Me.Label24.Text = "備　　　　考"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat23
        '
        Me.TxtDat23.BackColor = System.Drawing.Color.White
        Me.TxtDat23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat23.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat23.Location = New System.Drawing.Point(485, 250)
        Me.TxtDat23.MaxLength = 60
        Me.TxtDat23.Name = "TxtDat23"
        Me.TxtDat23.Size = New System.Drawing.Size(490, 23)
        Me.TxtDat23.TabIndex = 2802
        Me.TxtDat23.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(350, 250)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(133, 23)
        Me.Label25.TabIndex = 2801
        Me.Label25.Text = " 調 査 業 務"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat24
        '
        Me.TxtDat24.BackColor = System.Drawing.Color.White
        Me.TxtDat24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat24.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat24.Location = New System.Drawing.Point(485, 275)
        Me.TxtDat24.MaxLength = 60
        Me.TxtDat24.Name = "TxtDat24"
        Me.TxtDat24.Size = New System.Drawing.Size(490, 23)
        Me.TxtDat24.TabIndex = 2804
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(350, 275)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(133, 23)
        Me.Label26.TabIndex = 2803
        Me.Label26.Text = " 測 量 業 務"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat25
        '
        Me.TxtDat25.BackColor = System.Drawing.Color.White
        Me.TxtDat25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat25.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat25.Location = New System.Drawing.Point(485, 300)
        Me.TxtDat25.MaxLength = 60
        Me.TxtDat25.Name = "TxtDat25"
        Me.TxtDat25.Size = New System.Drawing.Size(490, 23)
        Me.TxtDat25.TabIndex = 2806
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(350, 300)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(133, 23)
        Me.Label27.TabIndex = 2805
        Me.Label27.Text = " 申請手続業務"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat26
        '
        Me.TxtDat26.BackColor = System.Drawing.Color.White
        Me.TxtDat26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat26.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat26.Location = New System.Drawing.Point(485, 325)
        Me.TxtDat26.MaxLength = 60
        Me.TxtDat26.Name = "TxtDat26"
        Me.TxtDat26.Size = New System.Drawing.Size(490, 23)
        Me.TxtDat26.TabIndex = 2808
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(350, 325)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(133, 23)
        Me.Label28.TabIndex = 2807
        Me.Label28.Text = " 書類の作成等"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat27
        '
        Me.TxtDat27.BackColor = System.Drawing.Color.White
        Me.TxtDat27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat27.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat27.Location = New System.Drawing.Point(485, 350)
        Me.TxtDat27.MaxLength = 60
        Me.TxtDat27.Name = "TxtDat27"
        Me.TxtDat27.Size = New System.Drawing.Size(490, 23)
        Me.TxtDat27.TabIndex = 2810
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(350, 350)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(133, 23)
        Me.Label29.TabIndex = 2809
        Me.Label29.Text = " 附　則　１"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat29
        '
        Me.TxtDat29.BackColor = System.Drawing.Color.White
        Me.TxtDat29.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat29.Location = New System.Drawing.Point(345, 405)
        Me.TxtDat29.MaxLength = 8
        Me.TxtDat29.Name = "TxtDat29"
        Me.TxtDat29.Size = New System.Drawing.Size(72, 23)
        Me.TxtDat29.TabIndex = 2812
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(243, 405)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 23)
        Me.Label30.TabIndex = 2811
        Me.Label30.Text = "受託番号１"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat30
        '
        Me.TxtDat30.BackColor = System.Drawing.Color.White
        Me.TxtDat30.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat30.Location = New System.Drawing.Point(523, 405)
        Me.TxtDat30.MaxLength = 8
        Me.TxtDat30.Name = "TxtDat30"
        Me.TxtDat30.Size = New System.Drawing.Size(72, 23)
        Me.TxtDat30.TabIndex = 2814
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(421, 405)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 23)
        Me.Label31.TabIndex = 2813
        Me.Label31.Text = "受託番号２"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat31
        '
        Me.TxtDat31.BackColor = System.Drawing.Color.White
        Me.TxtDat31.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat31.Location = New System.Drawing.Point(624, 405)
        Me.TxtDat31.MaxLength = 8
        Me.TxtDat31.Name = "TxtDat31"
        Me.TxtDat31.Size = New System.Drawing.Size(72, 23)
        Me.TxtDat31.TabIndex = 2815
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(598, 410)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 16)
        Me.Label32.TabIndex = 2816
        Me.Label32.Text = "～"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(878, 410)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 16)
        Me.Label33.TabIndex = 2820
        Me.Label33.Text = "～"
        '
        'TxtDat33
        '
        Me.TxtDat33.BackColor = System.Drawing.Color.White
        Me.TxtDat33.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat33.Location = New System.Drawing.Point(903, 405)
        Me.TxtDat33.MaxLength = 8
        Me.TxtDat33.Name = "TxtDat33"
        Me.TxtDat33.Size = New System.Drawing.Size(72, 23)
        Me.TxtDat33.TabIndex = 2819
        '
        'TxtDat32
        '
        Me.TxtDat32.BackColor = System.Drawing.Color.White
        Me.TxtDat32.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat32.Location = New System.Drawing.Point(803, 405)
        Me.TxtDat32.MaxLength = 8
        Me.TxtDat32.Name = "TxtDat32"
        Me.TxtDat32.Size = New System.Drawing.Size(72, 23)
        Me.TxtDat32.TabIndex = 2818
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(701, 405)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 23)
        Me.Label34.TabIndex = 2817
        Me.Label34.Text = "受託番号３"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKey04
        '
        Me.TxtKey04.BackColor = System.Drawing.Color.White
        Me.TxtKey04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKey04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKey04.ForeColor = System.Drawing.Color.Black
        Me.TxtKey04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtKey04.Location = New System.Drawing.Point(397, 42)
        Me.TxtKey04.MaxLength = 30
        Me.TxtKey04.Name = "TxtKey04"
        Me.TxtKey04.Size = New System.Drawing.Size(240, 16)
        Me.TxtKey04.TabIndex = 2821
        '
        'NendoLbl
        '
        Me.NendoLbl.BackColor = System.Drawing.Color.Red
        Me.NendoLbl.ForeColor = System.Drawing.Color.White
        Me.NendoLbl.Location = New System.Drawing.Point(185, 13)
        Me.NendoLbl.Name = "NendoLbl"
        Me.NendoLbl.Size = New System.Drawing.Size(93, 19)
        Me.NendoLbl.TabIndex = 2822
        Me.NendoLbl.Text = "年度更新済"
        Me.NendoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NendoBak
        '
        Me.NendoBak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NendoBak.Location = New System.Drawing.Point(182, 10)
        Me.NendoBak.Name = "NendoBak"
        Me.NendoBak.Size = New System.Drawing.Size(101, 25)
        Me.NendoBak.TabIndex = 2823
        '
        'BtnDat00
        '
        Me.BtnDat00.AccessibleDescription = ""
        Me.BtnDat00.Image = CType(resources.GetObject("BtnDat00.Image"), System.Drawing.Image)
        Me.BtnDat00.Location = New System.Drawing.Point(283, 121)
        Me.BtnDat00.Name = "BtnDat00"
        Me.BtnDat00.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat00.TabIndex = 2824
        Me.BtnDat00.TabStop = False
        Me.BtnDat00.UseVisualStyleBackColor = True
        '
        'BtnDat05
        '
        Me.BtnDat05.Image = CType(resources.GetObject("BtnDat05.Image"), System.Drawing.Image)
        Me.BtnDat05.Location = New System.Drawing.Point(283, 246)
        Me.BtnDat05.Name = "BtnDat05"
        Me.BtnDat05.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat05.TabIndex = 2827
        Me.BtnDat05.TabStop = False
        Me.BtnDat05.UseVisualStyleBackColor = True
        '
        'BtnDat04
        '
        Me.BtnDat04.Image = CType(resources.GetObject("BtnDat04.Image"), System.Drawing.Image)
        Me.BtnDat04.Location = New System.Drawing.Point(283, 221)
        Me.BtnDat04.Name = "BtnDat04"
        Me.BtnDat04.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat04.TabIndex = 2828
        Me.BtnDat04.TabStop = False
        Me.BtnDat04.UseVisualStyleBackColor = True
        '
        'BtnDat03
        '
        Me.BtnDat03.Image = CType(resources.GetObject("BtnDat03.Image"), System.Drawing.Image)
        Me.BtnDat03.Location = New System.Drawing.Point(283, 196)
        Me.BtnDat03.Name = "BtnDat03"
        Me.BtnDat03.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat03.TabIndex = 2829
        Me.BtnDat03.TabStop = False
        Me.BtnDat03.UseVisualStyleBackColor = True
        '
        'BtnDat02
        '
        Me.BtnDat02.Image = CType(resources.GetObject("BtnDat02.Image"), System.Drawing.Image)
        Me.BtnDat02.Location = New System.Drawing.Point(283, 171)
        Me.BtnDat02.Name = "BtnDat02"
        Me.BtnDat02.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat02.TabIndex = 2830
        Me.BtnDat02.TabStop = False
        Me.BtnDat02.UseVisualStyleBackColor = True
        '
        'BtnDat01
        '
        Me.BtnDat01.Image = CType(resources.GetObject("BtnDat01.Image"), System.Drawing.Image)
        Me.BtnDat01.Location = New System.Drawing.Point(283, 146)
        Me.BtnDat01.Name = "BtnDat01"
        Me.BtnDat01.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat01.TabIndex = 2831
        Me.BtnDat01.TabStop = False
        Me.BtnDat01.UseVisualStyleBackColor = True
        '
        'TxtDat04
        '
        Me.TxtDat04.BackColor = System.Drawing.Color.White
        Me.TxtDat04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat04.Location = New System.Drawing.Point(609, 33)
        Me.TxtDat04.MaxLength = 4
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(42, 23)
        Me.TxtDat04.TabIndex = 2832
        Me.TxtDat04.Text = "殿"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(392, 38)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(250, 23)
        Me.Label35.TabIndex = 2834
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Label36.Location = New System.Drawing.Point(325, 180)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(371, 14)
        Me.Label36.TabIndex = 2835
        Me.Label36.Text = "備考，摘要は、請求書，領収書，見積書に印字されます。"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(323, 250)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(25, 147)
        Me.Label37.TabIndex = 2836
        Me.Label37.Text = "摘　  要"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp01
        '
        Me.LblDsp01.BackColor = System.Drawing.Color.White
        Me.LblDsp01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp01.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp01.Location = New System.Drawing.Point(510, 95)
        Me.LblDsp01.Name = "LblDsp01"
        Me.LblDsp01.Size = New System.Drawing.Size(316, 24)
        Me.LblDsp01.TabIndex = 2843
        Me.LblDsp01.Text = "山川　次郎"
        Me.LblDsp01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat20
        '
        Me.TxtDat20.BackColor = System.Drawing.Color.White
        Me.TxtDat20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat20.Location = New System.Drawing.Point(485, 95)
        Me.TxtDat20.MaxLength = 2
        Me.TxtDat20.Name = "TxtDat20"
        Me.TxtDat20.Size = New System.Drawing.Size(24, 23)
        Me.TxtDat20.TabIndex = 2842
        Me.TxtDat20.Text = "01"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(323, 95)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 49)
        Me.Label39.TabIndex = 2841
        Me.Label39.Text = "差 出 人 設 定"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(255, 98)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 19)
        Me.Label38.TabIndex = 2844
        Me.Label38.Text = "円"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDat03
        '
        Me.TxtDat03.BackColor = System.Drawing.Color.White
        Me.TxtDat03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat03.Location = New System.Drawing.Point(247, 33)
        Me.TxtDat03.MaxLength = 44
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(360, 23)
        Me.TxtDat03.TabIndex = 2845
        '
        'TxtDat19
        '
        Me.TxtDat19.BackColor = System.Drawing.Color.White
        Me.TxtDat19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat19.Location = New System.Drawing.Point(161, 331)
        Me.TxtDat19.MaxLength = 1
        Me.TxtDat19.Name = "TxtDat19"
        Me.TxtDat19.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat19.TabIndex = 2848
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(21, 331)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(138, 23)
        Me.Label40.TabIndex = 2847
        Me.Label40.Text = "消費税端数処理"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat04
        '
        Me.CmbDat04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat04.FormattingEnabled = True
        Me.CmbDat04.Location = New System.Drawing.Point(180, 331)
        Me.CmbDat04.Name = "CmbDat04"
        Me.CmbDat04.Size = New System.Drawing.Size(126, 24)
        Me.CmbDat04.TabIndex = 2846
        Me.CmbDat04.TabStop = False
        '
        'TxtDat28
        '
        Me.TxtDat28.BackColor = System.Drawing.Color.White
        Me.TxtDat28.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat28.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat28.Location = New System.Drawing.Point(485, 374)
        Me.TxtDat28.MaxLength = 60
        Me.TxtDat28.Name = "TxtDat28"
        Me.TxtDat28.Size = New System.Drawing.Size(490, 23)
        Me.TxtDat28.TabIndex = 2850
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.Location = New System.Drawing.Point(350, 374)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(133, 23)
        Me.Label41.TabIndex = 2849
        Me.Label41.Text = " 附　則　２"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat06
        '
        Me.TxtDat06.BackColor = System.Drawing.Color.White
        Me.TxtDat06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat06.Location = New System.Drawing.Point(609, 8)
        Me.TxtDat06.MaxLength = 4
        Me.TxtDat06.Name = "TxtDat06"
        Me.TxtDat06.Size = New System.Drawing.Size(42, 23)
        Me.TxtDat06.TabIndex = 2851
        Me.TxtDat06.Text = "殿"
        '
        'TxtDtA01
        '
        Me.TxtDtA01.BackColor = System.Drawing.Color.White
        Me.TxtDtA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA01.Location = New System.Drawing.Point(161, 8)
        Me.TxtDtA01.MaxLength = 1
        Me.TxtDtA01.Name = "TxtDtA01"
        Me.TxtDtA01.Size = New System.Drawing.Size(16, 23)
        Me.TxtDtA01.TabIndex = 2853
        Me.TxtDtA01.TabStop = False
        '
        'CmbDtA01
        '
        Me.CmbDtA01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDtA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbDtA01.FormattingEnabled = True
        Me.CmbDtA01.Location = New System.Drawing.Point(179, 8)
        Me.CmbDtA01.Name = "CmbDtA01"
        Me.CmbDtA01.Size = New System.Drawing.Size(66, 21)
        Me.CmbDtA01.TabIndex = 2852
        Me.CmbDtA01.TabStop = False
        '
        'TxtDtA00
        '
        Me.TxtDtA00.BackColor = System.Drawing.Color.White
        Me.TxtDtA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA00.Location = New System.Drawing.Point(161, 33)
        Me.TxtDtA00.MaxLength = 1
        Me.TxtDtA00.Name = "TxtDtA00"
        Me.TxtDtA00.Size = New System.Drawing.Size(16, 23)
        Me.TxtDtA00.TabIndex = 2855
        Me.TxtDtA00.TabStop = False
        '
        'CmbDtA00
        '
        Me.CmbDtA00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDtA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbDtA00.FormattingEnabled = True
        Me.CmbDtA00.Location = New System.Drawing.Point(179, 33)
        Me.CmbDtA00.Name = "CmbDtA00"
        Me.CmbDtA00.Size = New System.Drawing.Size(66, 21)
        Me.CmbDtA00.TabIndex = 2854
        Me.CmbDtA00.TabStop = False
        '
        'LblDsp02
        '
        Me.LblDsp02.BackColor = System.Drawing.Color.White
        Me.LblDsp02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp02.ForeColor = System.Drawing.Color.Blue
        Me.LblDsp02.Location = New System.Drawing.Point(510, 121)
        Me.LblDsp02.Name = "LblDsp02"
        Me.LblDsp02.Size = New System.Drawing.Size(316, 24)
        Me.LblDsp02.TabIndex = 2856
        Me.LblDsp02.Text = "山川　次郎"
        Me.LblDsp02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlTop
        '
        Me.PnlTop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlTop.Controls.Add(Me.Label2)
        Me.PnlTop.Controls.Add(Me.LblSyr)
        Me.PnlTop.Controls.Add(Me.LblKey00)
        Me.PnlTop.Controls.Add(Me.TxtKey00)
        Me.PnlTop.Controls.Add(Me.Label1)
        Me.PnlTop.Controls.Add(Me.TxtKey02)
        Me.PnlTop.Controls.Add(Me.Label3)
        Me.PnlTop.Controls.Add(Me.TxtKey03)
        Me.PnlTop.Controls.Add(Me.Label4)
        Me.PnlTop.Controls.Add(Me.TxtDat00)
        Me.PnlTop.Controls.Add(Me.Label5)
        Me.PnlTop.Controls.Add(Me.TxtDat01)
        Me.PnlTop.Controls.Add(Me.Label6)
        Me.PnlTop.Controls.Add(Me.TxtDat02)
        Me.PnlTop.Controls.Add(Me.CmbDat00)
        Me.PnlTop.Controls.Add(Me.CmbDat02)
        Me.PnlTop.Controls.Add(Me.CmbDat01)
        Me.PnlTop.Controls.Add(Me.TxtKey01)
        Me.PnlTop.Controls.Add(Me.TxtKey04)
        Me.PnlTop.Controls.Add(Me.LblDsp00)
        Me.PnlTop.Controls.Add(Me.Label35)
        Me.PnlTop.Controls.Add(Me.NendoLbl)
        Me.PnlTop.Controls.Add(Me.NendoBak)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 58)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1008, 94)
        Me.PnlTop.TabIndex = 2857
        '
        'PnlBody
        '
        Me.PnlBody.AutoScroll = True
        Me.PnlBody.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlBody.Controls.Add(Me.Label8)
        Me.PnlBody.Controls.Add(Me.TxtDat05)
        Me.PnlBody.Controls.Add(Me.LblDsp02)
        Me.PnlBody.Controls.Add(Me.Label11)
        Me.PnlBody.Controls.Add(Me.TxtDtA00)
        Me.PnlBody.Controls.Add(Me.TxtDat09)
        Me.PnlBody.Controls.Add(Me.CmbDtA00)
        Me.PnlBody.Controls.Add(Me.Label9)
        Me.PnlBody.Controls.Add(Me.TxtDtA01)
        Me.PnlBody.Controls.Add(Me.CmbDat03)
        Me.PnlBody.Controls.Add(Me.CmbDtA01)
        Me.PnlBody.Controls.Add(Me.Label12)
        Me.PnlBody.Controls.Add(Me.TxtDat06)
        Me.PnlBody.Controls.Add(Me.TxtDat08)
        Me.PnlBody.Controls.Add(Me.TxtDat28)
        Me.PnlBody.Controls.Add(Me.Label13)
        Me.PnlBody.Controls.Add(Me.Label41)
        Me.PnlBody.Controls.Add(Me.TxtDat07)
        Me.PnlBody.Controls.Add(Me.TxtDat19)
        Me.PnlBody.Controls.Add(Me.Label14)
        Me.PnlBody.Controls.Add(Me.Label40)
        Me.PnlBody.Controls.Add(Me.TxtDat11)
        Me.PnlBody.Controls.Add(Me.CmbDat04)
        Me.PnlBody.Controls.Add(Me.Label15)
        Me.PnlBody.Controls.Add(Me.TxtDat03)
        Me.PnlBody.Controls.Add(Me.TxtDat12)
        Me.PnlBody.Controls.Add(Me.Label38)
        Me.PnlBody.Controls.Add(Me.LblDsp01)
        Me.PnlBody.Controls.Add(Me.Label10)
        Me.PnlBody.Controls.Add(Me.TxtDat20)
        Me.PnlBody.Controls.Add(Me.TxtDat13)
        Me.PnlBody.Controls.Add(Me.Label39)
        Me.PnlBody.Controls.Add(Me.Label16)
        Me.PnlBody.Controls.Add(Me.Label37)
        Me.PnlBody.Controls.Add(Me.TxtDat14)
        Me.PnlBody.Controls.Add(Me.Label36)
        Me.PnlBody.Controls.Add(Me.Label17)
        Me.PnlBody.Controls.Add(Me.TxtDat10)
        Me.PnlBody.Controls.Add(Me.TxtDat15)
        Me.PnlBody.Controls.Add(Me.TxtDat04)
        Me.PnlBody.Controls.Add(Me.Label18)
        Me.PnlBody.Controls.Add(Me.BtnDat01)
        Me.PnlBody.Controls.Add(Me.TxtDat16)
        Me.PnlBody.Controls.Add(Me.BtnDat02)
        Me.PnlBody.Controls.Add(Me.Label19)
        Me.PnlBody.Controls.Add(Me.BtnDat03)
        Me.PnlBody.Controls.Add(Me.TxtDat17)
        Me.PnlBody.Controls.Add(Me.BtnDat04)
        Me.PnlBody.Controls.Add(Me.Label20)
        Me.PnlBody.Controls.Add(Me.BtnDat05)
        Me.PnlBody.Controls.Add(Me.TxtDat18)
        Me.PnlBody.Controls.Add(Me.BtnDat00)
        Me.PnlBody.Controls.Add(Me.Label21)
        Me.PnlBody.Controls.Add(Me.Label33)
        Me.PnlBody.Controls.Add(Me.Label22)
        Me.PnlBody.Controls.Add(Me.TxtDat33)
        Me.PnlBody.Controls.Add(Me.TxtDat21)
        Me.PnlBody.Controls.Add(Me.TxtDat32)
        Me.PnlBody.Controls.Add(Me.LblDsp03)
        Me.PnlBody.Controls.Add(Me.Label34)
        Me.PnlBody.Controls.Add(Me.Label24)
        Me.PnlBody.Controls.Add(Me.Label32)
        Me.PnlBody.Controls.Add(Me.TxtDat22)
        Me.PnlBody.Controls.Add(Me.TxtDat31)
        Me.PnlBody.Controls.Add(Me.Label25)
        Me.PnlBody.Controls.Add(Me.TxtDat30)
        Me.PnlBody.Controls.Add(Me.TxtDat23)
        Me.PnlBody.Controls.Add(Me.Label31)
        Me.PnlBody.Controls.Add(Me.Label26)
        Me.PnlBody.Controls.Add(Me.TxtDat29)
        Me.PnlBody.Controls.Add(Me.TxtDat24)
        Me.PnlBody.Controls.Add(Me.Label30)
        Me.PnlBody.Controls.Add(Me.Label27)
        Me.PnlBody.Controls.Add(Me.TxtDat27)
        Me.PnlBody.Controls.Add(Me.TxtDat25)
        Me.PnlBody.Controls.Add(Me.Label29)
        Me.PnlBody.Controls.Add(Me.Label28)
        Me.PnlBody.Controls.Add(Me.TxtDat26)
        Me.PnlBody.Controls.Add(Me.Label7)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 152)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(1008, 438)
        Me.PnlBody.TabIndex = 2858
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（基本事項）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'TOTJB01F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.TxtCsr)
        Me.Controls.Add(Me.TxtKak)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTJB01F"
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
