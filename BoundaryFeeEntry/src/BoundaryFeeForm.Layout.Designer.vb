Partial Class BoundaryFeeForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BoundaryFeeForm))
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
        Me.NextInput = New System.Windows.Forms.TextBox()
        Me.CmdFky10 = New System.Windows.Forms.Button()
        Me.CmdFky4 = New System.Windows.Forms.Button()
        Me.CmdFky9 = New System.Windows.Forms.Button()
        Me.CmdFky5 = New System.Windows.Forms.Button()
        Me.CmdFky8 = New System.Windows.Forms.Button()
        Me.CmdFky6 = New System.Windows.Forms.Button()
        Me.CmdFky7 = New System.Windows.Forms.Button()
        Me.ConfirmBox = New System.Windows.Forms.TextBox()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DisplayLabel0 = New System.Windows.Forms.Label()
        Me.DisplayLabel2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DisplayLabel1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtTb208 = New System.Windows.Forms.TextBox()
        Me.TxtTb108 = New System.Windows.Forms.TextBox()
        Me.TxtTb008 = New System.Windows.Forms.TextBox()
        Me.TxtTb207 = New System.Windows.Forms.TextBox()
        Me.TxtTb107 = New System.Windows.Forms.TextBox()
        Me.TxtTb007 = New System.Windows.Forms.TextBox()
        Me.TxtTb206 = New System.Windows.Forms.TextBox()
        Me.TxtTb106 = New System.Windows.Forms.TextBox()
        Me.TxtTb006 = New System.Windows.Forms.TextBox()
        Me.TxtTb205 = New System.Windows.Forms.TextBox()
        Me.TxtTb105 = New System.Windows.Forms.TextBox()
        Me.TxtTb005 = New System.Windows.Forms.TextBox()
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
        Me.LblBb207 = New System.Windows.Forms.Label()
        Me.LblBb107 = New System.Windows.Forms.Label()
        Me.LblBb007 = New System.Windows.Forms.Label()
        Me.LblBb206 = New System.Windows.Forms.Label()
        Me.LblBb106 = New System.Windows.Forms.Label()
        Me.LblBb006 = New System.Windows.Forms.Label()
        Me.LblBb205 = New System.Windows.Forms.Label()
        Me.LblBb105 = New System.Windows.Forms.Label()
        Me.LblBb005 = New System.Windows.Forms.Label()
        Me.LblBb204 = New System.Windows.Forms.Label()
        Me.LblBb104 = New System.Windows.Forms.Label()
        Me.LblBb004 = New System.Windows.Forms.Label()
        Me.LblBb203 = New System.Windows.Forms.Label()
        Me.LblBb103 = New System.Windows.Forms.Label()
        Me.LblBb003 = New System.Windows.Forms.Label()
        Me.LblBb202 = New System.Windows.Forms.Label()
        Me.LblBb102 = New System.Windows.Forms.Label()
        Me.LblBb002 = New System.Windows.Forms.Label()
        Me.LblBb201 = New System.Windows.Forms.Label()
        Me.LblBb101 = New System.Windows.Forms.Label()
        Me.LblBb001 = New System.Windows.Forms.Label()
        Me.LblBb200 = New System.Windows.Forms.Label()
        Me.LblBb100 = New System.Windows.Forms.Label()
        Me.LblBb000 = New System.Windows.Forms.Label()
        Me.LblDtB08 = New System.Windows.Forms.Label()
        Me.LblDtB07 = New System.Windows.Forms.Label()
        Me.LblDtB06 = New System.Windows.Forms.Label()
        Me.LblDtB05 = New System.Windows.Forms.Label()
        Me.VSBar1 = New System.Windows.Forms.VScrollBar()
        Me.LblDtB04 = New System.Windows.Forms.Label()
        Me.LblDtB03 = New System.Windows.Forms.Label()
        Me.LblDtB02 = New System.Windows.Forms.Label()
        Me.LblDtB01 = New System.Windows.Forms.Label()
        Me.LblDtB00 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblDtC00 = New System.Windows.Forms.Label()
        Me.LblDtA00 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SectionCUnitPriceBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SectionCAdjustBox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SectionCQuantityBox = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SectionAUnitPriceBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SectionAAdjustBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SectionAQuantityBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnSansyo = New System.Windows.Forms.Button()
        Me.LblBkA02 = New System.Windows.Forms.Label()
        Me.LblBkA01 = New System.Windows.Forms.Label()
        Me.LblBkA00 = New System.Windows.Forms.Label()
        Me.LblBkC02 = New System.Windows.Forms.Label()
        Me.LblBkC01 = New System.Windows.Forms.Label()
        Me.LblBkC00 = New System.Windows.Forms.Label()
        Me.LblBb008 = New System.Windows.Forms.Label()
        Me.LblBb208 = New System.Windows.Forms.Label()
        Me.LblBb108 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.LblDsp02 = New System.Windows.Forms.Label()
        Me.LblDsp00 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblDsp01 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.NendoLbl = New System.Windows.Forms.Label()
        Me.NendoBak = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl()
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
        Me.Panel1.Controls.Add(Me.NextInput)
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
        'NextInput
        '
        Me.NextInput.Location = New System.Drawing.Point(3, 120)
        Me.NextInput.Name = "TxtNxt"
        Me.NextInput.Size = New System.Drawing.Size(20, 23)
        Me.NextInput.TabIndex = 1081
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
        'ConfirmBox
        '
        Me.ConfirmBox.Location = New System.Drawing.Point(984, 718)
        Me.ConfirmBox.Name = "TxtKak"
        Me.ConfirmBox.Size = New System.Drawing.Size(20, 23)
        Me.ConfirmBox.TabIndex = 1158
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（境界点関係）"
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
        Me.Panel2.Controls.Add(Me.DisplayLabel0)
        Me.Panel2.Controls.Add(Me.DisplayLabel2)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.DisplayLabel1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TxtTb208)
        Me.Panel2.Controls.Add(Me.TxtTb108)
        Me.Panel2.Controls.Add(Me.TxtTb008)
        Me.Panel2.Controls.Add(Me.TxtTb207)
        Me.Panel2.Controls.Add(Me.TxtTb107)
        Me.Panel2.Controls.Add(Me.TxtTb007)
        Me.Panel2.Controls.Add(Me.TxtTb206)
        Me.Panel2.Controls.Add(Me.TxtTb106)
        Me.Panel2.Controls.Add(Me.TxtTb006)
        Me.Panel2.Controls.Add(Me.TxtTb205)
        Me.Panel2.Controls.Add(Me.TxtTb105)
        Me.Panel2.Controls.Add(Me.TxtTb005)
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
        Me.Panel2.Controls.Add(Me.LblBb207)
        Me.Panel2.Controls.Add(Me.LblBb107)
        Me.Panel2.Controls.Add(Me.LblBb007)
        Me.Panel2.Controls.Add(Me.LblBb206)
        Me.Panel2.Controls.Add(Me.LblBb106)
        Me.Panel2.Controls.Add(Me.LblBb006)
        Me.Panel2.Controls.Add(Me.LblBb205)
        Me.Panel2.Controls.Add(Me.LblBb105)
        Me.Panel2.Controls.Add(Me.LblBb005)
        Me.Panel2.Controls.Add(Me.LblBb204)
        Me.Panel2.Controls.Add(Me.LblBb104)
        Me.Panel2.Controls.Add(Me.LblBb004)
        Me.Panel2.Controls.Add(Me.LblBb203)
        Me.Panel2.Controls.Add(Me.LblBb103)
        Me.Panel2.Controls.Add(Me.LblBb003)
        Me.Panel2.Controls.Add(Me.LblBb202)
        Me.Panel2.Controls.Add(Me.LblBb102)
        Me.Panel2.Controls.Add(Me.LblBb002)
        Me.Panel2.Controls.Add(Me.LblBb201)
        Me.Panel2.Controls.Add(Me.LblBb101)
        Me.Panel2.Controls.Add(Me.LblBb001)
        Me.Panel2.Controls.Add(Me.LblBb200)
        Me.Panel2.Controls.Add(Me.LblBb100)
        Me.Panel2.Controls.Add(Me.LblBb000)
        Me.Panel2.Controls.Add(Me.LblDtB08)
        Me.Panel2.Controls.Add(Me.LblDtB07)
        Me.Panel2.Controls.Add(Me.LblDtB06)
        Me.Panel2.Controls.Add(Me.LblDtB05)
        Me.Panel2.Controls.Add(Me.VSBar1)
        Me.Panel2.Controls.Add(Me.LblDtB04)
        Me.Panel2.Controls.Add(Me.LblDtB03)
        Me.Panel2.Controls.Add(Me.LblDtB02)
        Me.Panel2.Controls.Add(Me.LblDtB01)
        Me.Panel2.Controls.Add(Me.LblDtB00)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.LblDtC00)
        Me.Panel2.Controls.Add(Me.LblDtA00)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.SectionCUnitPriceBox)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.SectionCAdjustBox)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.SectionCQuantityBox)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.SectionAUnitPriceBox)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.SectionAAdjustBox)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.SectionAQuantityBox)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.BtnSansyo)
        Me.Panel2.Controls.Add(Me.LblBkA02)
        Me.Panel2.Controls.Add(Me.LblBkA01)
        Me.Panel2.Controls.Add(Me.LblBkA00)
        Me.Panel2.Controls.Add(Me.LblBkC02)
        Me.Panel2.Controls.Add(Me.LblBkC01)
        Me.Panel2.Controls.Add(Me.LblBkC00)
        Me.Panel2.Controls.Add(Me.LblBb008)
        Me.Panel2.Controls.Add(Me.LblBb208)
        Me.Panel2.Controls.Add(Me.LblBb108)
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        Me.Panel2.TabIndex = 3116
        '
        'DisplayLabel0
        '
        Me.DisplayLabel0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DisplayLabel0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DisplayLabel0.Location = New System.Drawing.Point(3, 3)
        Me.DisplayLabel0.Name = "LblDpA00"
        Me.DisplayLabel0.Size = New System.Drawing.Size(58, 26)
        Me.DisplayLabel0.TabIndex = 3238
        Me.DisplayLabel0.Text = "土地"
        Me.DisplayLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayLabel2
        '
        Me.DisplayLabel2.BackColor = System.Drawing.Color.White
        Me.DisplayLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DisplayLabel2.ForeColor = System.Drawing.Color.Green
        Me.DisplayLabel2.Location = New System.Drawing.Point(543, 5)
        Me.DisplayLabel2.Name = "LblDpA02"
        Me.DisplayLabel2.Size = New System.Drawing.Size(114, 23)
        Me.DisplayLabel2.TabIndex = 3236
        Me.DisplayLabel2.Text = "999,999"
        Me.DisplayLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'DisplayLabel1
        '
        Me.DisplayLabel1.BackColor = System.Drawing.Color.White
        Me.DisplayLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DisplayLabel1.Location = New System.Drawing.Point(178, 5)
        Me.DisplayLabel1.Name = "LblDpA01"
        Me.DisplayLabel1.Size = New System.Drawing.Size(250, 23)
        Me.DisplayLabel1.TabIndex = 3234
        Me.DisplayLabel1.Text = "表　　示"
        Me.DisplayLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'TxtTb208
        '
        Me.TxtTb208.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb208.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb208.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb208.Location = New System.Drawing.Point(324, 336)
        Me.TxtTb208.MaxLength = 8
        Me.TxtTb208.Name = "TxtTb208"
        Me.TxtTb208.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb208.TabIndex = 3172
        '
        'TxtTb108
        '
        Me.TxtTb108.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb108.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb108.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb108.Location = New System.Drawing.Point(210, 336)
        Me.TxtTb108.MaxLength = 3
        Me.TxtTb108.Name = "TxtTb108"
        Me.TxtTb108.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb108.TabIndex = 3171
        '
        'TxtTb008
        '
        Me.TxtTb008.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb008.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb008.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb008.Location = New System.Drawing.Point(96, 336)
        Me.TxtTb008.MaxLength = 3
        Me.TxtTb008.Name = "TxtTb008"
        Me.TxtTb008.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb008.TabIndex = 3170
        '
        'TxtTb207
        '
        Me.TxtTb207.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb207.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb207.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb207.Location = New System.Drawing.Point(324, 314)
        Me.TxtTb207.MaxLength = 8
        Me.TxtTb207.Name = "TxtTb207"
        Me.TxtTb207.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb207.TabIndex = 3169
        '
        'TxtTb107
        '
        Me.TxtTb107.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb107.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb107.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb107.Location = New System.Drawing.Point(210, 314)
        Me.TxtTb107.MaxLength = 3
        Me.TxtTb107.Name = "TxtTb107"
        Me.TxtTb107.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb107.TabIndex = 3168
        '
        'TxtTb007
        '
        Me.TxtTb007.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb007.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb007.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb007.Location = New System.Drawing.Point(96, 314)
        Me.TxtTb007.MaxLength = 3
        Me.TxtTb007.Name = "TxtTb007"
        Me.TxtTb007.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb007.TabIndex = 3167
        '
        'TxtTb206
        '
        Me.TxtTb206.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb206.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb206.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb206.Location = New System.Drawing.Point(324, 292)
        Me.TxtTb206.MaxLength = 8
        Me.TxtTb206.Name = "TxtTb206"
        Me.TxtTb206.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb206.TabIndex = 3166
        '
        'TxtTb106
        '
        Me.TxtTb106.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb106.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb106.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb106.Location = New System.Drawing.Point(210, 292)
        Me.TxtTb106.MaxLength = 3
        Me.TxtTb106.Name = "TxtTb106"
        Me.TxtTb106.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb106.TabIndex = 3165
        '
        'TxtTb006
        '
        Me.TxtTb006.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb006.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb006.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb006.Location = New System.Drawing.Point(96, 292)
        Me.TxtTb006.MaxLength = 3
        Me.TxtTb006.Name = "TxtTb006"
        Me.TxtTb006.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb006.TabIndex = 3164
        '
        'TxtTb205
        '
        Me.TxtTb205.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb205.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb205.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb205.Location = New System.Drawing.Point(324, 270)
        Me.TxtTb205.MaxLength = 8
        Me.TxtTb205.Name = "TxtTb205"
        Me.TxtTb205.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb205.TabIndex = 3163
        '
        'TxtTb105
        '
        Me.TxtTb105.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb105.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb105.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb105.Location = New System.Drawing.Point(210, 270)
        Me.TxtTb105.MaxLength = 3
        Me.TxtTb105.Name = "TxtTb105"
        Me.TxtTb105.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb105.TabIndex = 3162
        '
        'TxtTb005
        '
        Me.TxtTb005.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb005.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb005.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb005.Location = New System.Drawing.Point(96, 270)
        Me.TxtTb005.MaxLength = 3
        Me.TxtTb005.Name = "TxtTb005"
        Me.TxtTb005.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb005.TabIndex = 3161
        '
        'TxtTb204
        '
        Me.TxtTb204.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb204.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb204.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb204.Location = New System.Drawing.Point(324, 248)
        Me.TxtTb204.MaxLength = 8
        Me.TxtTb204.Name = "TxtTb204"
        Me.TxtTb204.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb204.TabIndex = 3154
        '
        'TxtTb104
        '
        Me.TxtTb104.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb104.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb104.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb104.Location = New System.Drawing.Point(210, 248)
        Me.TxtTb104.MaxLength = 3
        Me.TxtTb104.Name = "TxtTb104"
        Me.TxtTb104.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb104.TabIndex = 3153
        '
        'TxtTb004
        '
        Me.TxtTb004.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb004.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb004.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb004.Location = New System.Drawing.Point(96, 248)
        Me.TxtTb004.MaxLength = 3
        Me.TxtTb004.Name = "TxtTb004"
        Me.TxtTb004.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb004.TabIndex = 3152
        '
        'TxtTb203
        '
        Me.TxtTb203.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb203.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb203.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb203.Location = New System.Drawing.Point(324, 226)
        Me.TxtTb203.MaxLength = 8
        Me.TxtTb203.Name = "TxtTb203"
        Me.TxtTb203.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb203.TabIndex = 3151
        '
        'TxtTb103
        '
        Me.TxtTb103.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb103.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb103.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb103.Location = New System.Drawing.Point(210, 226)
        Me.TxtTb103.MaxLength = 3
        Me.TxtTb103.Name = "TxtTb103"
        Me.TxtTb103.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb103.TabIndex = 3150
        '
        'TxtTb003
        '
        Me.TxtTb003.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb003.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb003.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb003.Location = New System.Drawing.Point(96, 226)
        Me.TxtTb003.MaxLength = 3
        Me.TxtTb003.Name = "TxtTb003"
        Me.TxtTb003.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb003.TabIndex = 3149
        '
        'TxtTb202
        '
        Me.TxtTb202.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb202.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb202.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb202.Location = New System.Drawing.Point(324, 204)
        Me.TxtTb202.MaxLength = 8
        Me.TxtTb202.Name = "TxtTb202"
        Me.TxtTb202.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb202.TabIndex = 3148
        '
        'TxtTb102
        '
        Me.TxtTb102.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb102.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb102.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb102.Location = New System.Drawing.Point(210, 204)
        Me.TxtTb102.MaxLength = 3
        Me.TxtTb102.Name = "TxtTb102"
        Me.TxtTb102.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb102.TabIndex = 3147
        '
        'TxtTb002
        '
        Me.TxtTb002.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb002.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb002.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb002.Location = New System.Drawing.Point(96, 204)
        Me.TxtTb002.MaxLength = 3
        Me.TxtTb002.Name = "TxtTb002"
        Me.TxtTb002.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb002.TabIndex = 3146
        '
        'TxtTb201
        '
        Me.TxtTb201.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb201.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb201.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb201.Location = New System.Drawing.Point(324, 182)
        Me.TxtTb201.MaxLength = 8
        Me.TxtTb201.Name = "TxtTb201"
        Me.TxtTb201.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb201.TabIndex = 3145
        '
        'TxtTb101
        '
        Me.TxtTb101.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb101.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb101.Location = New System.Drawing.Point(210, 182)
        Me.TxtTb101.MaxLength = 3
        Me.TxtTb101.Name = "TxtTb101"
        Me.TxtTb101.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb101.TabIndex = 3144
        '
        'TxtTb001
        '
        Me.TxtTb001.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb001.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb001.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb001.Location = New System.Drawing.Point(96, 182)
        Me.TxtTb001.MaxLength = 3
        Me.TxtTb001.Name = "TxtTb001"
        Me.TxtTb001.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb001.TabIndex = 3143
        '
        'TxtTb200
        '
        Me.TxtTb200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb200.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb200.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb200.Location = New System.Drawing.Point(324, 160)
        Me.TxtTb200.MaxLength = 8
        Me.TxtTb200.Name = "TxtTb200"
        Me.TxtTb200.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb200.TabIndex = 3142
        '
        'TxtTb100
        '
        Me.TxtTb100.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb100.Location = New System.Drawing.Point(210, 160)
        Me.TxtTb100.MaxLength = 3
        Me.TxtTb100.Name = "TxtTb100"
        Me.TxtTb100.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb100.TabIndex = 3141
        '
        'TxtTb000
        '
        Me.TxtTb000.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb000.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb000.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb000.Location = New System.Drawing.Point(96, 160)
        Me.TxtTb000.MaxLength = 3
        Me.TxtTb000.Name = "TxtTb000"
        Me.TxtTb000.Size = New System.Drawing.Size(88, 16)
        Me.TxtTb000.TabIndex = 3140
        '
        'LblBb207
        '
        Me.LblBb207.BackColor = System.Drawing.Color.White
        Me.LblBb207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb207.Location = New System.Drawing.Point(301, 311)
        Me.LblBb207.Name = "LblBb207"
        Me.LblBb207.Size = New System.Drawing.Size(115, 23)
        Me.LblBb207.TabIndex = 3206
        '
        'LblBb107
        '
        Me.LblBb107.BackColor = System.Drawing.Color.White
        Me.LblBb107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb107.Location = New System.Drawing.Point(187, 311)
        Me.LblBb107.Name = "LblBb107"
        Me.LblBb107.Size = New System.Drawing.Size(115, 23)
        Me.LblBb107.TabIndex = 3205
        '
        'LblBb007
        '
        Me.LblBb007.BackColor = System.Drawing.Color.White
        Me.LblBb007.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb007.Location = New System.Drawing.Point(73, 311)
        Me.LblBb007.Name = "LblBb007"
        Me.LblBb007.Size = New System.Drawing.Size(115, 23)
        Me.LblBb007.TabIndex = 3204
        '
        'LblBb206
        '
        Me.LblBb206.BackColor = System.Drawing.Color.White
        Me.LblBb206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb206.Location = New System.Drawing.Point(301, 289)
        Me.LblBb206.Name = "LblBb206"
        Me.LblBb206.Size = New System.Drawing.Size(115, 23)
        Me.LblBb206.TabIndex = 3203
        '
        'LblBb106
        '
        Me.LblBb106.BackColor = System.Drawing.Color.White
        Me.LblBb106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb106.Location = New System.Drawing.Point(187, 289)
        Me.LblBb106.Name = "LblBb106"
        Me.LblBb106.Size = New System.Drawing.Size(115, 23)
        Me.LblBb106.TabIndex = 3202
        '
        'LblBb006
        '
        Me.LblBb006.BackColor = System.Drawing.Color.White
        Me.LblBb006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb006.Location = New System.Drawing.Point(73, 289)
        Me.LblBb006.Name = "LblBb006"
        Me.LblBb006.Size = New System.Drawing.Size(115, 23)
        Me.LblBb006.TabIndex = 3201
        '
        'LblBb205
        '
        Me.LblBb205.BackColor = System.Drawing.Color.White
        Me.LblBb205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb205.Location = New System.Drawing.Point(301, 267)
        Me.LblBb205.Name = "LblBb205"
        Me.LblBb205.Size = New System.Drawing.Size(115, 23)
        Me.LblBb205.TabIndex = 3200
        '
        'LblBb105
        '
        Me.LblBb105.BackColor = System.Drawing.Color.White
        Me.LblBb105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb105.Location = New System.Drawing.Point(187, 267)
        Me.LblBb105.Name = "LblBb105"
        Me.LblBb105.Size = New System.Drawing.Size(115, 23)
        Me.LblBb105.TabIndex = 3199
        '
        'LblBb005
        '
        Me.LblBb005.BackColor = System.Drawing.Color.White
        Me.LblBb005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb005.Location = New System.Drawing.Point(73, 267)
        Me.LblBb005.Name = "LblBb005"
        Me.LblBb005.Size = New System.Drawing.Size(115, 23)
        Me.LblBb005.TabIndex = 3198
        '
        'LblBb204
        '
        Me.LblBb204.BackColor = System.Drawing.Color.White
        Me.LblBb204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb204.Location = New System.Drawing.Point(301, 245)
        Me.LblBb204.Name = "LblBb204"
        Me.LblBb204.Size = New System.Drawing.Size(115, 23)
        Me.LblBb204.TabIndex = 3197
        '
        'LblBb104
        '
        Me.LblBb104.BackColor = System.Drawing.Color.White
        Me.LblBb104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb104.Location = New System.Drawing.Point(187, 245)
        Me.LblBb104.Name = "LblBb104"
        Me.LblBb104.Size = New System.Drawing.Size(115, 23)
        Me.LblBb104.TabIndex = 3196
        '
        'LblBb004
        '
        Me.LblBb004.BackColor = System.Drawing.Color.White
        Me.LblBb004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb004.Location = New System.Drawing.Point(73, 245)
        Me.LblBb004.Name = "LblBb004"
        Me.LblBb004.Size = New System.Drawing.Size(115, 23)
        Me.LblBb004.TabIndex = 3195
        '
        'LblBb203
        '
        Me.LblBb203.BackColor = System.Drawing.Color.White
        Me.LblBb203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb203.Location = New System.Drawing.Point(301, 223)
        Me.LblBb203.Name = "LblBb203"
        Me.LblBb203.Size = New System.Drawing.Size(115, 23)
        Me.LblBb203.TabIndex = 3194
        '
        'LblBb103
        '
        Me.LblBb103.BackColor = System.Drawing.Color.White
        Me.LblBb103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb103.Location = New System.Drawing.Point(187, 223)
        Me.LblBb103.Name = "LblBb103"
        Me.LblBb103.Size = New System.Drawing.Size(115, 23)
        Me.LblBb103.TabIndex = 3193
        '
        'LblBb003
        '
        Me.LblBb003.BackColor = System.Drawing.Color.White
        Me.LblBb003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb003.Location = New System.Drawing.Point(73, 223)
        Me.LblBb003.Name = "LblBb003"
        Me.LblBb003.Size = New System.Drawing.Size(115, 23)
        Me.LblBb003.TabIndex = 3192
        '
        'LblBb202
        '
        Me.LblBb202.BackColor = System.Drawing.Color.White
        Me.LblBb202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb202.Location = New System.Drawing.Point(301, 201)
        Me.LblBb202.Name = "LblBb202"
        Me.LblBb202.Size = New System.Drawing.Size(115, 23)
        Me.LblBb202.TabIndex = 3191
        '
        'LblBb102
        '
        Me.LblBb102.BackColor = System.Drawing.Color.White
        Me.LblBb102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb102.Location = New System.Drawing.Point(187, 201)
        Me.LblBb102.Name = "LblBb102"
        Me.LblBb102.Size = New System.Drawing.Size(115, 23)
        Me.LblBb102.TabIndex = 3190
        '
        'LblBb002
        '
        Me.LblBb002.BackColor = System.Drawing.Color.White
        Me.LblBb002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb002.Location = New System.Drawing.Point(73, 201)
        Me.LblBb002.Name = "LblBb002"
        Me.LblBb002.Size = New System.Drawing.Size(115, 23)
        Me.LblBb002.TabIndex = 3189
        '
        'LblBb201
        '
        Me.LblBb201.BackColor = System.Drawing.Color.White
        Me.LblBb201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb201.Location = New System.Drawing.Point(301, 179)
        Me.LblBb201.Name = "LblBb201"
        Me.LblBb201.Size = New System.Drawing.Size(115, 23)
        Me.LblBb201.TabIndex = 3188
        '
        'LblBb101
        '
        Me.LblBb101.BackColor = System.Drawing.Color.White
        Me.LblBb101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb101.Location = New System.Drawing.Point(187, 179)
        Me.LblBb101.Name = "LblBb101"
        Me.LblBb101.Size = New System.Drawing.Size(115, 23)
        Me.LblBb101.TabIndex = 3187
        '
        'LblBb001
        '
        Me.LblBb001.BackColor = System.Drawing.Color.White
        Me.LblBb001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb001.Location = New System.Drawing.Point(73, 179)
        Me.LblBb001.Name = "LblBb001"
        Me.LblBb001.Size = New System.Drawing.Size(115, 23)
        Me.LblBb001.TabIndex = 3186
        '
        'LblBb200
        '
        Me.LblBb200.BackColor = System.Drawing.Color.White
        Me.LblBb200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb200.Location = New System.Drawing.Point(301, 157)
        Me.LblBb200.Name = "LblBb200"
        Me.LblBb200.Size = New System.Drawing.Size(115, 23)
        Me.LblBb200.TabIndex = 3185
        '
        'LblBb100
        '
        Me.LblBb100.BackColor = System.Drawing.Color.White
        Me.LblBb100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb100.Location = New System.Drawing.Point(187, 157)
        Me.LblBb100.Name = "LblBb100"
        Me.LblBb100.Size = New System.Drawing.Size(115, 23)
        Me.LblBb100.TabIndex = 3184
        '
        'LblBb000
        '
        Me.LblBb000.BackColor = System.Drawing.Color.White
        Me.LblBb000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb000.Location = New System.Drawing.Point(73, 157)
        Me.LblBb000.Name = "LblBb000"
        Me.LblBb000.Size = New System.Drawing.Size(115, 23)
        Me.LblBb000.TabIndex = 3183
        '
        'LblDtB08
        '
        Me.LblDtB08.BackColor = System.Drawing.Color.White
        Me.LblDtB08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB08.ForeColor = System.Drawing.Color.Green
        Me.LblDtB08.Location = New System.Drawing.Point(415, 333)
        Me.LblDtB08.Name = "LblDtB08"
        Me.LblDtB08.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB08.TabIndex = 3176
        Me.LblDtB08.Text = "0"
        Me.LblDtB08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtB07
        '
        Me.LblDtB07.BackColor = System.Drawing.Color.White
        Me.LblDtB07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB07.ForeColor = System.Drawing.Color.Green
        Me.LblDtB07.Location = New System.Drawing.Point(415, 311)
        Me.LblDtB07.Name = "LblDtB07"
        Me.LblDtB07.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB07.TabIndex = 3175
        Me.LblDtB07.Text = "0"
        Me.LblDtB07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtB06
        '
        Me.LblDtB06.BackColor = System.Drawing.Color.White
        Me.LblDtB06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB06.ForeColor = System.Drawing.Color.Green
        Me.LblDtB06.Location = New System.Drawing.Point(415, 289)
        Me.LblDtB06.Name = "LblDtB06"
        Me.LblDtB06.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB06.TabIndex = 3174
        Me.LblDtB06.Text = "0"
        Me.LblDtB06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtB05
        '
        Me.LblDtB05.BackColor = System.Drawing.Color.White
        Me.LblDtB05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB05.ForeColor = System.Drawing.Color.Green
        Me.LblDtB05.Location = New System.Drawing.Point(415, 267)
        Me.LblDtB05.Name = "LblDtB05"
        Me.LblDtB05.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB05.TabIndex = 3173
        Me.LblDtB05.Text = "0"
        Me.LblDtB05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VSBar1
        '
        Me.VSBar1.Location = New System.Drawing.Point(531, 135)
        Me.VSBar1.Name = "VSBar1"
        Me.VSBar1.Size = New System.Drawing.Size(18, 221)
        Me.VSBar1.TabIndex = 3160
        '
        'LblDtB04
        '
        Me.LblDtB04.BackColor = System.Drawing.Color.White
        Me.LblDtB04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB04.ForeColor = System.Drawing.Color.Green
        Me.LblDtB04.Location = New System.Drawing.Point(415, 245)
        Me.LblDtB04.Name = "LblDtB04"
        Me.LblDtB04.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB04.TabIndex = 3159
        Me.LblDtB04.Text = "0"
        Me.LblDtB04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtB03
        '
        Me.LblDtB03.BackColor = System.Drawing.Color.White
        Me.LblDtB03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB03.ForeColor = System.Drawing.Color.Green
        Me.LblDtB03.Location = New System.Drawing.Point(415, 223)
        Me.LblDtB03.Name = "LblDtB03"
        Me.LblDtB03.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB03.TabIndex = 3158
        Me.LblDtB03.Text = "0"
        Me.LblDtB03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtB02
        '
        Me.LblDtB02.BackColor = System.Drawing.Color.White
        Me.LblDtB02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB02.ForeColor = System.Drawing.Color.Green
        Me.LblDtB02.Location = New System.Drawing.Point(415, 201)
        Me.LblDtB02.Name = "LblDtB02"
        Me.LblDtB02.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB02.TabIndex = 3157
        Me.LblDtB02.Text = "0"
        Me.LblDtB02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtB01
        '
        Me.LblDtB01.BackColor = System.Drawing.Color.White
        Me.LblDtB01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB01.ForeColor = System.Drawing.Color.Green
        Me.LblDtB01.Location = New System.Drawing.Point(415, 179)
        Me.LblDtB01.Name = "LblDtB01"
        Me.LblDtB01.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB01.TabIndex = 3156
        Me.LblDtB01.Text = "0"
        Me.LblDtB01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtB00
        '
        Me.LblDtB00.BackColor = System.Drawing.Color.White
        Me.LblDtB00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB00.ForeColor = System.Drawing.Color.Green
        Me.LblDtB00.Location = New System.Drawing.Point(415, 157)
        Me.LblDtB00.Name = "LblDtB00"
        Me.LblDtB00.Size = New System.Drawing.Size(115, 23)
        Me.LblDtB00.TabIndex = 3155
        Me.LblDtB00.Text = "0"
        Me.LblDtB00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(415, 135)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 23)
        Me.Label15.TabIndex = 3139
        Me.Label15.Text = "金　　額"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(301, 135)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 23)
        Me.Label16.TabIndex = 3138
        Me.Label16.Text = "単　　価"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(187, 135)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 23)
        Me.Label17.TabIndex = 3137
        Me.Label17.Text = "加 減 率"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(73, 135)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 23)
        Me.Label18.TabIndex = 3136
        Me.Label18.Text = "点　　数"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDtC00
        '
        Me.LblDtC00.BackColor = System.Drawing.Color.White
        Me.LblDtC00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtC00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtC00.ForeColor = System.Drawing.Color.Green
        Me.LblDtC00.Location = New System.Drawing.Point(415, 408)
        Me.LblDtC00.Name = "LblDtC00"
        Me.LblDtC00.Size = New System.Drawing.Size(115, 23)
        Me.LblDtC00.TabIndex = 3135
        Me.LblDtC00.Text = "0"
        Me.LblDtC00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtA00
        '
        Me.LblDtA00.BackColor = System.Drawing.Color.White
        Me.LblDtA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtA00.ForeColor = System.Drawing.Color.Green
        Me.LblDtA00.Location = New System.Drawing.Point(415, 81)
        Me.LblDtA00.Name = "LblDtA00"
        Me.LblDtA00.Size = New System.Drawing.Size(115, 23)
        Me.LblDtA00.TabIndex = 3134
        Me.LblDtA00.Text = "0"
        Me.LblDtA00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(415, 386)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(115, 23)
        Me.Label19.TabIndex = 3133
        Me.Label19.Text = "金　　額"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionCUnitPriceBox
        '
        Me.SectionCUnitPriceBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SectionCUnitPriceBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCUnitPriceBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SectionCUnitPriceBox.Location = New System.Drawing.Point(324, 411)
        Me.SectionCUnitPriceBox.MaxLength = 8
        Me.SectionCUnitPriceBox.Name = "TxtDtC02"
        Me.SectionCUnitPriceBox.Size = New System.Drawing.Size(88, 16)
        Me.SectionCUnitPriceBox.TabIndex = 3132
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(301, 386)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(115, 23)
        Me.Label21.TabIndex = 3131
        Me.Label21.Text = "単　　価"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionCAdjustBox
        '
        Me.SectionCAdjustBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SectionCAdjustBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCAdjustBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SectionCAdjustBox.Location = New System.Drawing.Point(210, 411)
        Me.SectionCAdjustBox.MaxLength = 3
        Me.SectionCAdjustBox.Name = "TxtDtC01"
        Me.SectionCAdjustBox.Size = New System.Drawing.Size(88, 16)
        Me.SectionCAdjustBox.TabIndex = 3130
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(187, 386)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(115, 23)
        Me.Label22.TabIndex = 3129
        Me.Label22.Text = "加 減 率"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(73, 364)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(457, 21)
        Me.Label23.TabIndex = 3128
        Me.Label23.Text = "○引照点測量"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SectionCQuantityBox
        '
        Me.SectionCQuantityBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SectionCQuantityBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCQuantityBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SectionCQuantityBox.Location = New System.Drawing.Point(96, 411)
        Me.SectionCQuantityBox.MaxLength = 3
        Me.SectionCQuantityBox.Name = "TxtDtC00"
        Me.SectionCQuantityBox.Size = New System.Drawing.Size(88, 16)
        Me.SectionCQuantityBox.TabIndex = 3127
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(73, 386)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(115, 23)
        Me.Label24.TabIndex = 3126
        Me.Label24.Text = "点　　数"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(73, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(457, 21)
        Me.Label14.TabIndex = 3125
        Me.Label14.Text = "○境界標埋設"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(415, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 23)
        Me.Label9.TabIndex = 3124
        Me.Label9.Text = "金　　額"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionAUnitPriceBox
        '
        Me.SectionAUnitPriceBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SectionAUnitPriceBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionAUnitPriceBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SectionAUnitPriceBox.Location = New System.Drawing.Point(324, 84)
        Me.SectionAUnitPriceBox.MaxLength = 8
        Me.SectionAUnitPriceBox.Name = "TxtDtA02"
        Me.SectionAUnitPriceBox.Size = New System.Drawing.Size(88, 16)
        Me.SectionAUnitPriceBox.TabIndex = 3123
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(301, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 23)
        Me.Label7.TabIndex = 3122
        Me.Label7.Text = "単　　価"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionAAdjustBox
        '
        Me.SectionAAdjustBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SectionAAdjustBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionAAdjustBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SectionAAdjustBox.Location = New System.Drawing.Point(210, 84)
        Me.SectionAAdjustBox.MaxLength = 3
        Me.SectionAAdjustBox.Name = "TxtDtA01"
        Me.SectionAAdjustBox.Size = New System.Drawing.Size(88, 16)
        Me.SectionAAdjustBox.TabIndex = 3121
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(187, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 23)
        Me.Label5.TabIndex = 3120
        Me.Label5.Text = "加 減 率"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(73, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(457, 21)
        Me.Label3.TabIndex = 3119
        Me.Label3.Text = "○境界点測設"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SectionAQuantityBox
        '
        Me.SectionAQuantityBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SectionAQuantityBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionAQuantityBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SectionAQuantityBox.Location = New System.Drawing.Point(96, 84)
        Me.SectionAQuantityBox.MaxLength = 3
        Me.SectionAQuantityBox.Name = "TxtDtA00"
        Me.SectionAQuantityBox.Size = New System.Drawing.Size(88, 16)
        Me.SectionAQuantityBox.TabIndex = 3118
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(73, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 23)
        Me.Label2.TabIndex = 3117
        Me.Label2.Text = "点　　数"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSansyo
        '
        Me.BtnSansyo.Location = New System.Drawing.Point(592, 429)
        Me.BtnSansyo.Name = "BtnSansyo"
        Me.BtnSansyo.Size = New System.Drawing.Size(72, 30)
        Me.BtnSansyo.TabIndex = 3116
        Me.BtnSansyo.TabStop = False
        Me.BtnSansyo.Text = "参　照"
        Me.BtnSansyo.UseVisualStyleBackColor = True
        '
        'LblBkA02
        '
        Me.LblBkA02.BackColor = System.Drawing.Color.White
        Me.LblBkA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA02.Location = New System.Drawing.Point(301, 81)
        Me.LblBkA02.Name = "LblBkA02"
        Me.LblBkA02.Size = New System.Drawing.Size(115, 23)
        Me.LblBkA02.TabIndex = 3179
        '
        'LblBkA01
        '
        Me.LblBkA01.BackColor = System.Drawing.Color.White
        Me.LblBkA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA01.Location = New System.Drawing.Point(187, 81)
        Me.LblBkA01.Name = "LblBkA01"
        Me.LblBkA01.Size = New System.Drawing.Size(115, 23)
        Me.LblBkA01.TabIndex = 3178
        '
        'LblBkA00
        '
        Me.LblBkA00.BackColor = System.Drawing.Color.White
        Me.LblBkA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA00.Location = New System.Drawing.Point(73, 81)
        Me.LblBkA00.Name = "LblBkA00"
        Me.LblBkA00.Size = New System.Drawing.Size(115, 23)
        Me.LblBkA00.TabIndex = 3177
        '
        'LblBkC02
        '
        Me.LblBkC02.BackColor = System.Drawing.Color.White
        Me.LblBkC02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkC02.Location = New System.Drawing.Point(301, 408)
        Me.LblBkC02.Name = "LblBkC02"
        Me.LblBkC02.Size = New System.Drawing.Size(115, 23)
        Me.LblBkC02.TabIndex = 3182
        '
        'LblBkC01
        '
        Me.LblBkC01.BackColor = System.Drawing.Color.White
        Me.LblBkC01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkC01.Location = New System.Drawing.Point(187, 408)
        Me.LblBkC01.Name = "LblBkC01"
        Me.LblBkC01.Size = New System.Drawing.Size(115, 23)
        Me.LblBkC01.TabIndex = 3181
        '
        'LblBkC00
        '
        Me.LblBkC00.BackColor = System.Drawing.Color.White
        Me.LblBkC00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkC00.Location = New System.Drawing.Point(73, 408)
        Me.LblBkC00.Name = "LblBkC00"
        Me.LblBkC00.Size = New System.Drawing.Size(115, 23)
        Me.LblBkC00.TabIndex = 3180
        '
        'LblBb008
        '
        Me.LblBb008.BackColor = System.Drawing.Color.White
        Me.LblBb008.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb008.Location = New System.Drawing.Point(73, 333)
        Me.LblBb008.Name = "LblBb008"
        Me.LblBb008.Size = New System.Drawing.Size(115, 23)
        Me.LblBb008.TabIndex = 3207
        '
        'LblBb208
        '
        Me.LblBb208.BackColor = System.Drawing.Color.White
        Me.LblBb208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb208.Location = New System.Drawing.Point(301, 333)
        Me.LblBb208.Name = "LblBb208"
        Me.LblBb208.Size = New System.Drawing.Size(115, 23)
        Me.LblBb208.TabIndex = 3209
        '
        'LblBb108
        '
        Me.LblBb108.BackColor = System.Drawing.Color.White
        Me.LblBb108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBb108.Location = New System.Drawing.Point(187, 333)
        Me.LblBb108.Name = "LblBb108"
        Me.LblBb108.Size = New System.Drawing.Size(115, 23)
        Me.LblBb108.TabIndex = 3208
        '
        'TabControl2
        '
        Me.TabControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(290, 2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(678, 492)
        Me.TabControl2.TabIndex = 3117
        Me.TabControl2.TabStop = False
        '
        'LblDsp02
        '
        Me.LblDsp02.BackColor = System.Drawing.Color.White
        Me.LblDsp02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp02.Location = New System.Drawing.Point(759, 6)
        Me.LblDsp02.Name = "LblDsp02"
        Me.LblDsp02.Size = New System.Drawing.Size(119, 23)
        Me.LblDsp02.TabIndex = 3124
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
        Me.LblDsp00.TabIndex = 3122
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
        Me.Label6.TabIndex = 3121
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
        Me.Label8.TabIndex = 3123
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
        Me.LblDsp01.TabIndex = 3120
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
        Me.Label10.TabIndex = 3119
        Me.Label10.Text = "依頼者氏名"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(280, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(3, 493)
        Me.Label39.TabIndex = 3125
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
        Me.PnlTop.TabIndex = 3127
        '
        'NendoLbl
        '
        Me.NendoLbl.BackColor = System.Drawing.Color.Red
        Me.NendoLbl.ForeColor = System.Drawing.Color.White
        Me.NendoLbl.Location = New System.Drawing.Point(903, 9)
        Me.NendoLbl.Name = "NendoLbl"
        Me.NendoLbl.Size = New System.Drawing.Size(93, 18)
        Me.NendoLbl.TabIndex = 3125
        Me.NendoLbl.Text = "年度更新済"
        Me.NendoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NendoBak
        '
        Me.NendoBak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NendoBak.Location = New System.Drawing.Point(900, 6)
        Me.NendoBak.Name = "NendoBak"
        Me.NendoBak.Size = New System.Drawing.Size(101, 23)
        Me.NendoBak.TabIndex = 3126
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
        Me.PnlBody.TabIndex = 3128
        '
        'RyoukinControl1
        '
        Me.RyoukinControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RyoukinControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyoukinControl1.Location = New System.Drawing.Point(12, 2)
        Me.RyoukinControl1.Name = "RyoukinControl1"
        Me.RyoukinControl1.Size = New System.Drawing.Size(263, 492)
        Me.RyoukinControl1.TabIndex = 3126
        '
        'BoundaryFeeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.ConfirmBox)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTJB08F"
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
