Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm))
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
        Me.NextTextBox = New System.Windows.Forms.TextBox()
        Me.CmdFky10 = New System.Windows.Forms.Button()
        Me.CmdFky4 = New System.Windows.Forms.Button()
        Me.CmdFky9 = New System.Windows.Forms.Button()
        Me.CmdFky5 = New System.Windows.Forms.Button()
        Me.CmdFky8 = New System.Windows.Forms.Button()
        Me.CmdFky6 = New System.Windows.Forms.Button()
        Me.CmdFky7 = New System.Windows.Forms.Button()
        Me.KakTextBox = New System.Windows.Forms.TextBox()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblDpA00 = New System.Windows.Forms.Label()
        Me.LblDpA02 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblDpA01 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtTa104 = New System.Windows.Forms.TextBox()
        Me.TxtTa103 = New System.Windows.Forms.TextBox()
        Me.TxtTa102 = New System.Windows.Forms.TextBox()
        Me.TxtTa101 = New System.Windows.Forms.TextBox()
        Me.TxtTa100 = New System.Windows.Forms.TextBox()
        Me.LblBa104 = New System.Windows.Forms.Label()
        Me.LblBa103 = New System.Windows.Forms.Label()
        Me.LblBa102 = New System.Windows.Forms.Label()
        Me.LblBa101 = New System.Windows.Forms.Label()
        Me.LblBa100 = New System.Windows.Forms.Label()
        Me.VSBar3 = New System.Windows.Forms.VScrollBar()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblDtC04 = New System.Windows.Forms.Label()
        Me.LblDtC03 = New System.Windows.Forms.Label()
        Me.LblDtC02 = New System.Windows.Forms.Label()
        Me.GroupCLabel1 = New System.Windows.Forms.Label()
        Me.GroupCLabel0 = New System.Windows.Forms.Label()
        Me.TxtTc204 = New System.Windows.Forms.TextBox()
        Me.TxtTc104 = New System.Windows.Forms.TextBox()
        Me.TxtTc004 = New System.Windows.Forms.TextBox()
        Me.TxtTc203 = New System.Windows.Forms.TextBox()
        Me.TxtTc103 = New System.Windows.Forms.TextBox()
        Me.TxtTc003 = New System.Windows.Forms.TextBox()
        Me.TxtTc202 = New System.Windows.Forms.TextBox()
        Me.TxtTc102 = New System.Windows.Forms.TextBox()
        Me.TxtTc002 = New System.Windows.Forms.TextBox()
        Me.TxtTc201 = New System.Windows.Forms.TextBox()
        Me.TxtTc101 = New System.Windows.Forms.TextBox()
        Me.TxtTc001 = New System.Windows.Forms.TextBox()
        Me.TxtTc200 = New System.Windows.Forms.TextBox()
        Me.TxtTc100 = New System.Windows.Forms.TextBox()
        Me.TxtTc000 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.VSBar2 = New System.Windows.Forms.VScrollBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBLabel4 = New System.Windows.Forms.Label()
        Me.GroupBLabel3 = New System.Windows.Forms.Label()
        Me.GroupBLabel2 = New System.Windows.Forms.Label()
        Me.GroupBLabel1 = New System.Windows.Forms.Label()
        Me.GroupBLabel0 = New System.Windows.Forms.Label()
        Me.TxtTb204 = New System.Windows.Forms.TextBox()
        Me.TxtTb104 = New System.Windows.Forms.TextBox()
        Me.TxtTb004 = New System.Windows.Forms.TextBox()
        Me.TxtTb203 = New System.Windows.Forms.TextBox()
        Me.TxtTb103 = New System.Windows.Forms.TextBox()
        Me.TxtTb003 = New System.Windows.Forms.TextBox()
        Me.TxtTb202 = New System.Windows.Forms.TextBox()
        Me.TxtTb102 = New System.Windows.Forms.TextBox()
        Me.TxtTb002 = New System.Windows.Forms.TextBox()
        Me.TxtTb201 = New System.Windows.Forms.TextBox()
        Me.TxtTb101 = New System.Windows.Forms.TextBox()
        Me.TxtTb001 = New System.Windows.Forms.TextBox()
        Me.TxtTb200 = New System.Windows.Forms.TextBox()
        Me.TxtTb100 = New System.Windows.Forms.TextBox()
        Me.TxtTb000 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.VSBar1 = New System.Windows.Forms.VScrollBar()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupALabel4 = New System.Windows.Forms.Label()
        Me.GroupALabel3 = New System.Windows.Forms.Label()
        Me.GroupALabel2 = New System.Windows.Forms.Label()
        Me.GroupALabel1 = New System.Windows.Forms.Label()
        Me.GroupALabel0 = New System.Windows.Forms.Label()
        Me.BtnSansyo = New System.Windows.Forms.Button()
        Me.TxtTa204 = New System.Windows.Forms.TextBox()
        Me.TxtTa004 = New System.Windows.Forms.TextBox()
        Me.TxtTa203 = New System.Windows.Forms.TextBox()
        Me.TxtTa003 = New System.Windows.Forms.TextBox()
        Me.TxtTa202 = New System.Windows.Forms.TextBox()
        Me.TxtTa002 = New System.Windows.Forms.TextBox()
        Me.TxtTa201 = New System.Windows.Forms.TextBox()
        Me.TxtTa001 = New System.Windows.Forms.TextBox()
        Me.TxtTa200 = New System.Windows.Forms.TextBox()
        Me.TxtTa000 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BaseLabel004 = New System.Windows.Forms.Label()
        Me.BaseLabel003 = New System.Windows.Forms.Label()
        Me.BaseLabel002 = New System.Windows.Forms.Label()
        Me.BaseLabel001 = New System.Windows.Forms.Label()
        Me.BaseLabel000 = New System.Windows.Forms.Label()
        Me.LblBa204 = New System.Windows.Forms.Label()
        Me.LblBa203 = New System.Windows.Forms.Label()
        Me.LblBa202 = New System.Windows.Forms.Label()
        Me.LblBa201 = New System.Windows.Forms.Label()
        Me.LblBa200 = New System.Windows.Forms.Label()
        Me.LblBb004 = New System.Windows.Forms.Label()
        Me.LblBb003 = New System.Windows.Forms.Label()
        Me.LblBb002 = New System.Windows.Forms.Label()
        Me.LblBb001 = New System.Windows.Forms.Label()
        Me.LblBb000 = New System.Windows.Forms.Label()
        Me.LblBb104 = New System.Windows.Forms.Label()
        Me.LblBb103 = New System.Windows.Forms.Label()
        Me.LblBb102 = New System.Windows.Forms.Label()
        Me.LblBb101 = New System.Windows.Forms.Label()
        Me.LblBb100 = New System.Windows.Forms.Label()
        Me.LblBb204 = New System.Windows.Forms.Label()
        Me.LblBb203 = New System.Windows.Forms.Label()
        Me.LblBb202 = New System.Windows.Forms.Label()
        Me.LblBb201 = New System.Windows.Forms.Label()
        Me.LblBb200 = New System.Windows.Forms.Label()
        Me.LblBc104 = New System.Windows.Forms.Label()
        Me.LblBc103 = New System.Windows.Forms.Label()
        Me.LblBc102 = New System.Windows.Forms.Label()
        Me.LblBc101 = New System.Windows.Forms.Label()
        Me.LblBc100 = New System.Windows.Forms.Label()
        Me.LblBc004 = New System.Windows.Forms.Label()
        Me.LblBc003 = New System.Windows.Forms.Label()
        Me.LblBc002 = New System.Windows.Forms.Label()
        Me.LblBc001 = New System.Windows.Forms.Label()
        Me.LblBc000 = New System.Windows.Forms.Label()
        Me.LblBc204 = New System.Windows.Forms.Label()
        Me.LblBc203 = New System.Windows.Forms.Label()
        Me.LblBc202 = New System.Windows.Forms.Label()
        Me.LblBc201 = New System.Windows.Forms.Label()
        Me.LblBc200 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.LblDsp02 = New System.Windows.Forms.Label()
        Me.LblDsp00 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblDsp01 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.NendoLbl = New System.Windows.Forms.Label()
        Me.NendoBak = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl()
        Me.CursorTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        Me.Panel1.Controls.Add(Me.NextTextBox)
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
        'NextTextBox
        '
        Me.NextTextBox.Location = New System.Drawing.Point(3, 120)
        Me.NextTextBox.Name = "TxtNxt"
        Me.NextTextBox.Size = New System.Drawing.Size(20, 23)
        Me.NextTextBox.TabIndex = 1081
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
        'KakTextBox
        '
        Me.KakTextBox.Location = New System.Drawing.Point(984, 718)
        Me.KakTextBox.Name = "TxtKak"
        Me.KakTextBox.Size = New System.Drawing.Size(20, 23)
        Me.KakTextBox.TabIndex = 1158
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（公有地境界）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblDpA00)
        Me.Panel2.Controls.Add(Me.LblDpA02)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.LblDpA01)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TxtTa104)
        Me.Panel2.Controls.Add(Me.TxtTa103)
        Me.Panel2.Controls.Add(Me.TxtTa102)
        Me.Panel2.Controls.Add(Me.TxtTa101)
        Me.Panel2.Controls.Add(Me.TxtTa100)
        Me.Panel2.Controls.Add(Me.LblBa104)
        Me.Panel2.Controls.Add(Me.LblBa103)
        Me.Panel2.Controls.Add(Me.LblBa102)
        Me.Panel2.Controls.Add(Me.LblBa101)
        Me.Panel2.Controls.Add(Me.LblBa100)
        Me.Panel2.Controls.Add(Me.VSBar3)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.LblDtC04)
        Me.Panel2.Controls.Add(Me.LblDtC03)
        Me.Panel2.Controls.Add(Me.LblDtC02)
        Me.Panel2.Controls.Add(Me.GroupCLabel1)
        Me.Panel2.Controls.Add(Me.GroupCLabel0)
        Me.Panel2.Controls.Add(Me.TxtTc204)
        Me.Panel2.Controls.Add(Me.TxtTc104)
        Me.Panel2.Controls.Add(Me.TxtTc004)
        Me.Panel2.Controls.Add(Me.TxtTc203)
        Me.Panel2.Controls.Add(Me.TxtTc103)
        Me.Panel2.Controls.Add(Me.TxtTc003)
        Me.Panel2.Controls.Add(Me.TxtTc202)
        Me.Panel2.Controls.Add(Me.TxtTc102)
        Me.Panel2.Controls.Add(Me.TxtTc002)
        Me.Panel2.Controls.Add(Me.TxtTc201)
        Me.Panel2.Controls.Add(Me.TxtTc101)
        Me.Panel2.Controls.Add(Me.TxtTc001)
        Me.Panel2.Controls.Add(Me.TxtTc200)
        Me.Panel2.Controls.Add(Me.TxtTc100)
        Me.Panel2.Controls.Add(Me.TxtTc000)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.VSBar2)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.GroupBLabel4)
        Me.Panel2.Controls.Add(Me.GroupBLabel3)
        Me.Panel2.Controls.Add(Me.GroupBLabel2)
        Me.Panel2.Controls.Add(Me.GroupBLabel1)
        Me.Panel2.Controls.Add(Me.GroupBLabel0)
        Me.Panel2.Controls.Add(Me.TxtTb204)
        Me.Panel2.Controls.Add(Me.TxtTb104)
        Me.Panel2.Controls.Add(Me.TxtTb004)
        Me.Panel2.Controls.Add(Me.TxtTb203)
        Me.Panel2.Controls.Add(Me.TxtTb103)
        Me.Panel2.Controls.Add(Me.TxtTb003)
        Me.Panel2.Controls.Add(Me.TxtTb202)
        Me.Panel2.Controls.Add(Me.TxtTb102)
        Me.Panel2.Controls.Add(Me.TxtTb002)
        Me.Panel2.Controls.Add(Me.TxtTb201)
        Me.Panel2.Controls.Add(Me.TxtTb101)
        Me.Panel2.Controls.Add(Me.TxtTb001)
        Me.Panel2.Controls.Add(Me.TxtTb200)
        Me.Panel2.Controls.Add(Me.TxtTb100)
        Me.Panel2.Controls.Add(Me.TxtTb000)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.VSBar1)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.GroupALabel4)
        Me.Panel2.Controls.Add(Me.GroupALabel3)
        Me.Panel2.Controls.Add(Me.GroupALabel2)
        Me.Panel2.Controls.Add(Me.GroupALabel1)
        Me.Panel2.Controls.Add(Me.GroupALabel0)
        Me.Panel2.Controls.Add(Me.BtnSansyo)
        Me.Panel2.Controls.Add(Me.TxtTa204)
        Me.Panel2.Controls.Add(Me.TxtTa004)
        Me.Panel2.Controls.Add(Me.TxtTa203)
        Me.Panel2.Controls.Add(Me.TxtTa003)
        Me.Panel2.Controls.Add(Me.TxtTa202)
        Me.Panel2.Controls.Add(Me.TxtTa002)
        Me.Panel2.Controls.Add(Me.TxtTa201)
        Me.Panel2.Controls.Add(Me.TxtTa001)
        Me.Panel2.Controls.Add(Me.TxtTa200)
        Me.Panel2.Controls.Add(Me.TxtTa000)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.BaseLabel004)
        Me.Panel2.Controls.Add(Me.BaseLabel003)
        Me.Panel2.Controls.Add(Me.BaseLabel002)
        Me.Panel2.Controls.Add(Me.BaseLabel001)
        Me.Panel2.Controls.Add(Me.BaseLabel000)
        Me.Panel2.Controls.Add(Me.LblBa204)
        Me.Panel2.Controls.Add(Me.LblBa203)
        Me.Panel2.Controls.Add(Me.LblBa202)
        Me.Panel2.Controls.Add(Me.LblBa201)
        Me.Panel2.Controls.Add(Me.LblBa200)
        Me.Panel2.Controls.Add(Me.LblBb004)
        Me.Panel2.Controls.Add(Me.LblBb003)
        Me.Panel2.Controls.Add(Me.LblBb002)
        Me.Panel2.Controls.Add(Me.LblBb001)
        Me.Panel2.Controls.Add(Me.LblBb000)
        Me.Panel2.Controls.Add(Me.LblBb104)
        Me.Panel2.Controls.Add(Me.LblBb103)
        Me.Panel2.Controls.Add(Me.LblBb102)
        Me.Panel2.Controls.Add(Me.LblBb101)
        Me.Panel2.Controls.Add(Me.LblBb100)
        Me.Panel2.Controls.Add(Me.LblBb204)
        Me.Panel2.Controls.Add(Me.LblBb203)
        Me.Panel2.Controls.Add(Me.LblBb202)
        Me.Panel2.Controls.Add(Me.LblBb201)
        Me.Panel2.Controls.Add(Me.LblBb200)
        Me.Panel2.Controls.Add(Me.LblBc104)
        Me.Panel2.Controls.Add(Me.LblBc103)
        Me.Panel2.Controls.Add(Me.LblBc102)
        Me.Panel2.Controls.Add(Me.LblBc101)
        Me.Panel2.Controls.Add(Me.LblBc100)
        Me.Panel2.Controls.Add(Me.LblBc004)
        Me.Panel2.Controls.Add(Me.LblBc003)
        Me.Panel2.Controls.Add(Me.LblBc002)
        Me.Panel2.Controls.Add(Me.LblBc001)
        Me.Panel2.Controls.Add(Me.LblBc000)
        Me.Panel2.Controls.Add(Me.LblBc204)
        Me.Panel2.Controls.Add(Me.LblBc203)
        Me.Panel2.Controls.Add(Me.LblBc202)
        Me.Panel2.Controls.Add(Me.LblBc201)
        Me.Panel2.Controls.Add(Me.LblBc200)
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        Me.Panel2.TabIndex = 3103
        '
        'LblDpA00
        '
        Me.LblDpA00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDpA00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDpA00.Location = New System.Drawing.Point(3, 3)
        Me.LblDpA00.Name = "LblDpA00"
        Me.LblDpA00.Size = New System.Drawing.Size(58, 26)
        Me.LblDpA00.TabIndex = 3238
        Me.LblDpA00.Text = "土地"
        Me.LblDpA00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDpA02
        '
        Me.LblDpA02.BackColor = System.Drawing.Color.White
        Me.LblDpA02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDpA02.ForeColor = System.Drawing.Color.Green
        Me.LblDpA02.Location = New System.Drawing.Point(543, 5)
        Me.LblDpA02.Name = "LblDpA02"
        Me.LblDpA02.Size = New System.Drawing.Size(114, 23)
        Me.LblDpA02.TabIndex = 3236
        Me.LblDpA02.Text = "999,999"
        Me.LblDpA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(433, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(108, 23)
        Me.Label20.TabIndex = 3235
        Me.Label20.Text = "小　　計"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDpA01
        '
        Me.LblDpA01.BackColor = System.Drawing.Color.White
        Me.LblDpA01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDpA01.Location = New System.Drawing.Point(178, 5)
        Me.LblDpA01.Name = "LblDpA01"
        Me.LblDpA01.Size = New System.Drawing.Size(250, 23)
        Me.LblDpA01.TabIndex = 3234
        Me.LblDpA01.Text = "表　　示"
        Me.LblDpA01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(73, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 23)
        Me.Label4.TabIndex = 3233
        Me.Label4.Text = "登 記 名"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtTa104
        '
        Me.TxtTa104.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa104.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa104.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa104.Location = New System.Drawing.Point(242, 152)
        Me.TxtTa104.MaxLength = 3
        Me.TxtTa104.Name = "TxtTa104"
        Me.TxtTa104.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa104.TabIndex = 3120
        '
        'TxtTa103
        '
        Me.TxtTa103.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa103.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa103.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa103.Location = New System.Drawing.Point(242, 130)
        Me.TxtTa103.MaxLength = 3
        Me.TxtTa103.Name = "TxtTa103"
        Me.TxtTa103.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa103.TabIndex = 3117
        '
        'TxtTa102
        '
        Me.TxtTa102.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa102.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa102.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa102.Location = New System.Drawing.Point(242, 108)
        Me.TxtTa102.MaxLength = 3
        Me.TxtTa102.Name = "TxtTa102"
        Me.TxtTa102.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa102.TabIndex = 3114
        '
        'TxtTa101
        '
        Me.TxtTa101.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa101.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa101.Location = New System.Drawing.Point(242, 86)
        Me.TxtTa101.MaxLength = 3
        Me.TxtTa101.Name = "TxtTa101"
        Me.TxtTa101.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa101.TabIndex = 3111
        '
        'TxtTa100
        '
        Me.TxtTa100.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa100.Location = New System.Drawing.Point(242, 64)
        Me.TxtTa100.MaxLength = 3
        Me.TxtTa100.Name = "TxtTa100"
        Me.TxtTa100.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa100.TabIndex = 3108
        '
        'LblBa104
        '
        Me.LblBa104.BackColor = System.Drawing.Color.White
        Me.LblBa104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa104.Location = New System.Drawing.Point(219, 149)
        Me.LblBa104.Name = "LblBa104"
        Me.LblBa104.Size = New System.Drawing.Size(115, 23)
        Me.LblBa104.TabIndex = 3191
        '
        'LblBa103
        '
        Me.LblBa103.BackColor = System.Drawing.Color.White
        Me.LblBa103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa103.Location = New System.Drawing.Point(219, 127)
        Me.LblBa103.Name = "LblBa103"
        Me.LblBa103.Size = New System.Drawing.Size(115, 23)
        Me.LblBa103.TabIndex = 3190
        '
        'LblBa102
        '
        Me.LblBa102.BackColor = System.Drawing.Color.White
        Me.LblBa102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa102.Location = New System.Drawing.Point(219, 105)
        Me.LblBa102.Name = "LblBa102"
        Me.LblBa102.Size = New System.Drawing.Size(115, 23)
        Me.LblBa102.TabIndex = 3189
        '
        'LblBa101
        '
        Me.LblBa101.BackColor = System.Drawing.Color.White
        Me.LblBa101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa101.Location = New System.Drawing.Point(219, 83)
        Me.LblBa101.Name = "LblBa101"
        Me.LblBa101.Size = New System.Drawing.Size(115, 23)
        Me.LblBa101.TabIndex = 3188
        '
        'LblBa100
        '
        Me.LblBa100.BackColor = System.Drawing.Color.White
        Me.LblBa100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa100.Location = New System.Drawing.Point(219, 61)
        Me.LblBa100.Name = "LblBa100"
        Me.LblBa100.Size = New System.Drawing.Size(115, 23)
        Me.LblBa100.TabIndex = 3187
        '
        'VSBar3
        '
        Me.VSBar3.Location = New System.Drawing.Point(563, 345)
        Me.VSBar3.Name = "VSBar3"
        Me.VSBar3.Size = New System.Drawing.Size(18, 111)
        Me.VSBar3.TabIndex = 3181
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(73, 323)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 133)
        Me.Label19.TabIndex = 3180
        Me.Label19.Text = "Ｃ　ランク"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDtC04
        '
        Me.LblDtC04.BackColor = System.Drawing.Color.White
        Me.LblDtC04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtC04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtC04.ForeColor = System.Drawing.Color.Green
        Me.LblDtC04.Location = New System.Drawing.Point(447, 433)
        Me.LblDtC04.Name = "LblDtC04"
        Me.LblDtC04.Size = New System.Drawing.Size(115, 23)
        Me.LblDtC04.TabIndex = 3179
        Me.LblDtC04.Text = "0"
        Me.LblDtC04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtC03
        '
        Me.LblDtC03.BackColor = System.Drawing.Color.White
        Me.LblDtC03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtC03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtC03.ForeColor = System.Drawing.Color.Green
        Me.LblDtC03.Location = New System.Drawing.Point(447, 411)
        Me.LblDtC03.Name = "LblDtC03"
        Me.LblDtC03.Size = New System.Drawing.Size(115, 23)
        Me.LblDtC03.TabIndex = 3178
        Me.LblDtC03.Text = "0"
        Me.LblDtC03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtC02
        '
        Me.LblDtC02.BackColor = System.Drawing.Color.White
        Me.LblDtC02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtC02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtC02.ForeColor = System.Drawing.Color.Green
        Me.LblDtC02.Location = New System.Drawing.Point(447, 389)
        Me.LblDtC02.Name = "LblDtC02"
        Me.LblDtC02.Size = New System.Drawing.Size(115, 23)
        Me.LblDtC02.TabIndex = 3177
        Me.LblDtC02.Text = "0"
        Me.LblDtC02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupCLabel1
        '
        Me.GroupCLabel1.BackColor = System.Drawing.Color.White
        Me.GroupCLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupCLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupCLabel1.ForeColor = System.Drawing.Color.Green
        Me.GroupCLabel1.Location = New System.Drawing.Point(447, 367)
        Me.GroupCLabel1.Name = "LblDtC01"
        Me.GroupCLabel1.Size = New System.Drawing.Size(115, 23)
        Me.GroupCLabel1.TabIndex = 3176
        Me.GroupCLabel1.Text = "0"
        Me.GroupCLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupCLabel0
        '
        Me.GroupCLabel0.BackColor = System.Drawing.Color.White
        Me.GroupCLabel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupCLabel0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupCLabel0.ForeColor = System.Drawing.Color.Green
        Me.GroupCLabel0.Location = New System.Drawing.Point(447, 345)
        Me.GroupCLabel0.Name = "LblDtC00"
        Me.GroupCLabel0.Size = New System.Drawing.Size(115, 23)
        Me.GroupCLabel0.TabIndex = 3175
        Me.GroupCLabel0.Text = "0"
        Me.GroupCLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTc204
        '
        Me.TxtTc204.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc204.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc204.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc204.Location = New System.Drawing.Point(356, 436)
        Me.TxtTc204.MaxLength = 8
        Me.TxtTc204.Name = "TxtTc204"
        Me.TxtTc204.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc204.TabIndex = 3174
        '
        'TxtTc104
        '
        Me.TxtTc104.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc104.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc104.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc104.Location = New System.Drawing.Point(242, 436)
        Me.TxtTc104.MaxLength = 3
        Me.TxtTc104.Name = "TxtTc104"
        Me.TxtTc104.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc104.TabIndex = 3173
        '
        'TxtTc004
        '
        Me.TxtTc004.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc004.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc004.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc004.Location = New System.Drawing.Point(128, 436)
        Me.TxtTc004.MaxLength = 3
        Me.TxtTc004.Name = "TxtTc004"
        Me.TxtTc004.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc004.TabIndex = 3172
        '
        'TxtTc203
        '
        Me.TxtTc203.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc203.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc203.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc203.Location = New System.Drawing.Point(356, 414)
        Me.TxtTc203.MaxLength = 8
        Me.TxtTc203.Name = "TxtTc203"
        Me.TxtTc203.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc203.TabIndex = 3171
        '
        'TxtTc103
        '
        Me.TxtTc103.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc103.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc103.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc103.Location = New System.Drawing.Point(242, 414)
        Me.TxtTc103.MaxLength = 3
        Me.TxtTc103.Name = "TxtTc103"
        Me.TxtTc103.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc103.TabIndex = 3170
        '
        'TxtTc003
        '
        Me.TxtTc003.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc003.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc003.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc003.Location = New System.Drawing.Point(128, 414)
        Me.TxtTc003.MaxLength = 3
        Me.TxtTc003.Name = "TxtTc003"
        Me.TxtTc003.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc003.TabIndex = 3169
        '
        'TxtTc202
        '
        Me.TxtTc202.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc202.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc202.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc202.Location = New System.Drawing.Point(356, 392)
        Me.TxtTc202.MaxLength = 8
        Me.TxtTc202.Name = "TxtTc202"
        Me.TxtTc202.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc202.TabIndex = 3168
        '
        'TxtTc102
        '
        Me.TxtTc102.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc102.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc102.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc102.Location = New System.Drawing.Point(242, 392)
        Me.TxtTc102.MaxLength = 3
        Me.TxtTc102.Name = "TxtTc102"
        Me.TxtTc102.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc102.TabIndex = 3167
        '
        'TxtTc002
        '
        Me.TxtTc002.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc002.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc002.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc002.Location = New System.Drawing.Point(128, 392)
        Me.TxtTc002.MaxLength = 3
        Me.TxtTc002.Name = "TxtTc002"
        Me.TxtTc002.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc002.TabIndex = 3166
        '
        'TxtTc201
        '
        Me.TxtTc201.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc201.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc201.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc201.Location = New System.Drawing.Point(356, 370)
        Me.TxtTc201.MaxLength = 8
        Me.TxtTc201.Name = "TxtTc201"
        Me.TxtTc201.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc201.TabIndex = 3165
        '
        'TxtTc101
        '
        Me.TxtTc101.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc101.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc101.Location = New System.Drawing.Point(242, 370)
        Me.TxtTc101.MaxLength = 3
        Me.TxtTc101.Name = "TxtTc101"
        Me.TxtTc101.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc101.TabIndex = 3164
        '
        'TxtTc001
        '
        Me.TxtTc001.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc001.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc001.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc001.Location = New System.Drawing.Point(128, 370)
        Me.TxtTc001.MaxLength = 3
        Me.TxtTc001.Name = "TxtTc001"
        Me.TxtTc001.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc001.TabIndex = 3163
        '
        'TxtTc200
        '
        Me.TxtTc200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc200.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc200.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc200.Location = New System.Drawing.Point(356, 348)
        Me.TxtTc200.MaxLength = 8
        Me.TxtTc200.Name = "TxtTc200"
        Me.TxtTc200.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc200.TabIndex = 3162
        '
        'TxtTc100
        '
        Me.TxtTc100.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc100.Location = New System.Drawing.Point(242, 348)
        Me.TxtTc100.MaxLength = 3
        Me.TxtTc100.Name = "TxtTc100"
        Me.TxtTc100.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc100.TabIndex = 3161
        '
        'TxtTc000
        '
        Me.TxtTc000.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc000.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc000.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc000.Location = New System.Drawing.Point(128, 348)
        Me.TxtTc000.MaxLength = 3
        Me.TxtTc000.Name = "TxtTc000"
        Me.TxtTc000.Size = New System.Drawing.Size(88, 16)
        Me.TxtTc000.TabIndex = 3160
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(447, 323)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 23)
        Me.Label26.TabIndex = 3159
        Me.Label26.Text = "金　　額"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(333, 323)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(116, 23)
        Me.Label27.TabIndex = 3158
        Me.Label27.Text = "単　　価"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(219, 323)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(115, 23)
        Me.Label29.TabIndex = 3157
        Me.Label29.Text = "加 減 率"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(105, 323)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(115, 23)
        Me.Label30.TabIndex = 3156
        Me.Label30.Text = "数　　量"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VSBar2
        '
        Me.VSBar2.Location = New System.Drawing.Point(563, 203)
        Me.VSBar2.Name = "VSBar2"
        Me.VSBar2.Size = New System.Drawing.Size(18, 111)
        Me.VSBar2.TabIndex = 3155
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(73, 181)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 133)
        Me.Label2.TabIndex = 3154
        Me.Label2.Text = "Ｂ　ランク"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBLabel4
        '
        Me.GroupBLabel4.BackColor = System.Drawing.Color.White
        Me.GroupBLabel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBLabel4.ForeColor = System.Drawing.Color.Green
        Me.GroupBLabel4.Location = New System.Drawing.Point(447, 291)
        Me.GroupBLabel4.Name = "LblDtB04"
        Me.GroupBLabel4.Size = New System.Drawing.Size(115, 23)
        Me.GroupBLabel4.TabIndex = 3153
        Me.GroupBLabel4.Text = "0"
        Me.GroupBLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBLabel3
        '
        Me.GroupBLabel3.BackColor = System.Drawing.Color.White
        Me.GroupBLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBLabel3.ForeColor = System.Drawing.Color.Green
        Me.GroupBLabel3.Location = New System.Drawing.Point(447, 269)
        Me.GroupBLabel3.Name = "LblDtB03"
        Me.GroupBLabel3.Size = New System.Drawing.Size(115, 23)
        Me.GroupBLabel3.TabIndex = 3152
        Me.GroupBLabel3.Text = "0"
        Me.GroupBLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBLabel2
        '
        Me.GroupBLabel2.BackColor = System.Drawing.Color.White
        Me.GroupBLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBLabel2.ForeColor = System.Drawing.Color.Green
        Me.GroupBLabel2.Location = New System.Drawing.Point(447, 247)
        Me.GroupBLabel2.Name = "LblDtB02"
        Me.GroupBLabel2.Size = New System.Drawing.Size(115, 23)
        Me.GroupBLabel2.TabIndex = 3151
        Me.GroupBLabel2.Text = "0"
        Me.GroupBLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBLabel1
        '
        Me.GroupBLabel1.BackColor = System.Drawing.Color.White
        Me.GroupBLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBLabel1.ForeColor = System.Drawing.Color.Green
        Me.GroupBLabel1.Location = New System.Drawing.Point(447, 225)
        Me.GroupBLabel1.Name = "LblDtB01"
        Me.GroupBLabel1.Size = New System.Drawing.Size(115, 23)
        Me.GroupBLabel1.TabIndex = 3150
        Me.GroupBLabel1.Text = "0"
        Me.GroupBLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBLabel0
        '
        Me.GroupBLabel0.BackColor = System.Drawing.Color.White
        Me.GroupBLabel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBLabel0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBLabel0.ForeColor = System.Drawing.Color.Green
        Me.GroupBLabel0.Location = New System.Drawing.Point(447, 203)
        Me.GroupBLabel0.Name = "LblDtB00"
        Me.GroupBLabel0.Size = New System.Drawing.Size(115, 23)
        Me.GroupBLabel0.TabIndex = 3149
        Me.GroupBLabel0.Text = "0"
        Me.GroupBLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTb204
        '
        Me.TxtTb204.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb204.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb204.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb204.Location = New System.Drawing.Point(356, 294)
        Me.TxtTb204.MaxLength = 8
        Me.TxtTb204.Name = "TxtTb204"
        Me.TxtTb204.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb204.TabIndex = 3148
        '
        'TxtTb104
        '
        Me.TxtTb104.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb104.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb104.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb104.Location = New System.Drawing.Point(242, 294)
        Me.TxtTb104.MaxLength = 3
        Me.TxtTb104.Name = "TxtTb104"
        Me.TxtTb104.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb104.TabIndex = 3147
        '
        'TxtTb004
        '
        Me.TxtTb004.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb004.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb004.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb004.Location = New System.Drawing.Point(128, 294)
        Me.TxtTb004.MaxLength = 3
        Me.TxtTb004.Name = "TxtTb004"
        Me.TxtTb004.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb004.TabIndex = 3146
        '
        'TxtTb203
        '
        Me.TxtTb203.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb203.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb203.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb203.Location = New System.Drawing.Point(356, 272)
        Me.TxtTb203.MaxLength = 8
        Me.TxtTb203.Name = "TxtTb203"
        Me.TxtTb203.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb203.TabIndex = 3145
        '
        'TxtTb103
        '
        Me.TxtTb103.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb103.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb103.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb103.Location = New System.Drawing.Point(242, 272)
        Me.TxtTb103.MaxLength = 3
        Me.TxtTb103.Name = "TxtTb103"
        Me.TxtTb103.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb103.TabIndex = 3144
        '
        'TxtTb003
        '
        Me.TxtTb003.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb003.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb003.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb003.Location = New System.Drawing.Point(128, 272)
        Me.TxtTb003.MaxLength = 3
        Me.TxtTb003.Name = "TxtTb003"
        Me.TxtTb003.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb003.TabIndex = 3143
        '
        'TxtTb202
        '
        Me.TxtTb202.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb202.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb202.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb202.Location = New System.Drawing.Point(356, 250)
        Me.TxtTb202.MaxLength = 8
        Me.TxtTb202.Name = "TxtTb202"
        Me.TxtTb202.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb202.TabIndex = 3142
        '
        'TxtTb102
        '
        Me.TxtTb102.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb102.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb102.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb102.Location = New System.Drawing.Point(242, 250)
        Me.TxtTb102.MaxLength = 3
        Me.TxtTb102.Name = "TxtTb102"
        Me.TxtTb102.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb102.TabIndex = 3141
        '
        'TxtTb002
        '
        Me.TxtTb002.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb002.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb002.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb002.Location = New System.Drawing.Point(128, 250)
        Me.TxtTb002.MaxLength = 3
        Me.TxtTb002.Name = "TxtTb002"
        Me.TxtTb002.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb002.TabIndex = 3140
        '
        'TxtTb201
        '
        Me.TxtTb201.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb201.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb201.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb201.Location = New System.Drawing.Point(356, 228)
        Me.TxtTb201.MaxLength = 8
        Me.TxtTb201.Name = "TxtTb201"
        Me.TxtTb201.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb201.TabIndex = 3139
        '
        'TxtTb101
        '
        Me.TxtTb101.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb101.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb101.Location = New System.Drawing.Point(242, 228)
        Me.TxtTb101.MaxLength = 3
        Me.TxtTb101.Name = "TxtTb101"
        Me.TxtTb101.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb101.TabIndex = 3138
        '
        'TxtTb001
        '
        Me.TxtTb001.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb001.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb001.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb001.Location = New System.Drawing.Point(128, 228)
        Me.TxtTb001.MaxLength = 3
        Me.TxtTb001.Name = "TxtTb001"
        Me.TxtTb001.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb001.TabIndex = 3137
        '
        'TxtTb200
        '
        Me.TxtTb200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb200.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb200.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb200.Location = New System.Drawing.Point(356, 206)
        Me.TxtTb200.MaxLength = 8
        Me.TxtTb200.Name = "TxtTb200"
        Me.TxtTb200.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb200.TabIndex = 3136
        '
        'TxtTb100
        '
        Me.TxtTb100.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb100.Location = New System.Drawing.Point(242, 206)
        Me.TxtTb100.MaxLength = 3
        Me.TxtTb100.Name = "TxtTb100"
        Me.TxtTb100.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb100.TabIndex = 3135
        '
        'TxtTb000
        '
        Me.TxtTb000.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb000.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb000.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb000.Location = New System.Drawing.Point(128, 206)
        Me.TxtTb000.MaxLength = 3
        Me.TxtTb000.Name = "TxtTb000"
        Me.TxtTb000.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb000.TabIndex = 3134
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(447, 181)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 23)
        Me.Label15.TabIndex = 3133
        Me.Label15.Text = "金　　額"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(333, 181)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 23)
        Me.Label16.TabIndex = 3132
        Me.Label16.Text = "単　　価"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(219, 181)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 23)
        Me.Label17.TabIndex = 3131
        Me.Label17.Text = "加 減 率"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(105, 181)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 23)
        Me.Label18.TabIndex = 3130
        Me.Label18.Text = "数　　量"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VSBar1
        '
        Me.VSBar1.Location = New System.Drawing.Point(563, 61)
        Me.VSBar1.Name = "VSBar1"
        Me.VSBar1.Size = New System.Drawing.Size(18, 111)
        Me.VSBar1.TabIndex = 3129
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(73, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 133)
        Me.Label28.TabIndex = 3128
        Me.Label28.Text = "Ａ　ランク"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupALabel4
        '
        Me.GroupALabel4.BackColor = System.Drawing.Color.White
        Me.GroupALabel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupALabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupALabel4.ForeColor = System.Drawing.Color.Green
        Me.GroupALabel4.Location = New System.Drawing.Point(447, 149)
        Me.GroupALabel4.Name = "LblDtA04"
        Me.GroupALabel4.Size = New System.Drawing.Size(115, 23)
        Me.GroupALabel4.TabIndex = 3127
        Me.GroupALabel4.Text = "0"
        Me.GroupALabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupALabel3
        '
        Me.GroupALabel3.BackColor = System.Drawing.Color.White
        Me.GroupALabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupALabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupALabel3.ForeColor = System.Drawing.Color.Green
        Me.GroupALabel3.Location = New System.Drawing.Point(447, 127)
        Me.GroupALabel3.Name = "LblDtA03"
        Me.GroupALabel3.Size = New System.Drawing.Size(115, 23)
        Me.GroupALabel3.TabIndex = 3126
        Me.GroupALabel3.Text = "0"
        Me.GroupALabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupALabel2
        '
        Me.GroupALabel2.BackColor = System.Drawing.Color.White
        Me.GroupALabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupALabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupALabel2.ForeColor = System.Drawing.Color.Green
        Me.GroupALabel2.Location = New System.Drawing.Point(447, 105)
        Me.GroupALabel2.Name = "LblDtA02"
        Me.GroupALabel2.Size = New System.Drawing.Size(115, 23)
        Me.GroupALabel2.TabIndex = 3125
        Me.GroupALabel2.Text = "0"
        Me.GroupALabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupALabel1
        '
        Me.GroupALabel1.BackColor = System.Drawing.Color.White
        Me.GroupALabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupALabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupALabel1.ForeColor = System.Drawing.Color.Green
        Me.GroupALabel1.Location = New System.Drawing.Point(447, 83)
        Me.GroupALabel1.Name = "LblDtA01"
        Me.GroupALabel1.Size = New System.Drawing.Size(115, 23)
        Me.GroupALabel1.TabIndex = 3124
        Me.GroupALabel1.Text = "0"
        Me.GroupALabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupALabel0
        '
        Me.GroupALabel0.BackColor = System.Drawing.Color.White
        Me.GroupALabel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupALabel0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupALabel0.ForeColor = System.Drawing.Color.Green
        Me.GroupALabel0.Location = New System.Drawing.Point(447, 61)
        Me.GroupALabel0.Name = "LblDtA00"
        Me.GroupALabel0.Size = New System.Drawing.Size(115, 23)
        Me.GroupALabel0.TabIndex = 3123
        Me.GroupALabel0.Text = "0"
        Me.GroupALabel0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSansyo
        '
        Me.BtnSansyo.Location = New System.Drawing.Point(592, 429)
        Me.BtnSansyo.Name = "BtnSansyo"
        Me.BtnSansyo.Size = New System.Drawing.Size(72, 30)
        Me.BtnSansyo.TabIndex = 3122
        Me.BtnSansyo.TabStop = False
        Me.BtnSansyo.Text = "参　照"
        Me.BtnSansyo.UseVisualStyleBackColor = True
        '
        'TxtTa204
        '
        Me.TxtTa204.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa204.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa204.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa204.Location = New System.Drawing.Point(356, 152)
        Me.TxtTa204.MaxLength = 8
        Me.TxtTa204.Name = "TxtTa204"
        Me.TxtTa204.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa204.TabIndex = 3121
        '
        'TxtTa004
        '
        Me.TxtTa004.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa004.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa004.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa004.Location = New System.Drawing.Point(128, 152)
        Me.TxtTa004.MaxLength = 3
        Me.TxtTa004.Name = "TxtTa004"
        Me.TxtTa004.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa004.TabIndex = 3119
        '
        'TxtTa203
        '
        Me.TxtTa203.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa203.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa203.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa203.Location = New System.Drawing.Point(356, 130)
        Me.TxtTa203.MaxLength = 8
        Me.TxtTa203.Name = "TxtTa203"
        Me.TxtTa203.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa203.TabIndex = 3118
        '
        'TxtTa003
        '
        Me.TxtTa003.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa003.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa003.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa003.Location = New System.Drawing.Point(128, 130)
        Me.TxtTa003.MaxLength = 3
        Me.TxtTa003.Name = "TxtTa003"
        Me.TxtTa003.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa003.TabIndex = 3116
        '
        'TxtTa202
        '
        Me.TxtTa202.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa202.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa202.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa202.Location = New System.Drawing.Point(356, 108)
        Me.TxtTa202.MaxLength = 8
        Me.TxtTa202.Name = "TxtTa202"
        Me.TxtTa202.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa202.TabIndex = 3115
        '
        'TxtTa002
        '
        Me.TxtTa002.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa002.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa002.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa002.Location = New System.Drawing.Point(128, 108)
        Me.TxtTa002.MaxLength = 3
        Me.TxtTa002.Name = "TxtTa002"
        Me.TxtTa002.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa002.TabIndex = 3113
        '
        'TxtTa201
        '
        Me.TxtTa201.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa201.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa201.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa201.Location = New System.Drawing.Point(356, 86)
        Me.TxtTa201.MaxLength = 8
        Me.TxtTa201.Name = "TxtTa201"
        Me.TxtTa201.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa201.TabIndex = 3112
        '
        'TxtTa001
        '
        Me.TxtTa001.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa001.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa001.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa001.Location = New System.Drawing.Point(128, 86)
        Me.TxtTa001.MaxLength = 3
        Me.TxtTa001.Name = "TxtTa001"
        Me.TxtTa001.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa001.TabIndex = 3110
        '
        'TxtTa200
        '
        Me.TxtTa200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa200.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa200.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa200.Location = New System.Drawing.Point(356, 64)
        Me.TxtTa200.MaxLength = 8
        Me.TxtTa200.Name = "TxtTa200"
        Me.TxtTa200.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa200.TabIndex = 3109
        '
        'TxtTa000
        '
        Me.TxtTa000.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTa000.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTa000.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTa000.Location = New System.Drawing.Point(128, 64)
        Me.TxtTa000.MaxLength = 3
        Me.TxtTa000.Name = "TxtTa000"
        Me.TxtTa000.Size = New System.Drawing.Size(88, 16)
        Me.TxtTa000.TabIndex = 3107
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(447, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 23)
        Me.Label13.TabIndex = 3106
        Me.Label13.Text = "金　　額"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(333, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 23)
        Me.Label12.TabIndex = 3105
        Me.Label12.Text = "単　　価"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(219, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 23)
        Me.Label11.TabIndex = 3104
        Me.Label11.Text = "加 減 率"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(105, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 23)
        Me.Label1.TabIndex = 3103
        Me.Label1.Text = "数　　量"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BaseLabel004
        '
        Me.BaseLabel004.BackColor = System.Drawing.Color.White
        Me.BaseLabel004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseLabel004.Location = New System.Drawing.Point(105, 149)
        Me.BaseLabel004.Name = "LblBa004"
        Me.BaseLabel004.Size = New System.Drawing.Size(115, 23)
        Me.BaseLabel004.TabIndex = 3186
        '
        'BaseLabel003
        '
        Me.BaseLabel003.BackColor = System.Drawing.Color.White
        Me.BaseLabel003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseLabel003.Location = New System.Drawing.Point(105, 127)
        Me.BaseLabel003.Name = "LblBa003"
        Me.BaseLabel003.Size = New System.Drawing.Size(115, 23)
        Me.BaseLabel003.TabIndex = 3185
        '
        'BaseLabel002
        '
        Me.BaseLabel002.BackColor = System.Drawing.Color.White
        Me.BaseLabel002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseLabel002.Location = New System.Drawing.Point(105, 105)
        Me.BaseLabel002.Name = "LblBa002"
        Me.BaseLabel002.Size = New System.Drawing.Size(115, 23)
        Me.BaseLabel002.TabIndex = 3184
        '
        'BaseLabel001
        '
        Me.BaseLabel001.BackColor = System.Drawing.Color.White
        Me.BaseLabel001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseLabel001.Location = New System.Drawing.Point(105, 83)
        Me.BaseLabel001.Name = "LblBa001"
        Me.BaseLabel001.Size = New System.Drawing.Size(115, 23)
        Me.BaseLabel001.TabIndex = 3183
        '
        'BaseLabel000
        '
        Me.BaseLabel000.BackColor = System.Drawing.Color.White
        Me.BaseLabel000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseLabel000.Location = New System.Drawing.Point(105, 61)
        Me.BaseLabel000.Name = "LblBa000"
        Me.BaseLabel000.Size = New System.Drawing.Size(115, 23)
        Me.BaseLabel000.TabIndex = 3182
        '
        'LblBa204
        '
        Me.LblBa204.BackColor = System.Drawing.Color.White
        Me.LblBa204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa204.Location = New System.Drawing.Point(333, 149)
        Me.LblBa204.Name = "LblBa204"
        Me.LblBa204.Size = New System.Drawing.Size(115, 23)
        Me.LblBa204.TabIndex = 3196
        '
        'LblBa203
        '
        Me.LblBa203.BackColor = System.Drawing.Color.White
        Me.LblBa203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa203.Location = New System.Drawing.Point(333, 127)
        Me.LblBa203.Name = "LblBa203"
        Me.LblBa203.Size = New System.Drawing.Size(115, 23)
        Me.LblBa203.TabIndex = 3195
        '
        'LblBa202
        '
        Me.LblBa202.BackColor = System.Drawing.Color.White
        Me.LblBa202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa202.Location = New System.Drawing.Point(333, 105)
        Me.LblBa202.Name = "LblBa202"
        Me.LblBa202.Size = New System.Drawing.Size(115, 23)
        Me.LblBa202.TabIndex = 3194
        '
        'LblBa201
        '
        Me.LblBa201.BackColor = System.Drawing.Color.White
        Me.LblBa201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa201.Location = New System.Drawing.Point(333, 83)
        Me.LblBa201.Name = "LblBa201"
        Me.LblBa201.Size = New System.Drawing.Size(115, 23)
        Me.LblBa201.TabIndex = 3193
        '
        'LblBa200
        '
        Me.LblBa200.BackColor = System.Drawing.Color.White
        Me.LblBa200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBa200.Location = New System.Drawing.Point(333, 61)
        Me.LblBa200.Name = "LblBa200"
        Me.LblBa200.Size = New System.Drawing.Size(115, 23)
        Me.LblBa200.TabIndex = 3192
        '
        'LblBb004
        '
        Me.LblBb004.BackColor = System.Drawing.Color.White
        Me.LblBb004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb004.Location = New System.Drawing.Point(105, 291)
        Me.LblBb004.Name = "LblBb004"
        Me.LblBb004.Size = New System.Drawing.Size(115, 23)
        Me.LblBb004.TabIndex = 3201
        '
        'LblBb003
        '
        Me.LblBb003.BackColor = System.Drawing.Color.White
        Me.LblBb003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb003.Location = New System.Drawing.Point(105, 269)
        Me.LblBb003.Name = "LblBb003"
        Me.LblBb003.Size = New System.Drawing.Size(115, 23)
        Me.LblBb003.TabIndex = 3200
        '
        'LblBb002
        '
        Me.LblBb002.BackColor = System.Drawing.Color.White
        Me.LblBb002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb002.Location = New System.Drawing.Point(105, 247)
        Me.LblBb002.Name = "LblBb002"
        Me.LblBb002.Size = New System.Drawing.Size(115, 23)
        Me.LblBb002.TabIndex = 3199
        '
        'LblBb001
        '
        Me.LblBb001.BackColor = System.Drawing.Color.White
        Me.LblBb001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb001.Location = New System.Drawing.Point(105, 225)
        Me.LblBb001.Name = "LblBb001"
        Me.LblBb001.Size = New System.Drawing.Size(115, 23)
        Me.LblBb001.TabIndex = 3198
        '
        'LblBb000
        '
        Me.LblBb000.BackColor = System.Drawing.Color.White
        Me.LblBb000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb000.Location = New System.Drawing.Point(105, 203)
        Me.LblBb000.Name = "LblBb000"
        Me.LblBb000.Size = New System.Drawing.Size(115, 23)
        Me.LblBb000.TabIndex = 3197
        '
        'LblBb104
        '
        Me.LblBb104.BackColor = System.Drawing.Color.White
        Me.LblBb104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb104.Location = New System.Drawing.Point(219, 291)
        Me.LblBb104.Name = "LblBb104"
        Me.LblBb104.Size = New System.Drawing.Size(115, 23)
        Me.LblBb104.TabIndex = 3206
        '
        'LblBb103
        '
        Me.LblBb103.BackColor = System.Drawing.Color.White
        Me.LblBb103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb103.Location = New System.Drawing.Point(219, 269)
        Me.LblBb103.Name = "LblBb103"
        Me.LblBb103.Size = New System.Drawing.Size(115, 23)
        Me.LblBb103.TabIndex = 3205
        '
        'LblBb102
        '
        Me.LblBb102.BackColor = System.Drawing.Color.White
        Me.LblBb102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb102.Location = New System.Drawing.Point(219, 247)
        Me.LblBb102.Name = "LblBb102"
        Me.LblBb102.Size = New System.Drawing.Size(115, 23)
        Me.LblBb102.TabIndex = 3204
        '
        'LblBb101
        '
        Me.LblBb101.BackColor = System.Drawing.Color.White
        Me.LblBb101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb101.Location = New System.Drawing.Point(219, 225)
        Me.LblBb101.Name = "LblBb101"
        Me.LblBb101.Size = New System.Drawing.Size(115, 23)
        Me.LblBb101.TabIndex = 3203
        '
        'LblBb100
        '
        Me.LblBb100.BackColor = System.Drawing.Color.White
        Me.LblBb100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb100.Location = New System.Drawing.Point(219, 203)
        Me.LblBb100.Name = "LblBb100"
        Me.LblBb100.Size = New System.Drawing.Size(115, 23)
        Me.LblBb100.TabIndex = 3202
        '
        'LblBb204
        '
        Me.LblBb204.BackColor = System.Drawing.Color.White
        Me.LblBb204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb204.Location = New System.Drawing.Point(333, 291)
        Me.LblBb204.Name = "LblBb204"
        Me.LblBb204.Size = New System.Drawing.Size(115, 23)
        Me.LblBb204.TabIndex = 3211
        '
        'LblBb203
        '
        Me.LblBb203.BackColor = System.Drawing.Color.White
        Me.LblBb203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb203.Location = New System.Drawing.Point(333, 269)
        Me.LblBb203.Name = "LblBb203"
        Me.LblBb203.Size = New System.Drawing.Size(115, 23)
        Me.LblBb203.TabIndex = 3210
        '
        'LblBb202
        '
        Me.LblBb202.BackColor = System.Drawing.Color.White
        Me.LblBb202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb202.Location = New System.Drawing.Point(333, 247)
        Me.LblBb202.Name = "LblBb202"
        Me.LblBb202.Size = New System.Drawing.Size(115, 23)
        Me.LblBb202.TabIndex = 3209
        '
        'LblBb201
        '
        Me.LblBb201.BackColor = System.Drawing.Color.White
        Me.LblBb201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb201.Location = New System.Drawing.Point(333, 225)
        Me.LblBb201.Name = "LblBb201"
        Me.LblBb201.Size = New System.Drawing.Size(115, 23)
        Me.LblBb201.TabIndex = 3208
        '
        'LblBb200
        '
        Me.LblBb200.BackColor = System.Drawing.Color.White
        Me.LblBb200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb200.Location = New System.Drawing.Point(333, 203)
        Me.LblBb200.Name = "LblBb200"
        Me.LblBb200.Size = New System.Drawing.Size(115, 23)
        Me.LblBb200.TabIndex = 3207
        '
        'LblBc104
        '
        Me.LblBc104.BackColor = System.Drawing.Color.White
        Me.LblBc104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc104.Location = New System.Drawing.Point(219, 433)
        Me.LblBc104.Name = "LblBc104"
        Me.LblBc104.Size = New System.Drawing.Size(115, 23)
        Me.LblBc104.TabIndex = 3221
        '
        'LblBc103
        '
        Me.LblBc103.BackColor = System.Drawing.Color.White
        Me.LblBc103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc103.Location = New System.Drawing.Point(219, 411)
        Me.LblBc103.Name = "LblBc103"
        Me.LblBc103.Size = New System.Drawing.Size(115, 23)
        Me.LblBc103.TabIndex = 3220
        '
        'LblBc102
        '
        Me.LblBc102.BackColor = System.Drawing.Color.White
        Me.LblBc102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc102.Location = New System.Drawing.Point(219, 389)
        Me.LblBc102.Name = "LblBc102"
        Me.LblBc102.Size = New System.Drawing.Size(115, 23)
        Me.LblBc102.TabIndex = 3219
        '
        'LblBc101
        '
        Me.LblBc101.BackColor = System.Drawing.Color.White
        Me.LblBc101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc101.Location = New System.Drawing.Point(219, 367)
        Me.LblBc101.Name = "LblBc101"
        Me.LblBc101.Size = New System.Drawing.Size(115, 23)
        Me.LblBc101.TabIndex = 3218
        '
        'LblBc100
        '
        Me.LblBc100.BackColor = System.Drawing.Color.White
        Me.LblBc100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc100.Location = New System.Drawing.Point(219, 345)
        Me.LblBc100.Name = "LblBc100"
        Me.LblBc100.Size = New System.Drawing.Size(115, 23)
        Me.LblBc100.TabIndex = 3217
        '
        'LblBc004
        '
        Me.LblBc004.BackColor = System.Drawing.Color.White
        Me.LblBc004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc004.Location = New System.Drawing.Point(105, 433)
        Me.LblBc004.Name = "LblBc004"
        Me.LblBc004.Size = New System.Drawing.Size(115, 23)
        Me.LblBc004.TabIndex = 3216
        '
        'LblBc003
        '
        Me.LblBc003.BackColor = System.Drawing.Color.White
        Me.LblBc003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc003.Location = New System.Drawing.Point(105, 411)
        Me.LblBc003.Name = "LblBc003"
        Me.LblBc003.Size = New System.Drawing.Size(115, 23)
        Me.LblBc003.TabIndex = 3215
        '
        'LblBc002
        '
        Me.LblBc002.BackColor = System.Drawing.Color.White
        Me.LblBc002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc002.Location = New System.Drawing.Point(105, 389)
        Me.LblBc002.Name = "LblBc002"
        Me.LblBc002.Size = New System.Drawing.Size(115, 23)
        Me.LblBc002.TabIndex = 3214
        '
        'LblBc001
        '
        Me.LblBc001.BackColor = System.Drawing.Color.White
        Me.LblBc001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc001.Location = New System.Drawing.Point(105, 367)
        Me.LblBc001.Name = "LblBc001"
        Me.LblBc001.Size = New System.Drawing.Size(115, 23)
        Me.LblBc001.TabIndex = 3213
        '
        'LblBc000
        '
        Me.LblBc000.BackColor = System.Drawing.Color.White
        Me.LblBc000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc000.Location = New System.Drawing.Point(105, 345)
        Me.LblBc000.Name = "LblBc000"
        Me.LblBc000.Size = New System.Drawing.Size(115, 23)
        Me.LblBc000.TabIndex = 3212
        '
        'LblBc204
        '
        Me.LblBc204.BackColor = System.Drawing.Color.White
        Me.LblBc204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc204.Location = New System.Drawing.Point(333, 433)
        Me.LblBc204.Name = "LblBc204"
        Me.LblBc204.Size = New System.Drawing.Size(115, 23)
        Me.LblBc204.TabIndex = 3226
        '
        'LblBc203
        '
        Me.LblBc203.BackColor = System.Drawing.Color.White
        Me.LblBc203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc203.Location = New System.Drawing.Point(333, 411)
        Me.LblBc203.Name = "LblBc203"
        Me.LblBc203.Size = New System.Drawing.Size(115, 23)
        Me.LblBc203.TabIndex = 3225
        '
        'LblBc202
        '
        Me.LblBc202.BackColor = System.Drawing.Color.White
        Me.LblBc202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc202.Location = New System.Drawing.Point(333, 389)
        Me.LblBc202.Name = "LblBc202"
        Me.LblBc202.Size = New System.Drawing.Size(115, 23)
        Me.LblBc202.TabIndex = 3224
        '
        'LblBc201
        '
        Me.LblBc201.BackColor = System.Drawing.Color.White
        Me.LblBc201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc201.Location = New System.Drawing.Point(333, 367)
        Me.LblBc201.Name = "LblBc201"
        Me.LblBc201.Size = New System.Drawing.Size(115, 23)
        Me.LblBc201.TabIndex = 3223
        '
        'LblBc200
        '
        Me.LblBc200.BackColor = System.Drawing.Color.White
        Me.LblBc200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBc200.Location = New System.Drawing.Point(333, 345)
        Me.LblBc200.Name = "LblBc200"
        Me.LblBc200.Size = New System.Drawing.Size(115, 23)
        Me.LblBc200.TabIndex = 3222
        '
        'TabControl2
        '
        Me.TabControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(290, 2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(678, 492)
        Me.TabControl2.TabIndex = 3112
        Me.TabControl2.TabStop = False
        '
        'LblDsp02
        '
        Me.LblDsp02.BackColor = System.Drawing.Color.White
        Me.LblDsp02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp02.Location = New System.Drawing.Point(759, 6)
        Me.LblDsp02.Name = "LblDsp02"
        Me.LblDsp02.Size = New System.Drawing.Size(119, 23)
        Me.LblDsp02.TabIndex = 3119
        Me.LblDsp02.Text = "準市街地"
        Me.LblDsp02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDsp00
        '
        Me.LblDsp00.BackColor = System.Drawing.Color.White
        Me.LblDsp00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp00.Location = New System.Drawing.Point(131, 6)
        Me.LblDsp00.Name = "LblDsp00"
        Me.LblDsp00.Size = New System.Drawing.Size(95, 23)
        Me.LblDsp00.TabIndex = 3117
        Me.LblDsp00.Text = "2013-0012"
        Me.LblDsp00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(12, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 23)
        Me.Label6.TabIndex = 3116
        Me.Label6.Text = "受 付 番 号"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(640, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 23)
        Me.Label8.TabIndex = 3118
        Me.Label8.Text = "地 域 区 分"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp01
        '
        Me.LblDsp01.BackColor = System.Drawing.Color.White
        Me.LblDsp01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp01.Location = New System.Drawing.Point(356, 6)
        Me.LblDsp01.Name = "LblDsp01"
        Me.LblDsp01.Size = New System.Drawing.Size(272, 23)
        Me.LblDsp01.TabIndex = 3115
        Me.LblDsp01.Text = "山田　花子"
        Me.LblDsp01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(237, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 23)
        Me.Label10.TabIndex = 3114
        Me.Label10.Text = "依頼者氏名"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(282, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(3, 493)
        Me.Label39.TabIndex = 3120
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.NendoLbl)
        Me.PnlTop.Controls.Add(Me.NendoBak)
        Me.PnlTop.Controls.Add(Me.Label6)
        Me.PnlTop.Controls.Add(Me.Label10)
        Me.PnlTop.Controls.Add(Me.LblDsp02)
        Me.PnlTop.Controls.Add(Me.LblDsp01)
        Me.PnlTop.Controls.Add(Me.LblDsp00)
        Me.PnlTop.Controls.Add(Me.Label8)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 58)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1008, 34)
        Me.PnlTop.TabIndex = 3122
        '
        'NendoLbl
        '
        Me.NendoLbl.BackColor = System.Drawing.Color.Red
        Me.NendoLbl.ForeColor = System.Drawing.Color.White
        Me.NendoLbl.Location = New System.Drawing.Point(903, 9)
        Me.NendoLbl.Name = "NendoLbl"
        Me.NendoLbl.Size = New System.Drawing.Size(93, 18)
        Me.NendoLbl.TabIndex = 3120
        Me.NendoLbl.Text = "年度更新済"
        Me.NendoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NendoBak
        '
        Me.NendoBak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NendoBak.Location = New System.Drawing.Point(900, 6)
        Me.NendoBak.Name = "NendoBak"
        Me.NendoBak.Size = New System.Drawing.Size(101, 23)
        Me.NendoBak.TabIndex = 3121
        '
        'PnlBody
        '
        Me.PnlBody.AutoScroll = True
        Me.PnlBody.Controls.Add(Me.RyoukinControl1)
        Me.PnlBody.Controls.Add(Me.Panel2)
        Me.PnlBody.Controls.Add(Me.Label39)
        Me.PnlBody.Controls.Add(Me.TabControl2)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 92)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(1008, 498)
        Me.PnlBody.TabIndex = 3239
        '
        'RyoukinControl1
        '
        Me.RyoukinControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RyoukinControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyoukinControl1.Location = New System.Drawing.Point(12, 3)
        Me.RyoukinControl1.Name = "RyoukinControl1"
        Me.RyoukinControl1.Size = New System.Drawing.Size(263, 492)
        Me.RyoukinControl1.TabIndex = 3121
        '
        'CursorTextBox
        '
        Me.CursorTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CursorTextBox.Location = New System.Drawing.Point(3, 718)
        Me.CursorTextBox.Name = "TxtCsr"
        Me.CursorTextBox.Size = New System.Drawing.Size(20, 23)
        Me.CursorTextBox.TabIndex = 3240
        Me.CursorTextBox.TabStop = False
        '
        'DataEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.CursorTextBox)
        Me.Controls.Add(Me.KakTextBox)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTJB06F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
