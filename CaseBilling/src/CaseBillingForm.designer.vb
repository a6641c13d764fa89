Partial Class CaseBillingForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    ' コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CaseBillingForm))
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
        Me.ConfirmTextBox = New System.Windows.Forms.TextBox()
        Me.DisplayLabel02 = New System.Windows.Forms.Label()
        Me.DisplayLabel00 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DisplayLabel01 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.CursorTextBox = New System.Windows.Forms.TextBox()
        Me.NendoLbl = New System.Windows.Forms.Label()
        Me.NendoBak = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblDpA03 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DetailLabel01 = New System.Windows.Forms.Label()
        Me.DetailTextBox05 = New System.Windows.Forms.TextBox()
        Me.DetailTextBox04 = New System.Windows.Forms.TextBox()
        Me.DetailTextBox03 = New System.Windows.Forms.TextBox()
        Me.BackLabel03 = New System.Windows.Forms.Label()
        Me.BackLabel04 = New System.Windows.Forms.Label()
        Me.BackLabel05 = New System.Windows.Forms.Label()
        Me.VSBar1 = New System.Windows.Forms.VScrollBar()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.DepositCaptionA00 = New System.Windows.Forms.Label()
        Me.DepositCaptionA02 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DepositCaptionA01 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DetailInputD01 = New System.Windows.Forms.TextBox()
        Me.DetailInputD00 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DetailInputD02 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DetailCaptionC00 = New System.Windows.Forms.Label()
        Me.DetailCaptionA09 = New System.Windows.Forms.Label()
        Me.DetailCaptionA08 = New System.Windows.Forms.Label()
        Me.DetailCaptionA07 = New System.Windows.Forms.Label()
        Me.DetailCaptionA06 = New System.Windows.Forms.Label()
        Me.DetailCaptionA05 = New System.Windows.Forms.Label()
        Me.DetailCaptionA04 = New System.Windows.Forms.Label()
        Me.DetailCaptionA03 = New System.Windows.Forms.Label()
        Me.DetailCaptionA02 = New System.Windows.Forms.Label()
        Me.DetailCaptionA01 = New System.Windows.Forms.Label()
        Me.DetailCaptionA00 = New System.Windows.Forms.Label()
        Me.DetailInputC02 = New System.Windows.Forms.TextBox()
        Me.DetailInputC01 = New System.Windows.Forms.TextBox()
        Me.DetailInputC00 = New System.Windows.Forms.TextBox()
        Me.DetailInputB09 = New System.Windows.Forms.TextBox()
        Me.DetailInputA09 = New System.Windows.Forms.TextBox()
        Me.TxtDat09 = New System.Windows.Forms.TextBox()
        Me.DetailInputB08 = New System.Windows.Forms.TextBox()
        Me.DetailInputA08 = New System.Windows.Forms.TextBox()
        Me.TxtDat08 = New System.Windows.Forms.TextBox()
        Me.DetailInputB07 = New System.Windows.Forms.TextBox()
        Me.DetailInputA07 = New System.Windows.Forms.TextBox()
        Me.TxtDat07 = New System.Windows.Forms.TextBox()
        Me.DetailInputB06 = New System.Windows.Forms.TextBox()
        Me.DetailInputA06 = New System.Windows.Forms.TextBox()
        Me.TxtDat06 = New System.Windows.Forms.TextBox()
        Me.DetailInputB05 = New System.Windows.Forms.TextBox()
        Me.DetailInputA05 = New System.Windows.Forms.TextBox()
        Me.TxtDat05 = New System.Windows.Forms.TextBox()
        Me.DetailInputB04 = New System.Windows.Forms.TextBox()
        Me.DetailInputA04 = New System.Windows.Forms.TextBox()
        Me.TxtDat04 = New System.Windows.Forms.TextBox()
        Me.DetailInputB03 = New System.Windows.Forms.TextBox()
        Me.DetailInputA03 = New System.Windows.Forms.TextBox()
        Me.TxtDat03 = New System.Windows.Forms.TextBox()
        Me.DetailInputB02 = New System.Windows.Forms.TextBox()
        Me.DetailInputA02 = New System.Windows.Forms.TextBox()
        Me.TxtDat02 = New System.Windows.Forms.TextBox()
        Me.DetailInputB01 = New System.Windows.Forms.TextBox()
        Me.DetailInputA01 = New System.Windows.Forms.TextBox()
        Me.TxtDat01 = New System.Windows.Forms.TextBox()
        Me.DetailInputB00 = New System.Windows.Forms.TextBox()
        Me.DetailInputA00 = New System.Windows.Forms.TextBox()
        Me.TxtDat00 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BookCaptionC00 = New System.Windows.Forms.Label()
        Me.BackCaption09 = New System.Windows.Forms.Label()
        Me.BackCaption08 = New System.Windows.Forms.Label()
        Me.BackCaption07 = New System.Windows.Forms.Label()
        Me.BackCaption06 = New System.Windows.Forms.Label()
        Me.BackCaption05 = New System.Windows.Forms.Label()
        Me.BackCaption04 = New System.Windows.Forms.Label()
        Me.BackCaption03 = New System.Windows.Forms.Label()
        Me.BackCaption02 = New System.Windows.Forms.Label()
        Me.BackCaption01 = New System.Windows.Forms.Label()
        Me.BackCaption00 = New System.Windows.Forms.Label()
        Me.BookCaptionC01 = New System.Windows.Forms.Label()
        Me.BookCaptionA09 = New System.Windows.Forms.Label()
        Me.LblBkA08 = New System.Windows.Forms.Label()
        Me.LblBkA07 = New System.Windows.Forms.Label()
        Me.LblBkA06 = New System.Windows.Forms.Label()
        Me.LblBkA05 = New System.Windows.Forms.Label()
        Me.LblBkA04 = New System.Windows.Forms.Label()
        Me.LblBkA03 = New System.Windows.Forms.Label()
        Me.LblBkA02 = New System.Windows.Forms.Label()
        Me.LblBkA01 = New System.Windows.Forms.Label()
        Me.LblBkA00 = New System.Windows.Forms.Label()
        Me.LblBkC02 = New System.Windows.Forms.Label()
        Me.LblBkB09 = New System.Windows.Forms.Label()
        Me.LblBkB08 = New System.Windows.Forms.Label()
        Me.LblBkB07 = New System.Windows.Forms.Label()
        Me.LblBkB06 = New System.Windows.Forms.Label()
        Me.LblBkB05 = New System.Windows.Forms.Label()
        Me.LblBkB04 = New System.Windows.Forms.Label()
        Me.LblBkB03 = New System.Windows.Forms.Label()
        Me.LblBkB02 = New System.Windows.Forms.Label()
        Me.LblBkB01 = New System.Windows.Forms.Label()
        Me.LblBkB00 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel1.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        'ConfirmTextBox
        '
        Me.ConfirmTextBox.Location = New System.Drawing.Point(984, 718)
        Me.ConfirmTextBox.Name = "TxtKak"
        Me.ConfirmTextBox.Size = New System.Drawing.Size(20, 23)
        Me.ConfirmTextBox.TabIndex = 1158
        '
        'DisplayLabel02
        '
        Me.DisplayLabel02.BackColor = System.Drawing.Color.White
        Me.DisplayLabel02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel02.Location = New System.Drawing.Point(759, 6)
        Me.DisplayLabel02.Name = "LblDsp02"
        Me.DisplayLabel02.Size = New System.Drawing.Size(119, 23)
        Me.DisplayLabel02.TabIndex = 3031
        Me.DisplayLabel02.Text = "準市街地"
        Me.DisplayLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DisplayLabel00
        '
        Me.DisplayLabel00.BackColor = System.Drawing.Color.White
        Me.DisplayLabel00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel00.Location = New System.Drawing.Point(131, 6)
        Me.DisplayLabel00.Name = "LblDsp00"
        Me.DisplayLabel00.Size = New System.Drawing.Size(95, 23)
        Me.DisplayLabel00.TabIndex = 3029
        Me.DisplayLabel00.Text = "2013-0012"
        Me.DisplayLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label6.TabIndex = 3028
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
        Me.Label8.TabIndex = 3030
        Me.Label8.Text = "地 域 区 分"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayLabel01
        '
        Me.DisplayLabel01.BackColor = System.Drawing.Color.White
        Me.DisplayLabel01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel01.Location = New System.Drawing.Point(356, 6)
        Me.DisplayLabel01.Name = "LblDsp01"
        Me.DisplayLabel01.Size = New System.Drawing.Size(272, 23)
        Me.DisplayLabel01.TabIndex = 3027
        Me.DisplayLabel01.Text = "山田　花子"
        Me.DisplayLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(237, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 23)
        Me.Label4.TabIndex = 3026
        Me.Label4.Text = "依頼者氏名"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.CursorTextBox)
        Me.PnlTop.Controls.Add(Me.NendoLbl)
        Me.PnlTop.Controls.Add(Me.NendoBak)
        Me.PnlTop.Controls.Add(Me.Label6)
        Me.PnlTop.Controls.Add(Me.Label4)
        Me.PnlTop.Controls.Add(Me.DisplayLabel02)
        Me.PnlTop.Controls.Add(Me.DisplayLabel01)
        Me.PnlTop.Controls.Add(Me.DisplayLabel00)
        Me.PnlTop.Controls.Add(Me.Label8)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 58)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1008, 34)
        Me.PnlTop.TabIndex = 3038
        '
        'CursorTextBox
        '
        Me.CursorTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CursorTextBox.Location = New System.Drawing.Point(3, 700)
        Me.CursorTextBox.Name = "TxtCsr"
        Me.CursorTextBox.Size = New System.Drawing.Size(20, 23)
        Me.CursorTextBox.TabIndex = 3131
        Me.CursorTextBox.TabStop = False
        '
        'NendoLbl
        '
        Me.NendoLbl.BackColor = System.Drawing.Color.Red
        Me.NendoLbl.ForeColor = System.Drawing.Color.White
        Me.NendoLbl.Location = New System.Drawing.Point(903, 9)
        Me.NendoLbl.Name = "NendoLbl"
        Me.NendoLbl.Size = New System.Drawing.Size(93, 18)
        Me.NendoLbl.TabIndex = 3129
        Me.NendoLbl.Text = "年度更新済"
        Me.NendoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NendoBak
        '
        Me.NendoBak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NendoBak.Location = New System.Drawing.Point(900, 6)
        Me.NendoBak.Name = "NendoBak"
        Me.NendoBak.Size = New System.Drawing.Size(101, 23)
        Me.NendoBak.TabIndex = 3130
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
        Me.PnlBody.TabIndex = 3040
        '
        'RyoukinControl1
        '
        Me.RyoukinControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RyoukinControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyoukinControl1.Location = New System.Drawing.Point(12, 2)
        Me.RyoukinControl1.Name = "RyoukinControl1"
        Me.RyoukinControl1.Size = New System.Drawing.Size(263, 492)
        Me.RyoukinControl1.TabIndex = 3128
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.LblDpA03)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.DetailLabel01)
        Me.Panel2.Controls.Add(Me.DetailTextBox05)
        Me.Panel2.Controls.Add(Me.DetailTextBox04)
        Me.Panel2.Controls.Add(Me.DetailTextBox03)
        Me.Panel2.Controls.Add(Me.BackLabel03)
        Me.Panel2.Controls.Add(Me.BackLabel04)
        Me.Panel2.Controls.Add(Me.BackLabel05)
        Me.Panel2.Controls.Add(Me.VSBar1)
        Me.Panel2.Controls.Add(Me.Label62)
        Me.Panel2.Controls.Add(Me.DepositCaptionA00)
        Me.Panel2.Controls.Add(Me.DepositCaptionA02)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.DepositCaptionA01)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.DetailInputD01)
        Me.Panel2.Controls.Add(Me.DetailInputD00)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.DetailInputD02)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.DetailCaptionC00)
        Me.Panel2.Controls.Add(Me.DetailCaptionA09)
        Me.Panel2.Controls.Add(Me.DetailCaptionA08)
        Me.Panel2.Controls.Add(Me.DetailCaptionA07)
        Me.Panel2.Controls.Add(Me.DetailCaptionA06)
        Me.Panel2.Controls.Add(Me.DetailCaptionA05)
        Me.Panel2.Controls.Add(Me.DetailCaptionA04)
        Me.Panel2.Controls.Add(Me.DetailCaptionA03)
        Me.Panel2.Controls.Add(Me.DetailCaptionA02)
        Me.Panel2.Controls.Add(Me.DetailCaptionA01)
        Me.Panel2.Controls.Add(Me.DetailCaptionA00)
        Me.Panel2.Controls.Add(Me.DetailInputC02)
        Me.Panel2.Controls.Add(Me.DetailInputC01)
        Me.Panel2.Controls.Add(Me.DetailInputC00)
        Me.Panel2.Controls.Add(Me.DetailInputB09)
        Me.Panel2.Controls.Add(Me.DetailInputA09)
        Me.Panel2.Controls.Add(Me.TxtDat09)
        Me.Panel2.Controls.Add(Me.DetailInputB08)
        Me.Panel2.Controls.Add(Me.DetailInputA08)
        Me.Panel2.Controls.Add(Me.TxtDat08)
        Me.Panel2.Controls.Add(Me.DetailInputB07)
        Me.Panel2.Controls.Add(Me.DetailInputA07)
        Me.Panel2.Controls.Add(Me.TxtDat07)
        Me.Panel2.Controls.Add(Me.DetailInputB06)
        Me.Panel2.Controls.Add(Me.DetailInputA06)
        Me.Panel2.Controls.Add(Me.TxtDat06)
        Me.Panel2.Controls.Add(Me.DetailInputB05)
        Me.Panel2.Controls.Add(Me.DetailInputA05)
        Me.Panel2.Controls.Add(Me.TxtDat05)
        Me.Panel2.Controls.Add(Me.DetailInputB04)
        Me.Panel2.Controls.Add(Me.DetailInputA04)
        Me.Panel2.Controls.Add(Me.TxtDat04)
        Me.Panel2.Controls.Add(Me.DetailInputB03)
        Me.Panel2.Controls.Add(Me.DetailInputA03)
        Me.Panel2.Controls.Add(Me.TxtDat03)
        Me.Panel2.Controls.Add(Me.DetailInputB02)
        Me.Panel2.Controls.Add(Me.DetailInputA02)
        Me.Panel2.Controls.Add(Me.TxtDat02)
        Me.Panel2.Controls.Add(Me.DetailInputB01)
        Me.Panel2.Controls.Add(Me.DetailInputA01)
        Me.Panel2.Controls.Add(Me.TxtDat01)
        Me.Panel2.Controls.Add(Me.DetailInputB00)
        Me.Panel2.Controls.Add(Me.DetailInputA00)
        Me.Panel2.Controls.Add(Me.TxtDat00)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.BookCaptionC00)
        Me.Panel2.Controls.Add(Me.BackCaption09)
        Me.Panel2.Controls.Add(Me.BackCaption08)
        Me.Panel2.Controls.Add(Me.BackCaption07)
        Me.Panel2.Controls.Add(Me.BackCaption06)
        Me.Panel2.Controls.Add(Me.BackCaption05)
        Me.Panel2.Controls.Add(Me.BackCaption04)
        Me.Panel2.Controls.Add(Me.BackCaption03)
        Me.Panel2.Controls.Add(Me.BackCaption02)
        Me.Panel2.Controls.Add(Me.BackCaption01)
        Me.Panel2.Controls.Add(Me.BackCaption00)
        Me.Panel2.Controls.Add(Me.BookCaptionC01)
        Me.Panel2.Controls.Add(Me.BookCaptionA09)
        Me.Panel2.Controls.Add(Me.LblBkA08)
        Me.Panel2.Controls.Add(Me.LblBkA07)
        Me.Panel2.Controls.Add(Me.LblBkA06)
        Me.Panel2.Controls.Add(Me.LblBkA05)
        Me.Panel2.Controls.Add(Me.LblBkA04)
        Me.Panel2.Controls.Add(Me.LblBkA03)
        Me.Panel2.Controls.Add(Me.LblBkA02)
        Me.Panel2.Controls.Add(Me.LblBkA01)
        Me.Panel2.Controls.Add(Me.LblBkA00)
        Me.Panel2.Controls.Add(Me.LblBkC02)
        Me.Panel2.Controls.Add(Me.LblBkB09)
        Me.Panel2.Controls.Add(Me.LblBkB08)
        Me.Panel2.Controls.Add(Me.LblBkB07)
        Me.Panel2.Controls.Add(Me.LblBkB06)
        Me.Panel2.Controls.Add(Me.LblBkB05)
        Me.Panel2.Controls.Add(Me.LblBkB04)
        Me.Panel2.Controls.Add(Me.LblBkB03)
        Me.Panel2.Controls.Add(Me.LblBkB02)
        Me.Panel2.Controls.Add(Me.LblBkB01)
        Me.Panel2.Controls.Add(Me.LblBkB00)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        Me.Panel2.TabIndex = 3032
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(528, 324)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 23)
        Me.Label16.TabIndex = 3156
        Me.Label16.Text = "金　　額"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(424, 324)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 23)
        Me.Label17.TabIndex = 3155
        Me.Label17.Text = "数　　量"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(320, 324)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(105, 23)
        Me.Label18.TabIndex = 3154
        Me.Label18.Text = "単　　価"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(73, 324)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(248, 23)
        Me.Label19.TabIndex = 3153
        Me.Label19.Text = "附　則　項　目"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDpA03
        '
        Me.LblDpA03.BackColor = System.Drawing.Color.White
        Me.LblDpA03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA03.ForeColor = System.Drawing.Color.Green
        Me.LblDpA03.Location = New System.Drawing.Point(543, 292)
        Me.LblDpA03.Name = "LblDpA03"
        Me.LblDpA03.Size = New System.Drawing.Size(114, 22)
        Me.LblDpA03.TabIndex = 3152
        Me.LblDpA03.Text = "999,999"
        Me.LblDpA03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(433, 292)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 23)
        Me.Label15.TabIndex = 3151
        Me.Label15.Text = "附　則　小計"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailLabel01
        '
        Me.DetailLabel01.BackColor = System.Drawing.Color.White
        Me.DetailLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailLabel01.ForeColor = System.Drawing.Color.Green
        Me.DetailLabel01.Location = New System.Drawing.Point(528, 368)
        Me.DetailLabel01.Name = "LblDtC01"
        Me.DetailLabel01.Size = New System.Drawing.Size(115, 23)
        Me.DetailLabel01.TabIndex = 3145
        Me.DetailLabel01.Text = "0"
        Me.DetailLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailTextBox05
        '
        Me.DetailTextBox05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailTextBox05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailTextBox05.Location = New System.Drawing.Point(437, 371)
        Me.DetailTextBox05.MaxLength = 3
        Me.DetailTextBox05.Name = "TxtDtC05"
        Me.DetailTextBox05.Size = New System.Drawing.Size(88, 16)
        Me.DetailTextBox05.TabIndex = 3144
        '
        'DetailTextBox04
        '
        Me.DetailTextBox04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailTextBox04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailTextBox04.Location = New System.Drawing.Point(333, 371)
        Me.DetailTextBox04.MaxLength = 8
        Me.DetailTextBox04.Name = "TxtDtC04"
        Me.DetailTextBox04.Size = New System.Drawing.Size(88, 16)
        Me.DetailTextBox04.TabIndex = 3143
        '
        'DetailTextBox03
        '
        Me.DetailTextBox03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailTextBox03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.DetailTextBox03.Location = New System.Drawing.Point(77, 371)
        Me.DetailTextBox03.MaxLength = 30
        Me.DetailTextBox03.Name = "TxtDtC03"
        Me.DetailTextBox03.Size = New System.Drawing.Size(240, 16)
        Me.DetailTextBox03.TabIndex = 3142
        Me.DetailTextBox03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BackLabel03
        '
        Me.BackLabel03.BackColor = System.Drawing.Color.White
        Me.BackLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel03.Location = New System.Drawing.Point(73, 368)
        Me.BackLabel03.Name = "LblBkC03"
        Me.BackLabel03.Size = New System.Drawing.Size(248, 23)
        Me.BackLabel03.TabIndex = 3146
        '
        'BackLabel04
        '
        Me.BackLabel04.BackColor = System.Drawing.Color.White
        Me.BackLabel04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel04.Location = New System.Drawing.Point(320, 368)
        Me.BackLabel04.Name = "LblBkC04"
        Me.BackLabel04.Size = New System.Drawing.Size(105, 23)
        Me.BackLabel04.TabIndex = 3147
        '
        'BackLabel05
        '
        Me.BackLabel05.BackColor = System.Drawing.Color.White
        Me.BackLabel05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackLabel05.Location = New System.Drawing.Point(424, 368)
        Me.BackLabel05.Name = "LblBkC05"
        Me.BackLabel05.Size = New System.Drawing.Size(105, 23)
        Me.BackLabel05.TabIndex = 3148
        '
        'VSBar1
        '
        Me.VSBar1.Location = New System.Drawing.Point(644, 61)
        Me.VSBar1.Name = "VSBar1"
        Me.VSBar1.Size = New System.Drawing.Size(18, 221)
        Me.VSBar1.TabIndex = 3141
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label62.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.Location = New System.Drawing.Point(77, 402)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(180, 16)
        Me.Label62.TabIndex = 3140
        Me.Label62.Text = "旅　費"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DepositCaptionA00
        '
        Me.DepositCaptionA00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DepositCaptionA00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DepositCaptionA00.Location = New System.Drawing.Point(3, 3)
        Me.DepositCaptionA00.Name = "LblDpA00"
        Me.DepositCaptionA00.Size = New System.Drawing.Size(58, 26)
        Me.DepositCaptionA00.TabIndex = 3139
        Me.DepositCaptionA00.Text = "土地"
        Me.DepositCaptionA00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DepositCaptionA02
        '
        Me.DepositCaptionA02.BackColor = System.Drawing.Color.White
        Me.DepositCaptionA02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DepositCaptionA02.ForeColor = System.Drawing.Color.Green
        Me.DepositCaptionA02.Location = New System.Drawing.Point(543, 5)
        Me.DepositCaptionA02.Name = "LblDpA02"
        Me.DepositCaptionA02.Size = New System.Drawing.Size(114, 22)
        Me.DepositCaptionA02.TabIndex = 3137
        Me.DepositCaptionA02.Text = "999,999"
        Me.DepositCaptionA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(433, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 23)
        Me.Label10.TabIndex = 3136
        Me.Label10.Text = "書類作成小計"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DepositCaptionA01
        '
        Me.DepositCaptionA01.BackColor = System.Drawing.Color.White
        Me.DepositCaptionA01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DepositCaptionA01.Location = New System.Drawing.Point(178, 5)
        Me.DepositCaptionA01.Name = "LblDpA01"
        Me.DepositCaptionA01.Size = New System.Drawing.Size(250, 22)
        Me.DepositCaptionA01.TabIndex = 3135
        Me.DepositCaptionA01.Text = "表　　示"
        Me.DepositCaptionA01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(73, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 23)
        Me.Label20.TabIndex = 3134
        Me.Label20.Text = "登 記 名"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(447, 426)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 16)
        Me.Label9.TabIndex = 3084
        Me.Label9.Text = "回"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(300, 426)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 16)
        Me.Label7.TabIndex = 3083
        Me.Label7.Text = "Km "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DetailInputD01
        '
        Me.DetailInputD01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputD01.Location = New System.Drawing.Point(413, 423)
        Me.DetailInputD01.MaxLength = 3
        Me.DetailInputD01.Name = "TxtDtD01"
        Me.DetailInputD01.Size = New System.Drawing.Size(30, 23)
        Me.DetailInputD01.TabIndex = 3082
        Me.DetailInputD01.Text = "999"
        '
        'DetailInputD00
        '
        Me.DetailInputD00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputD00.Location = New System.Drawing.Point(262, 423)
        Me.DetailInputD00.MaxLength = 3
        Me.DetailInputD00.Name = "TxtDtD00"
        Me.DetailInputD00.Size = New System.Drawing.Size(34, 23)
        Me.DetailInputD00.TabIndex = 3081
        Me.DetailInputD00.Text = "999"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(485, 424)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 23)
        Me.Label5.TabIndex = 3080
        Me.Label5.Text = "金　額"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailInputD02
        '
        Me.DetailInputD02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputD02.Location = New System.Drawing.Point(562, 424)
        Me.DetailInputD02.MaxLength = 8
        Me.DetailInputD02.Name = "TxtDtD02"
        Me.DetailInputD02.Size = New System.Drawing.Size(74, 23)
        Me.DetailInputD02.TabIndex = 3079
        Me.DetailInputD02.Text = "12345678"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(336, 423)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 23)
        Me.Label3.TabIndex = 3078
        Me.Label3.Text = "回　数"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(185, 423)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 23)
        Me.Label2.TabIndex = 3077
        Me.Label2.Text = "距　離"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailCaptionC00
        '
        Me.DetailCaptionC00.BackColor = System.Drawing.Color.White
        Me.DetailCaptionC00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionC00.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionC00.Location = New System.Drawing.Point(528, 346)
        Me.DetailCaptionC00.Name = "LblDtC00"
        Me.DetailCaptionC00.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionC00.TabIndex = 3076
        Me.DetailCaptionC00.Text = "0"
        Me.DetailCaptionC00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA09
        '
        Me.DetailCaptionA09.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA09.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA09.Location = New System.Drawing.Point(528, 259)
        Me.DetailCaptionA09.Name = "LblDtA09"
        Me.DetailCaptionA09.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA09.TabIndex = 3073
        Me.DetailCaptionA09.Text = "0"
        Me.DetailCaptionA09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA08
        '
        Me.DetailCaptionA08.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA08.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA08.Location = New System.Drawing.Point(528, 237)
        Me.DetailCaptionA08.Name = "LblDtA08"
        Me.DetailCaptionA08.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA08.TabIndex = 3072
        Me.DetailCaptionA08.Text = "0"
        Me.DetailCaptionA08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA07
        '
        Me.DetailCaptionA07.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA07.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA07.Location = New System.Drawing.Point(528, 215)
        Me.DetailCaptionA07.Name = "LblDtA07"
        Me.DetailCaptionA07.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA07.TabIndex = 3071
        Me.DetailCaptionA07.Text = "0"
        Me.DetailCaptionA07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA06
        '
        Me.DetailCaptionA06.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA06.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA06.Location = New System.Drawing.Point(528, 193)
        Me.DetailCaptionA06.Name = "LblDtA06"
        Me.DetailCaptionA06.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA06.TabIndex = 3070
        Me.DetailCaptionA06.Text = "0"
        Me.DetailCaptionA06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA05
        '
        Me.DetailCaptionA05.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA05.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA05.Location = New System.Drawing.Point(528, 171)
        Me.DetailCaptionA05.Name = "LblDtA05"
        Me.DetailCaptionA05.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA05.TabIndex = 3069
        Me.DetailCaptionA05.Text = "0"
        Me.DetailCaptionA05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA04
        '
        Me.DetailCaptionA04.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA04.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA04.Location = New System.Drawing.Point(528, 149)
        Me.DetailCaptionA04.Name = "LblDtA04"
        Me.DetailCaptionA04.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA04.TabIndex = 3068
        Me.DetailCaptionA04.Text = "0"
        Me.DetailCaptionA04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA03
        '
        Me.DetailCaptionA03.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA03.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA03.Location = New System.Drawing.Point(528, 127)
        Me.DetailCaptionA03.Name = "LblDtA03"
        Me.DetailCaptionA03.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA03.TabIndex = 3067
        Me.DetailCaptionA03.Text = "0"
        Me.DetailCaptionA03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA02
        '
        Me.DetailCaptionA02.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA02.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA02.Location = New System.Drawing.Point(528, 105)
        Me.DetailCaptionA02.Name = "LblDtA02"
        Me.DetailCaptionA02.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA02.TabIndex = 3066
        Me.DetailCaptionA02.Text = "0"
        Me.DetailCaptionA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA01
        '
        Me.DetailCaptionA01.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA01.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA01.Location = New System.Drawing.Point(528, 83)
        Me.DetailCaptionA01.Name = "LblDtA01"
        Me.DetailCaptionA01.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA01.TabIndex = 3065
        Me.DetailCaptionA01.Text = "0"
        Me.DetailCaptionA01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCaptionA00
        '
        Me.DetailCaptionA00.BackColor = System.Drawing.Color.White
        Me.DetailCaptionA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailCaptionA00.ForeColor = System.Drawing.Color.Green
        Me.DetailCaptionA00.Location = New System.Drawing.Point(528, 61)
        Me.DetailCaptionA00.Name = "LblDtA00"
        Me.DetailCaptionA00.Size = New System.Drawing.Size(115, 23)
        Me.DetailCaptionA00.TabIndex = 3064
        Me.DetailCaptionA00.Text = "0"
        Me.DetailCaptionA00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailInputC02
        '
        Me.DetailInputC02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputC02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputC02.Location = New System.Drawing.Point(437, 349)
        Me.DetailInputC02.MaxLength = 3
        Me.DetailInputC02.Name = "TxtDtC02"
        Me.DetailInputC02.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputC02.TabIndex = 3063
        '
        'DetailInputC01
        '
        Me.DetailInputC01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputC01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputC01.Location = New System.Drawing.Point(333, 349)
        Me.DetailInputC01.MaxLength = 8
        Me.DetailInputC01.Name = "TxtDtC01"
        Me.DetailInputC01.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputC01.TabIndex = 3062
        '
        'DetailInputC00
        '
        Me.DetailInputC00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputC00.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.DetailInputC00.Location = New System.Drawing.Point(77, 349)
        Me.DetailInputC00.MaxLength = 30
        Me.DetailInputC00.Name = "TxtDtC00"
        Me.DetailInputC00.Size = New System.Drawing.Size(240, 16)
        Me.DetailInputC00.TabIndex = 3061
        Me.DetailInputC00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB09
        '
        Me.DetailInputB09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB09.Location = New System.Drawing.Point(437, 262)
        Me.DetailInputB09.MaxLength = 3
        Me.DetailInputB09.Name = "TxtDtB09"
        Me.DetailInputB09.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB09.TabIndex = 3054
        '
        'DetailInputA09
        '
        Me.DetailInputA09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA09.Location = New System.Drawing.Point(333, 262)
        Me.DetailInputA09.MaxLength = 8
        Me.DetailInputA09.Name = "TxtDtA09"
        Me.DetailInputA09.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA09.TabIndex = 3053
        '
        'TxtDat09
        '
        Me.TxtDat09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat09.Location = New System.Drawing.Point(77, 262)
        Me.TxtDat09.MaxLength = 30
        Me.TxtDat09.Name = "TxtDat09"
        Me.TxtDat09.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat09.TabIndex = 3052
        Me.TxtDat09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB08
        '
        Me.DetailInputB08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB08.Location = New System.Drawing.Point(437, 240)
        Me.DetailInputB08.MaxLength = 3
        Me.DetailInputB08.Name = "TxtDtB08"
        Me.DetailInputB08.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB08.TabIndex = 3051
        '
        'DetailInputA08
        '
        Me.DetailInputA08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA08.Location = New System.Drawing.Point(333, 240)
        Me.DetailInputA08.MaxLength = 8
        Me.DetailInputA08.Name = "TxtDtA08"
        Me.DetailInputA08.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA08.TabIndex = 3050
        '
        'TxtDat08
        '
        Me.TxtDat08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat08.Location = New System.Drawing.Point(77, 240)
        Me.TxtDat08.MaxLength = 30
        Me.TxtDat08.Name = "TxtDat08"
        Me.TxtDat08.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat08.TabIndex = 3049
        Me.TxtDat08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB07
        '
        Me.DetailInputB07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB07.Location = New System.Drawing.Point(437, 218)
        Me.DetailInputB07.MaxLength = 3
        Me.DetailInputB07.Name = "TxtDtB07"
        Me.DetailInputB07.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB07.TabIndex = 3048
        '
        'DetailInputA07
        '
        Me.DetailInputA07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA07.Location = New System.Drawing.Point(333, 218)
        Me.DetailInputA07.MaxLength = 8
        Me.DetailInputA07.Name = "TxtDtA07"
        Me.DetailInputA07.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA07.TabIndex = 3047
        '
        'TxtDat07
        '
        Me.TxtDat07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat07.Location = New System.Drawing.Point(77, 218)
        Me.TxtDat07.MaxLength = 30
        Me.TxtDat07.Name = "TxtDat07"
        Me.TxtDat07.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat07.TabIndex = 3046
        Me.TxtDat07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB06
        '
        Me.DetailInputB06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB06.Location = New System.Drawing.Point(437, 196)
        Me.DetailInputB06.MaxLength = 3
        Me.DetailInputB06.Name = "TxtDtB06"
        Me.DetailInputB06.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB06.TabIndex = 3045
        '
        'DetailInputA06
        '
        Me.DetailInputA06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA06.Location = New System.Drawing.Point(333, 196)
        Me.DetailInputA06.MaxLength = 8
        Me.DetailInputA06.Name = "TxtDtA06"
        Me.DetailInputA06.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA06.TabIndex = 3044
        '
        'TxtDat06
        '
        Me.TxtDat06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat06.Location = New System.Drawing.Point(77, 196)
        Me.TxtDat06.MaxLength = 30
        Me.TxtDat06.Name = "TxtDat06"
        Me.TxtDat06.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat06.TabIndex = 3043
        Me.TxtDat06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB05
        '
        Me.DetailInputB05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB05.Location = New System.Drawing.Point(437, 174)
        Me.DetailInputB05.MaxLength = 3
        Me.DetailInputB05.Name = "TxtDtB05"
        Me.DetailInputB05.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB05.TabIndex = 3042
        '
        'DetailInputA05
        '
        Me.DetailInputA05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA05.Location = New System.Drawing.Point(333, 174)
        Me.DetailInputA05.MaxLength = 8
        Me.DetailInputA05.Name = "TxtDtA05"
        Me.DetailInputA05.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA05.TabIndex = 3041
        '
        'TxtDat05
        '
        Me.TxtDat05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat05.Location = New System.Drawing.Point(77, 174)
        Me.TxtDat05.MaxLength = 30
        Me.TxtDat05.Name = "TxtDat05"
        Me.TxtDat05.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat05.TabIndex = 3040
        Me.TxtDat05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB04
        '
        Me.DetailInputB04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB04.Location = New System.Drawing.Point(437, 152)
        Me.DetailInputB04.MaxLength = 3
        Me.DetailInputB04.Name = "TxtDtB04"
        Me.DetailInputB04.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB04.TabIndex = 3039
        '
        'DetailInputA04
        '
        Me.DetailInputA04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA04.Location = New System.Drawing.Point(333, 152)
        Me.DetailInputA04.MaxLength = 8
        Me.DetailInputA04.Name = "TxtDtA04"
        Me.DetailInputA04.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA04.TabIndex = 3038
        '
        'TxtDat04
        '
        Me.TxtDat04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat04.Location = New System.Drawing.Point(77, 152)
        Me.TxtDat04.MaxLength = 30
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat04.TabIndex = 3037
        Me.TxtDat04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB03
        '
        Me.DetailInputB03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB03.Location = New System.Drawing.Point(437, 130)
        Me.DetailInputB03.MaxLength = 3
        Me.DetailInputB03.Name = "TxtDtB03"
        Me.DetailInputB03.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB03.TabIndex = 3036
        '
        'DetailInputA03
        '
        Me.DetailInputA03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA03.Location = New System.Drawing.Point(333, 130)
        Me.DetailInputA03.MaxLength = 8
        Me.DetailInputA03.Name = "TxtDtA03"
        Me.DetailInputA03.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA03.TabIndex = 3035
        '
        'TxtDat03
        '
        Me.TxtDat03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat03.Location = New System.Drawing.Point(77, 130)
        Me.TxtDat03.MaxLength = 30
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat03.TabIndex = 3034
        Me.TxtDat03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB02
        '
        Me.DetailInputB02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB02.Location = New System.Drawing.Point(437, 108)
        Me.DetailInputB02.MaxLength = 3
        Me.DetailInputB02.Name = "TxtDtB02"
        Me.DetailInputB02.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB02.TabIndex = 3033
        '
        'DetailInputA02
        '
        Me.DetailInputA02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA02.Location = New System.Drawing.Point(333, 108)
        Me.DetailInputA02.MaxLength = 8
        Me.DetailInputA02.Name = "TxtDtA02"
        Me.DetailInputA02.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA02.TabIndex = 3032
        '
        'TxtDat02
        '
        Me.TxtDat02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat02.Location = New System.Drawing.Point(77, 108)
        Me.TxtDat02.MaxLength = 30
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat02.TabIndex = 3031
        Me.TxtDat02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB01
        '
        Me.DetailInputB01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB01.Location = New System.Drawing.Point(437, 86)
        Me.DetailInputB01.MaxLength = 3
        Me.DetailInputB01.Name = "TxtDtB01"
        Me.DetailInputB01.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB01.TabIndex = 3030
        '
        'DetailInputA01
        '
        Me.DetailInputA01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA01.Location = New System.Drawing.Point(333, 86)
        Me.DetailInputA01.MaxLength = 8
        Me.DetailInputA01.Name = "TxtDtA01"
        Me.DetailInputA01.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA01.TabIndex = 3029
        '
        'TxtDat01
        '
        Me.TxtDat01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat01.Location = New System.Drawing.Point(77, 86)
        Me.TxtDat01.MaxLength = 30
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat01.TabIndex = 3028
        Me.TxtDat01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailInputB00
        '
        Me.DetailInputB00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputB00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputB00.Location = New System.Drawing.Point(437, 64)
        Me.DetailInputB00.MaxLength = 3
        Me.DetailInputB00.Name = "TxtDtB00"
        Me.DetailInputB00.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputB00.TabIndex = 3027
        '
        'DetailInputA00
        '
        Me.DetailInputA00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailInputA00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DetailInputA00.Location = New System.Drawing.Point(333, 64)
        Me.DetailInputA00.MaxLength = 8
        Me.DetailInputA00.Name = "TxtDtA00"
        Me.DetailInputA00.Size = New System.Drawing.Size(88, 16)
        Me.DetailInputA00.TabIndex = 3026
        '
        'TxtDat00
        '
        Me.TxtDat00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat00.Location = New System.Drawing.Point(77, 64)
        Me.TxtDat00.MaxLength = 30
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(240, 16)
        Me.TxtDat00.TabIndex = 3025
        Me.TxtDat00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(528, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 23)
        Me.Label13.TabIndex = 3024
        Me.Label13.Text = "金　　額"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(424, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 23)
        Me.Label12.TabIndex = 3023
        Me.Label12.Text = "数　　量"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(320, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 23)
        Me.Label11.TabIndex = 3022
        Me.Label11.Text = "単　　価"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(73, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 23)
        Me.Label1.TabIndex = 3021
        Me.Label1.Text = "作　業　種　別"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BookCaptionC00
        '
        Me.BookCaptionC00.BackColor = System.Drawing.Color.White
        Me.BookCaptionC00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookCaptionC00.Location = New System.Drawing.Point(73, 346)
        Me.BookCaptionC00.Name = "LblBkC00"
        Me.BookCaptionC00.Size = New System.Drawing.Size(248, 23)
        Me.BookCaptionC00.TabIndex = 3102
        '
        'BackCaption09
        '
        Me.BackCaption09.BackColor = System.Drawing.Color.White
        Me.BackCaption09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption09.Location = New System.Drawing.Point(73, 259)
        Me.BackCaption09.Name = "LblBak09"
        Me.BackCaption09.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption09.TabIndex = 3098
        '
        'BackCaption08
        '
        Me.BackCaption08.BackColor = System.Drawing.Color.White
        Me.BackCaption08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption08.Location = New System.Drawing.Point(73, 237)
        Me.BackCaption08.Name = "LblBak08"
        Me.BackCaption08.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption08.TabIndex = 3097
        '
        'BackCaption07
        '
        Me.BackCaption07.BackColor = System.Drawing.Color.White
        Me.BackCaption07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption07.Location = New System.Drawing.Point(73, 215)
        Me.BackCaption07.Name = "LblBak07"
        Me.BackCaption07.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption07.TabIndex = 3096
        '
        'BackCaption06
        '
        Me.BackCaption06.BackColor = System.Drawing.Color.White
        Me.BackCaption06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption06.Location = New System.Drawing.Point(73, 193)
        Me.BackCaption06.Name = "LblBak06"
        Me.BackCaption06.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption06.TabIndex = 3095
        '
        'BackCaption05
        '
        Me.BackCaption05.BackColor = System.Drawing.Color.White
        Me.BackCaption05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption05.Location = New System.Drawing.Point(73, 171)
        Me.BackCaption05.Name = "LblBak05"
        Me.BackCaption05.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption05.TabIndex = 3094
        '
        'BackCaption04
        '
        Me.BackCaption04.BackColor = System.Drawing.Color.White
        Me.BackCaption04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption04.Location = New System.Drawing.Point(73, 149)
        Me.BackCaption04.Name = "LblBak04"
        Me.BackCaption04.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption04.TabIndex = 3093
        '
        'BackCaption03
        '
        Me.BackCaption03.BackColor = System.Drawing.Color.White
        Me.BackCaption03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption03.Location = New System.Drawing.Point(73, 127)
        Me.BackCaption03.Name = "LblBak03"
        Me.BackCaption03.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption03.TabIndex = 3092
        '
        'BackCaption02
        '
        Me.BackCaption02.BackColor = System.Drawing.Color.White
        Me.BackCaption02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption02.Location = New System.Drawing.Point(73, 105)
        Me.BackCaption02.Name = "LblBak02"
        Me.BackCaption02.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption02.TabIndex = 3091
        '
        'BackCaption01
        '
        Me.BackCaption01.BackColor = System.Drawing.Color.White
        Me.BackCaption01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption01.Location = New System.Drawing.Point(73, 83)
        Me.BackCaption01.Name = "LblBak01"
        Me.BackCaption01.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption01.TabIndex = 3090
        '
        'BackCaption00
        '
        Me.BackCaption00.BackColor = System.Drawing.Color.White
        Me.BackCaption00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackCaption00.Location = New System.Drawing.Point(73, 61)
        Me.BackCaption00.Name = "LblBak00"
        Me.BackCaption00.Size = New System.Drawing.Size(248, 23)
        Me.BackCaption00.TabIndex = 3089
        '
        'BookCaptionC01
        '
        Me.BookCaptionC01.BackColor = System.Drawing.Color.White
        Me.BookCaptionC01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookCaptionC01.Location = New System.Drawing.Point(320, 346)
        Me.BookCaptionC01.Name = "LblBkC01"
        Me.BookCaptionC01.Size = New System.Drawing.Size(105, 23)
        Me.BookCaptionC01.TabIndex = 3116
        '
        'BookCaptionA09
        '
        Me.BookCaptionA09.BackColor = System.Drawing.Color.White
        Me.BookCaptionA09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BookCaptionA09.Location = New System.Drawing.Point(320, 259)
        Me.BookCaptionA09.Name = "LblBkA09"
        Me.BookCaptionA09.Size = New System.Drawing.Size(105, 23)
        Me.BookCaptionA09.TabIndex = 3112
        '
        'LblBkA08
        '
        Me.LblBkA08.BackColor = System.Drawing.Color.White
        Me.LblBkA08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA08.Location = New System.Drawing.Point(320, 237)
        Me.LblBkA08.Name = "LblBkA08"
        Me.LblBkA08.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA08.TabIndex = 3111
        '
        'LblBkA07
        '
        Me.LblBkA07.BackColor = System.Drawing.Color.White
        Me.LblBkA07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA07.Location = New System.Drawing.Point(320, 215)
        Me.LblBkA07.Name = "LblBkA07"
        Me.LblBkA07.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA07.TabIndex = 3110
        '
        'LblBkA06
        '
        Me.LblBkA06.BackColor = System.Drawing.Color.White
        Me.LblBkA06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA06.Location = New System.Drawing.Point(320, 193)
        Me.LblBkA06.Name = "LblBkA06"
        Me.LblBkA06.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA06.TabIndex = 3109
        '
        'LblBkA05
        '
        Me.LblBkA05.BackColor = System.Drawing.Color.White
        Me.LblBkA05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA05.Location = New System.Drawing.Point(320, 171)
        Me.LblBkA05.Name = "LblBkA05"
        Me.LblBkA05.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA05.TabIndex = 3108
        '
        'LblBkA04
        '
        Me.LblBkA04.BackColor = System.Drawing.Color.White
        Me.LblBkA04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA04.Location = New System.Drawing.Point(320, 149)
        Me.LblBkA04.Name = "LblBkA04"
        Me.LblBkA04.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA04.TabIndex = 3107
        '
        'LblBkA03
        '
        Me.LblBkA03.BackColor = System.Drawing.Color.White
        Me.LblBkA03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA03.Location = New System.Drawing.Point(320, 127)
        Me.LblBkA03.Name = "LblBkA03"
        Me.LblBkA03.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA03.TabIndex = 3106
        '
        'LblBkA02
        '
        Me.LblBkA02.BackColor = System.Drawing.Color.White
        Me.LblBkA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA02.Location = New System.Drawing.Point(320, 105)
        Me.LblBkA02.Name = "LblBkA02"
        Me.LblBkA02.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA02.TabIndex = 3105
        '
        'LblBkA01
        '
        Me.LblBkA01.BackColor = System.Drawing.Color.White
        Me.LblBkA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA01.Location = New System.Drawing.Point(320, 83)
        Me.LblBkA01.Name = "LblBkA01"
        Me.LblBkA01.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA01.TabIndex = 3104
        '
        'LblBkA00
        '
        Me.LblBkA00.BackColor = System.Drawing.Color.White
        Me.LblBkA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA00.Location = New System.Drawing.Point(320, 61)
        Me.LblBkA00.Name = "LblBkA00"
        Me.LblBkA00.Size = New System.Drawing.Size(105, 23)
        Me.LblBkA00.TabIndex = 3103
        '
        'LblBkC02
        '
        Me.LblBkC02.BackColor = System.Drawing.Color.White
        Me.LblBkC02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkC02.Location = New System.Drawing.Point(424, 346)
        Me.LblBkC02.Name = "LblBkC02"
        Me.LblBkC02.Size = New System.Drawing.Size(105, 23)
        Me.LblBkC02.TabIndex = 3130
        '
        'LblBkB09
        '
        Me.LblBkB09.BackColor = System.Drawing.Color.White
        Me.LblBkB09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB09.Location = New System.Drawing.Point(424, 259)
        Me.LblBkB09.Name = "LblBkB09"
        Me.LblBkB09.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB09.TabIndex = 3126
        '
        'LblBkB08
        '
        Me.LblBkB08.BackColor = System.Drawing.Color.White
        Me.LblBkB08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB08.Location = New System.Drawing.Point(424, 237)
        Me.LblBkB08.Name = "LblBkB08"
        Me.LblBkB08.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB08.TabIndex = 3125
        '
        'LblBkB07
        '
        Me.LblBkB07.BackColor = System.Drawing.Color.White
        Me.LblBkB07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB07.Location = New System.Drawing.Point(424, 215)
        Me.LblBkB07.Name = "LblBkB07"
        Me.LblBkB07.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB07.TabIndex = 3124
        '
        'LblBkB06
        '
        Me.LblBkB06.BackColor = System.Drawing.Color.White
        Me.LblBkB06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB06.Location = New System.Drawing.Point(424, 193)
        Me.LblBkB06.Name = "LblBkB06"
        Me.LblBkB06.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB06.TabIndex = 3123
        '
        'LblBkB05
        '
        Me.LblBkB05.BackColor = System.Drawing.Color.White
        Me.LblBkB05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB05.Location = New System.Drawing.Point(424, 171)
        Me.LblBkB05.Name = "LblBkB05"
        Me.LblBkB05.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB05.TabIndex = 3122
        '
        'LblBkB04
        '
        Me.LblBkB04.BackColor = System.Drawing.Color.White
        Me.LblBkB04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB04.Location = New System.Drawing.Point(424, 149)
        Me.LblBkB04.Name = "LblBkB04"
        Me.LblBkB04.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB04.TabIndex = 3121
        '
        'LblBkB03
        '
        Me.LblBkB03.BackColor = System.Drawing.Color.White
        Me.LblBkB03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB03.Location = New System.Drawing.Point(424, 127)
        Me.LblBkB03.Name = "LblBkB03"
        Me.LblBkB03.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB03.TabIndex = 3120
        '
        'LblBkB02
        '
        Me.LblBkB02.BackColor = System.Drawing.Color.White
        Me.LblBkB02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB02.Location = New System.Drawing.Point(424, 105)
        Me.LblBkB02.Name = "LblBkB02"
        Me.LblBkB02.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB02.TabIndex = 3119
        '
        'LblBkB01
        '
        Me.LblBkB01.BackColor = System.Drawing.Color.White
        Me.LblBkB01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB01.Location = New System.Drawing.Point(424, 83)
        Me.LblBkB01.Name = "LblBkB01"
        Me.LblBkB01.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB01.TabIndex = 3118
        '
        'LblBkB00
        '
        Me.LblBkB00.BackColor = System.Drawing.Color.White
        Me.LblBkB00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB00.Location = New System.Drawing.Point(424, 61)
        Me.LblBkB00.Name = "LblBkB00"
        Me.LblBkB00.Size = New System.Drawing.Size(105, 23)
        Me.LblBkB00.TabIndex = 3117
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(73, 397)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(570, 55)
        Me.Label28.TabIndex = 3149
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(282, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(3, 493)
        Me.Label39.TabIndex = 3035
        '
        'TabControl2
        '
        Me.TabControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.TabControl2.Location = New System.Drawing.Point(290, 2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(678, 492)
        Me.TabControl2.TabIndex = 3036
        Me.TabControl2.TabStop = False
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（書類作成等）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'CaseBillingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.ConfirmTextBox)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTJB10F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
