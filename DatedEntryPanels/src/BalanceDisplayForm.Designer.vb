Partial Class BalanceDisplayForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BalanceDisplayForm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FunctionKeyLabel11 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel10 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel9 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel8 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel7 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel6 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel5 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel4 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel3 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel2 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel1 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel0 = New System.Windows.Forms.Label()
        Me.FunctionKeyButton0 = New System.Windows.Forms.Button()
        Me.FunctionKeyButton1 = New System.Windows.Forms.Button()
        Me.FunctionKeyButton2 = New System.Windows.Forms.Button()
        Me.LblMsg0 = New System.Windows.Forms.Label()
        Me.FunctionKeyButton11 = New System.Windows.Forms.Button()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        Me.TxtPre = New System.Windows.Forms.TextBox()
        Me.FunctionKeyButton3 = New System.Windows.Forms.Button()
        Me.NextTextBox = New System.Windows.Forms.TextBox()
        Me.FunctionKeyButton10 = New System.Windows.Forms.Button()
        Me.FunctionKeyButton4 = New System.Windows.Forms.Button()
        Me.FunctionKeyButton9 = New System.Windows.Forms.Button()
        Me.FunctionKeyButton5 = New System.Windows.Forms.Button()
        Me.FunctionKeyButton8 = New System.Windows.Forms.Button()
        Me.FunctionKeyButton6 = New System.Windows.Forms.Button()
        Me.FunctionKeyButton7 = New System.Windows.Forms.Button()
        Me.CursorTextBox = New System.Windows.Forms.TextBox()
        Me.ConfirmTextBox = New System.Windows.Forms.TextBox()
        Me.HeaderLabel0 = New System.Windows.Forms.Label()
        Me.HeaderLabel2 = New System.Windows.Forms.Label()
        Me.HeaderLabel1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DisplayLabelA00 = New System.Windows.Forms.Label()
        Me.DisplayLabelA02 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DisplayLabelA01 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtTa104 = New System.Windows.Forms.TextBox()
        Me.TxtTa103 = New System.Windows.Forms.TextBox()
        Me.TxtTa102 = New System.Windows.Forms.TextBox()
        Me.TxtTa101 = New System.Windows.Forms.TextBox()
        Me.TxtTa100 = New System.Windows.Forms.TextBox()
        Me.BalanceLabel104 = New System.Windows.Forms.Label()
        Me.BalanceLabel103 = New System.Windows.Forms.Label()
        Me.BalanceLabel102 = New System.Windows.Forms.Label()
        Me.BannerLabel101 = New System.Windows.Forms.Label()
        Me.BannerLabel100 = New System.Windows.Forms.Label()
        Me.VSBar3 = New System.Windows.Forms.VScrollBar()
        Me.LblTitleC = New System.Windows.Forms.Label()
        Me.SectionCDateLabel04 = New System.Windows.Forms.Label()
        Me.SectionCDateLabel03 = New System.Windows.Forms.Label()
        Me.SectionCDateLabel02 = New System.Windows.Forms.Label()
        Me.SectionCDateLabel01 = New System.Windows.Forms.Label()
        Me.SectionCDateLabel00 = New System.Windows.Forms.Label()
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
        Me.SectionCTotalLabel03 = New System.Windows.Forms.Label()
        Me.SectionCTotalLabel02 = New System.Windows.Forms.Label()
        Me.SectionCTotalLabel01 = New System.Windows.Forms.Label()
        Me.SectionCTotalLabel00 = New System.Windows.Forms.Label()
        Me.VSBar2 = New System.Windows.Forms.VScrollBar()
        Me.LblTitleB = New System.Windows.Forms.Label()
        Me.SectionBDateLabel04 = New System.Windows.Forms.Label()
        Me.SectionBDateLabel03 = New System.Windows.Forms.Label()
        Me.SectionBDateLabel02 = New System.Windows.Forms.Label()
        Me.SectionBDateLabel01 = New System.Windows.Forms.Label()
        Me.SectionBDateLabel00 = New System.Windows.Forms.Label()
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
        Me.SectionBTotalLabel03 = New System.Windows.Forms.Label()
        Me.SectionBTotalLabel02 = New System.Windows.Forms.Label()
        Me.SectionBTotalLabel01 = New System.Windows.Forms.Label()
        Me.SectionBTotalLabel00 = New System.Windows.Forms.Label()
        Me.VSBar1 = New System.Windows.Forms.VScrollBar()
        Me.LblTitleA = New System.Windows.Forms.Label()
        Me.SectionADateLabel04 = New System.Windows.Forms.Label()
        Me.SectionADateLabel03 = New System.Windows.Forms.Label()
        Me.SectionADateLabel02 = New System.Windows.Forms.Label()
        Me.SectionADateLabel01 = New System.Windows.Forms.Label()
        Me.SectionADateLabel00 = New System.Windows.Forms.Label()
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
        Me.HeaderLabel3 = New System.Windows.Forms.Label()
        Me.HeaderLabel22 = New System.Windows.Forms.Label()
        Me.HeaderLabel12 = New System.Windows.Forms.Label()
        Me.HeaderLabel02 = New System.Windows.Forms.Label()
        Me.SectionA0Item4 = New System.Windows.Forms.Label()
        Me.SectionA0Item3 = New System.Windows.Forms.Label()
        Me.SectionA0Item2 = New System.Windows.Forms.Label()
        Me.SectionA0Item1 = New System.Windows.Forms.Label()
        Me.SectionA0Item0 = New System.Windows.Forms.Label()
        Me.SectionA2Item4 = New System.Windows.Forms.Label()
        Me.SectionA2Item3 = New System.Windows.Forms.Label()
        Me.SectionA2Item2 = New System.Windows.Forms.Label()
        Me.SectionA2Item1 = New System.Windows.Forms.Label()
        Me.SectionA2Item0 = New System.Windows.Forms.Label()
        Me.SectionB0Item4 = New System.Windows.Forms.Label()
        Me.SectionB0Item3 = New System.Windows.Forms.Label()
        Me.SectionB0Item2 = New System.Windows.Forms.Label()
        Me.SectionB0Item1 = New System.Windows.Forms.Label()
        Me.SectionB0Item0 = New System.Windows.Forms.Label()
        Me.SectionB1Item4 = New System.Windows.Forms.Label()
        Me.SectionB1Item3 = New System.Windows.Forms.Label()
        Me.SectionB1Item2 = New System.Windows.Forms.Label()
        Me.SectionB1Item1 = New System.Windows.Forms.Label()
        Me.SectionB1Item0 = New System.Windows.Forms.Label()
        Me.SectionB2Item4 = New System.Windows.Forms.Label()
        Me.SectionB2Item3 = New System.Windows.Forms.Label()
        Me.SectionB2Item2 = New System.Windows.Forms.Label()
        Me.SectionB2Item1 = New System.Windows.Forms.Label()
        Me.SectionB2Item0 = New System.Windows.Forms.Label()
        Me.SectionC1Item4 = New System.Windows.Forms.Label()
        Me.SectionC1Item3 = New System.Windows.Forms.Label()
        Me.SectionC1Item2 = New System.Windows.Forms.Label()
        Me.SectionC1Item1 = New System.Windows.Forms.Label()
        Me.SectionC1Item0 = New System.Windows.Forms.Label()
        Me.SectionC0Item4 = New System.Windows.Forms.Label()
        Me.SectionC0Item3 = New System.Windows.Forms.Label()
        Me.SectionC0Item2 = New System.Windows.Forms.Label()
        Me.SectionC0Item1 = New System.Windows.Forms.Label()
        Me.SectionC0Item0 = New System.Windows.Forms.Label()
        Me.SectionC2Item4 = New System.Windows.Forms.Label()
        Me.SectionC2Item3 = New System.Windows.Forms.Label()
        Me.SectionC2Item2 = New System.Windows.Forms.Label()
        Me.SectionC2Item1 = New System.Windows.Forms.Label()
        Me.SectionC2Item0 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.DisplayLabel2 = New System.Windows.Forms.Label()
        Me.DisplayLabel0 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DisplayLabel1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.NendoLbl = New System.Windows.Forms.Label()
        Me.NendoBak = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel11)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel10)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel9)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel8)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel7)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel6)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel5)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel4)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel3)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel2)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel1)
        Me.Panel1.Controls.Add(Me.FunctionKeyLabel0)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton0)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton1)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton2)
        Me.Panel1.Controls.Add(Me.LblMsg0)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton11)
        Me.Panel1.Controls.Add(Me.LblMsg1)
        Me.Panel1.Controls.Add(Me.TxtPre)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton3)
        Me.Panel1.Controls.Add(Me.NextTextBox)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton10)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton4)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton9)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton5)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton8)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton6)
        Me.Panel1.Controls.Add(Me.FunctionKeyButton7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 590)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 99)
        Me.Panel1.TabIndex = 1135
        '
        'FunctionKeyLabel11
        '
        Me.FunctionKeyLabel11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel11.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel11.Location = New System.Drawing.Point(921, 54)
        Me.FunctionKeyLabel11.Name = "LblFky11"
        Me.FunctionKeyLabel11.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel11.TabIndex = 1119
        Me.FunctionKeyLabel11.Text = "F12"
        Me.FunctionKeyLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel10
        '
        Me.FunctionKeyLabel10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel10.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel10.Location = New System.Drawing.Point(841, 54)
        Me.FunctionKeyLabel10.Name = "LblFky10"
        Me.FunctionKeyLabel10.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel10.TabIndex = 1118
        Me.FunctionKeyLabel10.Text = "F11"
        Me.FunctionKeyLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel9
        '
        Me.FunctionKeyLabel9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel9.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel9.Location = New System.Drawing.Point(761, 54)
        Me.FunctionKeyLabel9.Name = "LblFky9"
        Me.FunctionKeyLabel9.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel9.TabIndex = 1117
        Me.FunctionKeyLabel9.Text = "F10"
        Me.FunctionKeyLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel8
        '
        Me.FunctionKeyLabel8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel8.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel8.Location = New System.Drawing.Point(681, 54)
        Me.FunctionKeyLabel8.Name = "LblFky8"
        Me.FunctionKeyLabel8.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel8.TabIndex = 1116
        Me.FunctionKeyLabel8.Text = "F9"
        Me.FunctionKeyLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel7
        '
        Me.FunctionKeyLabel7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel7.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel7.Location = New System.Drawing.Point(588, 54)
        Me.FunctionKeyLabel7.Name = "LblFky7"
        Me.FunctionKeyLabel7.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel7.TabIndex = 1115
        Me.FunctionKeyLabel7.Text = "F8"
        Me.FunctionKeyLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel6
        '
        Me.FunctionKeyLabel6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel6.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel6.Location = New System.Drawing.Point(508, 54)
        Me.FunctionKeyLabel6.Name = "LblFky6"
        Me.FunctionKeyLabel6.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel6.TabIndex = 1114
        Me.FunctionKeyLabel6.Text = "F7"
        Me.FunctionKeyLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel5
        '
        Me.FunctionKeyLabel5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel5.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel5.Location = New System.Drawing.Point(428, 54)
        Me.FunctionKeyLabel5.Name = "LblFky5"
        Me.FunctionKeyLabel5.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel5.TabIndex = 1113
        Me.FunctionKeyLabel5.Text = "F6"
        Me.FunctionKeyLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel4
        '
        Me.FunctionKeyLabel4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel4.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel4.Location = New System.Drawing.Point(348, 54)
        Me.FunctionKeyLabel4.Name = "LblFky4"
        Me.FunctionKeyLabel4.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel4.TabIndex = 1112
        Me.FunctionKeyLabel4.Text = "F5"
        Me.FunctionKeyLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel3
        '
        Me.FunctionKeyLabel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel3.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel3.Location = New System.Drawing.Point(255, 54)
        Me.FunctionKeyLabel3.Name = "LblFky3"
        Me.FunctionKeyLabel3.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel3.TabIndex = 1111
        Me.FunctionKeyLabel3.Text = "F4"
        Me.FunctionKeyLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel2
        '
        Me.FunctionKeyLabel2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel2.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel2.Location = New System.Drawing.Point(175, 54)
        Me.FunctionKeyLabel2.Name = "LblFky2"
        Me.FunctionKeyLabel2.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel2.TabIndex = 1110
        Me.FunctionKeyLabel2.Text = "F3"
        Me.FunctionKeyLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel1
        '
        Me.FunctionKeyLabel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel1.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel1.Location = New System.Drawing.Point(95, 54)
        Me.FunctionKeyLabel1.Name = "LblFky1"
        Me.FunctionKeyLabel1.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel1.TabIndex = 1109
        Me.FunctionKeyLabel1.Text = "F2"
        Me.FunctionKeyLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyLabel0
        '
        Me.FunctionKeyLabel0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel0.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel0.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FunctionKeyLabel0.Location = New System.Drawing.Point(15, 54)
        Me.FunctionKeyLabel0.Name = "LblFky0"
        Me.FunctionKeyLabel0.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel0.TabIndex = 1108
        Me.FunctionKeyLabel0.Text = "F1"
        Me.FunctionKeyLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FunctionKeyButton0
        '
        Me.FunctionKeyButton0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FunctionKeyButton0.ImageKey = "(なし)"
        Me.FunctionKeyButton0.Location = New System.Drawing.Point(10, 50)
        Me.FunctionKeyButton0.Name = "CmdFky0"
        Me.FunctionKeyButton0.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton0.TabIndex = 1096
        Me.FunctionKeyButton0.TabStop = False
        Me.FunctionKeyButton0.UseVisualStyleBackColor = True
        '
        'FunctionKeyButton1
        '
        Me.FunctionKeyButton1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton1.Location = New System.Drawing.Point(90, 50)
        Me.FunctionKeyButton1.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton1.Name = "CmdFky1"
        Me.FunctionKeyButton1.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton1.TabIndex = 1097
        Me.FunctionKeyButton1.TabStop = False
        Me.FunctionKeyButton1.UseVisualStyleBackColor = True
        '
        'FunctionKeyButton2
        '
        Me.FunctionKeyButton2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton2.Location = New System.Drawing.Point(170, 50)
        Me.FunctionKeyButton2.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton2.Name = "CmdFky2"
        Me.FunctionKeyButton2.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton2.TabIndex = 1098
        Me.FunctionKeyButton2.TabStop = False
        Me.FunctionKeyButton2.UseVisualStyleBackColor = True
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
        'FunctionKeyButton11
        '
        Me.FunctionKeyButton11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton11.Location = New System.Drawing.Point(916, 50)
        Me.FunctionKeyButton11.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton11.Name = "CmdFky11"
        Me.FunctionKeyButton11.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton11.TabIndex = 1107
        Me.FunctionKeyButton11.TabStop = False
        Me.FunctionKeyButton11.UseVisualStyleBackColor = True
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
        'FunctionKeyButton3
        '
        Me.FunctionKeyButton3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton3.Location = New System.Drawing.Point(250, 50)
        Me.FunctionKeyButton3.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton3.Name = "CmdFky3"
        Me.FunctionKeyButton3.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton3.TabIndex = 1099
        Me.FunctionKeyButton3.TabStop = False
        Me.FunctionKeyButton3.UseVisualStyleBackColor = True
        '
        'NextTextBox
        '
        Me.NextTextBox.Location = New System.Drawing.Point(3, 120)
        Me.NextTextBox.Name = "TxtNxt"
        Me.NextTextBox.Size = New System.Drawing.Size(20, 23)
        Me.NextTextBox.TabIndex = 1081
        '
        'FunctionKeyButton10
        '
        Me.FunctionKeyButton10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton10.Location = New System.Drawing.Point(836, 50)
        Me.FunctionKeyButton10.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton10.Name = "CmdFky10"
        Me.FunctionKeyButton10.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton10.TabIndex = 1106
        Me.FunctionKeyButton10.TabStop = False
        Me.FunctionKeyButton10.UseVisualStyleBackColor = True
        '
        'FunctionKeyButton4
        '
        Me.FunctionKeyButton4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton4.Location = New System.Drawing.Point(343, 50)
        Me.FunctionKeyButton4.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton4.Name = "CmdFky4"
        Me.FunctionKeyButton4.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton4.TabIndex = 1100
        Me.FunctionKeyButton4.TabStop = False
        Me.FunctionKeyButton4.UseVisualStyleBackColor = True
        '
        'FunctionKeyButton9
        '
        Me.FunctionKeyButton9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton9.Location = New System.Drawing.Point(756, 50)
        Me.FunctionKeyButton9.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton9.Name = "CmdFky9"
        Me.FunctionKeyButton9.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton9.TabIndex = 1105
        Me.FunctionKeyButton9.TabStop = False
        Me.FunctionKeyButton9.UseVisualStyleBackColor = True
        '
        'FunctionKeyButton5
        '
        Me.FunctionKeyButton5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton5.Location = New System.Drawing.Point(423, 50)
        Me.FunctionKeyButton5.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton5.Name = "CmdFky5"
        Me.FunctionKeyButton5.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton5.TabIndex = 1101
        Me.FunctionKeyButton5.TabStop = False
        Me.FunctionKeyButton5.UseVisualStyleBackColor = True
        '
        'FunctionKeyButton8
        '
        Me.FunctionKeyButton8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton8.Location = New System.Drawing.Point(676, 50)
        Me.FunctionKeyButton8.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton8.Name = "CmdFky8"
        Me.FunctionKeyButton8.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton8.TabIndex = 1104
        Me.FunctionKeyButton8.TabStop = False
        Me.FunctionKeyButton8.UseVisualStyleBackColor = True
        '
        'FunctionKeyButton6
        '
        Me.FunctionKeyButton6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton6.Location = New System.Drawing.Point(503, 50)
        Me.FunctionKeyButton6.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton6.Name = "CmdFky6"
        Me.FunctionKeyButton6.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton6.TabIndex = 1102
        Me.FunctionKeyButton6.TabStop = False
        Me.FunctionKeyButton6.UseVisualStyleBackColor = True
        '
        'FunctionKeyButton7
        '
        Me.FunctionKeyButton7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyButton7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FunctionKeyButton7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyButton7.Location = New System.Drawing.Point(583, 50)
        Me.FunctionKeyButton7.Margin = New System.Windows.Forms.Padding(5)
        Me.FunctionKeyButton7.Name = "CmdFky7"
        Me.FunctionKeyButton7.Size = New System.Drawing.Size(80, 40)
        Me.FunctionKeyButton7.TabIndex = 1103
        Me.FunctionKeyButton7.TabStop = False
        Me.FunctionKeyButton7.UseVisualStyleBackColor = True
        '
        'CursorTextBox
        '
        Me.CursorTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CursorTextBox.Location = New System.Drawing.Point(3, 718)
        Me.CursorTextBox.Name = "TxtCsr"
        Me.CursorTextBox.Size = New System.Drawing.Size(20, 23)
        Me.CursorTextBox.TabIndex = 1159
        Me.CursorTextBox.TabStop = False
        '
        'ConfirmTextBox
        '
        Me.ConfirmTextBox.Location = New System.Drawing.Point(984, 718)
        Me.ConfirmTextBox.Name = "TxtKak"
        Me.ConfirmTextBox.Size = New System.Drawing.Size(20, 23)
        Me.ConfirmTextBox.TabIndex = 1158
        '
        'HeaderLabel0
        '
        Me.HeaderLabel0.BackColor = System.Drawing.Color.Transparent
        Me.HeaderLabel0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HeaderLabel0.ForeColor = System.Drawing.Color.Navy
        Me.HeaderLabel0.Location = New System.Drawing.Point(9, 9)
        Me.HeaderLabel0.Name = "HeaderLabel0"
        Me.HeaderLabel0.Size = New System.Drawing.Size(512, 28)
        Me.HeaderLabel0.TabIndex = 1202
        Me.HeaderLabel0.Text = "事件簿入力（民有地境界）"
        '
        'HeaderLabel2
        '
        Me.HeaderLabel2.BackColor = System.Drawing.Color.Transparent
        Me.HeaderLabel2.ForeColor = System.Drawing.Color.Black
        Me.HeaderLabel2.Location = New System.Drawing.Point(599, 21)
        Me.HeaderLabel2.Name = "HeaderLabel2"
        Me.HeaderLabel2.Size = New System.Drawing.Size(400, 16)
        Me.HeaderLabel2.TabIndex = 3
        Me.HeaderLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeaderLabel1
        '
        Me.HeaderLabel1.BackColor = System.Drawing.Color.Transparent
        Me.HeaderLabel1.ForeColor = System.Drawing.Color.Black
        Me.HeaderLabel1.Location = New System.Drawing.Point(599, 2)
        Me.HeaderLabel1.Name = "HeaderLabel1"
        Me.HeaderLabel1.Size = New System.Drawing.Size(400, 16)
        Me.HeaderLabel1.TabIndex = 4
        Me.HeaderLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DisplayLabelA00)
        Me.Panel2.Controls.Add(Me.DisplayLabelA02)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.DisplayLabelA01)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TxtTa104)
        Me.Panel2.Controls.Add(Me.TxtTa103)
        Me.Panel2.Controls.Add(Me.TxtTa102)
        Me.Panel2.Controls.Add(Me.TxtTa101)
        Me.Panel2.Controls.Add(Me.TxtTa100)
        Me.Panel2.Controls.Add(Me.BalanceLabel104)
        Me.Panel2.Controls.Add(Me.BalanceLabel103)
        Me.Panel2.Controls.Add(Me.BalanceLabel102)
        Me.Panel2.Controls.Add(Me.BannerLabel101)
        Me.Panel2.Controls.Add(Me.BannerLabel100)
        Me.Panel2.Controls.Add(Me.VSBar3)
        Me.Panel2.Controls.Add(Me.LblTitleC)
        Me.Panel2.Controls.Add(Me.SectionCDateLabel04)
        Me.Panel2.Controls.Add(Me.SectionCDateLabel03)
        Me.Panel2.Controls.Add(Me.SectionCDateLabel02)
        Me.Panel2.Controls.Add(Me.SectionCDateLabel01)
        Me.Panel2.Controls.Add(Me.SectionCDateLabel00)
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
        Me.Panel2.Controls.Add(Me.SectionCTotalLabel03)
        Me.Panel2.Controls.Add(Me.SectionCTotalLabel02)
        Me.Panel2.Controls.Add(Me.SectionCTotalLabel01)
        Me.Panel2.Controls.Add(Me.SectionCTotalLabel00)
        Me.Panel2.Controls.Add(Me.VSBar2)
        Me.Panel2.Controls.Add(Me.LblTitleB)
        Me.Panel2.Controls.Add(Me.SectionBDateLabel04)
        Me.Panel2.Controls.Add(Me.SectionBDateLabel03)
        Me.Panel2.Controls.Add(Me.SectionBDateLabel02)
        Me.Panel2.Controls.Add(Me.SectionBDateLabel01)
        Me.Panel2.Controls.Add(Me.SectionBDateLabel00)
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
        Me.Panel2.Controls.Add(Me.SectionBTotalLabel03)
        Me.Panel2.Controls.Add(Me.SectionBTotalLabel02)
        Me.Panel2.Controls.Add(Me.SectionBTotalLabel01)
        Me.Panel2.Controls.Add(Me.SectionBTotalLabel00)
        Me.Panel2.Controls.Add(Me.VSBar1)
        Me.Panel2.Controls.Add(Me.LblTitleA)
        Me.Panel2.Controls.Add(Me.SectionADateLabel04)
        Me.Panel2.Controls.Add(Me.SectionADateLabel03)
        Me.Panel2.Controls.Add(Me.SectionADateLabel02)
        Me.Panel2.Controls.Add(Me.SectionADateLabel01)
        Me.Panel2.Controls.Add(Me.SectionADateLabel00)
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
        Me.Panel2.Controls.Add(Me.HeaderLabel3)
        Me.Panel2.Controls.Add(Me.HeaderLabel22)
        Me.Panel2.Controls.Add(Me.HeaderLabel12)
        Me.Panel2.Controls.Add(Me.HeaderLabel02)
        Me.Panel2.Controls.Add(Me.SectionA0Item4)
        Me.Panel2.Controls.Add(Me.SectionA0Item3)
        Me.Panel2.Controls.Add(Me.SectionA0Item2)
        Me.Panel2.Controls.Add(Me.SectionA0Item1)
        Me.Panel2.Controls.Add(Me.SectionA0Item0)
        Me.Panel2.Controls.Add(Me.SectionA2Item4)
        Me.Panel2.Controls.Add(Me.SectionA2Item3)
        Me.Panel2.Controls.Add(Me.SectionA2Item2)
        Me.Panel2.Controls.Add(Me.SectionA2Item1)
        Me.Panel2.Controls.Add(Me.SectionA2Item0)
        Me.Panel2.Controls.Add(Me.SectionB0Item4)
        Me.Panel2.Controls.Add(Me.SectionB0Item3)
        Me.Panel2.Controls.Add(Me.SectionB0Item2)
        Me.Panel2.Controls.Add(Me.SectionB0Item1)
        Me.Panel2.Controls.Add(Me.SectionB0Item0)
        Me.Panel2.Controls.Add(Me.SectionB1Item4)
        Me.Panel2.Controls.Add(Me.SectionB1Item3)
        Me.Panel2.Controls.Add(Me.SectionB1Item2)
        Me.Panel2.Controls.Add(Me.SectionB1Item1)
        Me.Panel2.Controls.Add(Me.SectionB1Item0)
        Me.Panel2.Controls.Add(Me.SectionB2Item4)
        Me.Panel2.Controls.Add(Me.SectionB2Item3)
        Me.Panel2.Controls.Add(Me.SectionB2Item2)
        Me.Panel2.Controls.Add(Me.SectionB2Item1)
        Me.Panel2.Controls.Add(Me.SectionB2Item0)
        Me.Panel2.Controls.Add(Me.SectionC1Item4)
        Me.Panel2.Controls.Add(Me.SectionC1Item3)
        Me.Panel2.Controls.Add(Me.SectionC1Item2)
        Me.Panel2.Controls.Add(Me.SectionC1Item1)
        Me.Panel2.Controls.Add(Me.SectionC1Item0)
        Me.Panel2.Controls.Add(Me.SectionC0Item4)
        Me.Panel2.Controls.Add(Me.SectionC0Item3)
        Me.Panel2.Controls.Add(Me.SectionC0Item2)
        Me.Panel2.Controls.Add(Me.SectionC0Item1)
        Me.Panel2.Controls.Add(Me.SectionC0Item0)
        Me.Panel2.Controls.Add(Me.SectionC2Item4)
        Me.Panel2.Controls.Add(Me.SectionC2Item3)
        Me.Panel2.Controls.Add(Me.SectionC2Item2)
        Me.Panel2.Controls.Add(Me.SectionC2Item1)
        Me.Panel2.Controls.Add(Me.SectionC2Item0)
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        Me.Panel2.TabIndex = 3103
        '
        'DisplayLabelA00
        '
        Me.DisplayLabelA00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DisplayLabelA00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabelA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DisplayLabelA00.Location = New System.Drawing.Point(3, 3)
        Me.DisplayLabelA00.Name = "LblDpA00"
        Me.DisplayLabelA00.Size = New System.Drawing.Size(58, 26)
        Me.DisplayLabelA00.TabIndex = 3238
        Me.DisplayLabelA00.Text = "土地"
        Me.DisplayLabelA00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayLabelA02
        '
        Me.DisplayLabelA02.BackColor = System.Drawing.Color.White
        Me.DisplayLabelA02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabelA02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DisplayLabelA02.ForeColor = System.Drawing.Color.Green
        Me.DisplayLabelA02.Location = New System.Drawing.Point(543, 5)
        Me.DisplayLabelA02.Name = "LblDpA02"
        Me.DisplayLabelA02.Size = New System.Drawing.Size(114, 23)
        Me.DisplayLabelA02.TabIndex = 3236
        Me.DisplayLabelA02.Text = "999,999"
        Me.DisplayLabelA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'DisplayLabelA01
        '
        Me.DisplayLabelA01.BackColor = System.Drawing.Color.White
        Me.DisplayLabelA01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabelA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DisplayLabelA01.Location = New System.Drawing.Point(178, 5)
        Me.DisplayLabelA01.Name = "LblDpA01"
        Me.DisplayLabelA01.Size = New System.Drawing.Size(250, 23)
        Me.DisplayLabelA01.TabIndex = 3234
        Me.DisplayLabelA01.Text = "表　　示"
        Me.DisplayLabelA01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'BalanceLabel104
        '
        Me.BalanceLabel104.BackColor = System.Drawing.Color.White
        Me.BalanceLabel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel104.Location = New System.Drawing.Point(219, 149)
        Me.BalanceLabel104.Name = "LblBa104"
        Me.BalanceLabel104.Size = New System.Drawing.Size(115, 23)
        Me.BalanceLabel104.TabIndex = 3191
        '
        'BalanceLabel103
        '
        Me.BalanceLabel103.BackColor = System.Drawing.Color.White
        Me.BalanceLabel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel103.Location = New System.Drawing.Point(219, 127)
        Me.BalanceLabel103.Name = "LblBa103"
        Me.BalanceLabel103.Size = New System.Drawing.Size(115, 23)
        Me.BalanceLabel103.TabIndex = 3190
        '
        'BalanceLabel102
        '
        Me.BalanceLabel102.BackColor = System.Drawing.Color.White
        Me.BalanceLabel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel102.Location = New System.Drawing.Point(219, 105)
        Me.BalanceLabel102.Name = "LblBa102"
        Me.BalanceLabel102.Size = New System.Drawing.Size(115, 23)
        Me.BalanceLabel102.TabIndex = 3189
        '
        'BannerLabel101
        '
        Me.BannerLabel101.BackColor = System.Drawing.Color.White
        Me.BannerLabel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BannerLabel101.Location = New System.Drawing.Point(219, 83)
        Me.BannerLabel101.Name = "LblBa101"
        Me.BannerLabel101.Size = New System.Drawing.Size(115, 23)
        Me.BannerLabel101.TabIndex = 3188
        '
        'BannerLabel100
        '
        Me.BannerLabel100.BackColor = System.Drawing.Color.White
        Me.BannerLabel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BannerLabel100.Location = New System.Drawing.Point(219, 61)
        Me.BannerLabel100.Name = "LblBa100"
        Me.BannerLabel100.Size = New System.Drawing.Size(115, 23)
        Me.BannerLabel100.TabIndex = 3187
        '
        'VSBar3
        '
        Me.VSBar3.Location = New System.Drawing.Point(563, 345)
        Me.VSBar3.Name = "VSBar3"
        Me.VSBar3.Size = New System.Drawing.Size(18, 111)
        Me.VSBar3.TabIndex = 3181
        '
        'LblTitleC
        '
        Me.LblTitleC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTitleC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTitleC.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTitleC.ForeColor = System.Drawing.Color.Blue
        Me.LblTitleC.Location = New System.Drawing.Point(73, 323)
        Me.LblTitleC.Name = "LblTitleC"
        Me.LblTitleC.Size = New System.Drawing.Size(33, 133)
        Me.LblTitleC.TabIndex = 3180
        Me.LblTitleC.Text = "復元測量"
        Me.LblTitleC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionCDateLabel04
        '
        Me.SectionCDateLabel04.BackColor = System.Drawing.Color.White
        Me.SectionCDateLabel04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCDateLabel04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCDateLabel04.ForeColor = System.Drawing.Color.Green
        Me.SectionCDateLabel04.Location = New System.Drawing.Point(447, 433)
        Me.SectionCDateLabel04.Name = "LblDtC04"
        Me.SectionCDateLabel04.Size = New System.Drawing.Size(115, 23)
        Me.SectionCDateLabel04.TabIndex = 3179
        Me.SectionCDateLabel04.Text = "0"
        Me.SectionCDateLabel04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionCDateLabel03
        '
        Me.SectionCDateLabel03.BackColor = System.Drawing.Color.White
        Me.SectionCDateLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCDateLabel03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCDateLabel03.ForeColor = System.Drawing.Color.Green
        Me.SectionCDateLabel03.Location = New System.Drawing.Point(447, 411)
        Me.SectionCDateLabel03.Name = "LblDtC03"
        Me.SectionCDateLabel03.Size = New System.Drawing.Size(115, 23)
        Me.SectionCDateLabel03.TabIndex = 3178
        Me.SectionCDateLabel03.Text = "0"
        Me.SectionCDateLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionCDateLabel02
        '
        Me.SectionCDateLabel02.BackColor = System.Drawing.Color.White
        Me.SectionCDateLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCDateLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCDateLabel02.ForeColor = System.Drawing.Color.Green
        Me.SectionCDateLabel02.Location = New System.Drawing.Point(447, 389)
        Me.SectionCDateLabel02.Name = "LblDtC02"
        Me.SectionCDateLabel02.Size = New System.Drawing.Size(115, 23)
        Me.SectionCDateLabel02.TabIndex = 3177
        Me.SectionCDateLabel02.Text = "0"
        Me.SectionCDateLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionCDateLabel01
        '
        Me.SectionCDateLabel01.BackColor = System.Drawing.Color.White
        Me.SectionCDateLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCDateLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCDateLabel01.ForeColor = System.Drawing.Color.Green
        Me.SectionCDateLabel01.Location = New System.Drawing.Point(447, 367)
        Me.SectionCDateLabel01.Name = "LblDtC01"
        Me.SectionCDateLabel01.Size = New System.Drawing.Size(115, 23)
        Me.SectionCDateLabel01.TabIndex = 3176
        Me.SectionCDateLabel01.Text = "0"
        Me.SectionCDateLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionCDateLabel00
        '
        Me.SectionCDateLabel00.BackColor = System.Drawing.Color.White
        Me.SectionCDateLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCDateLabel00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCDateLabel00.ForeColor = System.Drawing.Color.Green
        Me.SectionCDateLabel00.Location = New System.Drawing.Point(447, 345)
        Me.SectionCDateLabel00.Name = "LblDtC00"
        Me.SectionCDateLabel00.Size = New System.Drawing.Size(115, 23)
        Me.SectionCDateLabel00.TabIndex = 3175
        Me.SectionCDateLabel00.Text = "0"
        Me.SectionCDateLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'SectionCTotalLabel03
        '
        Me.SectionCTotalLabel03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SectionCTotalLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCTotalLabel03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCTotalLabel03.ForeColor = System.Drawing.Color.Blue
        Me.SectionCTotalLabel03.Location = New System.Drawing.Point(447, 323)
        Me.SectionCTotalLabel03.Name = "LblTC03"
        Me.SectionCTotalLabel03.Size = New System.Drawing.Size(115, 23)
        Me.SectionCTotalLabel03.TabIndex = 3159
        Me.SectionCTotalLabel03.Text = "金　　額"
        Me.SectionCTotalLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionCTotalLabel02
        '
        Me.SectionCTotalLabel02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SectionCTotalLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCTotalLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCTotalLabel02.ForeColor = System.Drawing.Color.Blue
        Me.SectionCTotalLabel02.Location = New System.Drawing.Point(333, 323)
        Me.SectionCTotalLabel02.Name = "LblTC02"
        Me.SectionCTotalLabel02.Size = New System.Drawing.Size(115, 23)
        Me.SectionCTotalLabel02.TabIndex = 3158
        Me.SectionCTotalLabel02.Text = "単　　価"
        Me.SectionCTotalLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionCTotalLabel01
        '
        Me.SectionCTotalLabel01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SectionCTotalLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCTotalLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCTotalLabel01.ForeColor = System.Drawing.Color.Blue
        Me.SectionCTotalLabel01.Location = New System.Drawing.Point(219, 323)
        Me.SectionCTotalLabel01.Name = "LblTC01"
        Me.SectionCTotalLabel01.Size = New System.Drawing.Size(115, 23)
        Me.SectionCTotalLabel01.TabIndex = 3157
        Me.SectionCTotalLabel01.Text = "加 減 率"
        Me.SectionCTotalLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionCTotalLabel00
        '
        Me.SectionCTotalLabel00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SectionCTotalLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionCTotalLabel00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionCTotalLabel00.ForeColor = System.Drawing.Color.Blue
        Me.SectionCTotalLabel00.Location = New System.Drawing.Point(105, 323)
        Me.SectionCTotalLabel00.Name = "LblTC00"
        Me.SectionCTotalLabel00.Size = New System.Drawing.Size(115, 23)
        Me.SectionCTotalLabel00.TabIndex = 3156
        Me.SectionCTotalLabel00.Text = "点　　数"
        Me.SectionCTotalLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VSBar2
        '
        Me.VSBar2.Location = New System.Drawing.Point(563, 203)
        Me.VSBar2.Name = "VSBar2"
        Me.VSBar2.Size = New System.Drawing.Size(18, 111)
        Me.VSBar2.TabIndex = 3155
        '
        'LblTitleB
        '
        Me.LblTitleB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTitleB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTitleB.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTitleB.ForeColor = System.Drawing.Color.Blue
        Me.LblTitleB.Location = New System.Drawing.Point(73, 181)
        Me.LblTitleB.Name = "LblTitleB"
        Me.LblTitleB.Size = New System.Drawing.Size(33, 133)
        Me.LblTitleB.TabIndex = 3154
        Me.LblTitleB.Text = "多角点測量"
        Me.LblTitleB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionBDateLabel04
        '
        Me.SectionBDateLabel04.BackColor = System.Drawing.Color.White
        Me.SectionBDateLabel04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBDateLabel04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBDateLabel04.ForeColor = System.Drawing.Color.Green
        Me.SectionBDateLabel04.Location = New System.Drawing.Point(447, 291)
        Me.SectionBDateLabel04.Name = "LblDtB04"
        Me.SectionBDateLabel04.Size = New System.Drawing.Size(115, 23)
        Me.SectionBDateLabel04.TabIndex = 3153
        Me.SectionBDateLabel04.Text = "0"
        Me.SectionBDateLabel04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionBDateLabel03
        '
        Me.SectionBDateLabel03.BackColor = System.Drawing.Color.White
        Me.SectionBDateLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBDateLabel03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBDateLabel03.ForeColor = System.Drawing.Color.Green
        Me.SectionBDateLabel03.Location = New System.Drawing.Point(447, 269)
        Me.SectionBDateLabel03.Name = "LblDtB03"
        Me.SectionBDateLabel03.Size = New System.Drawing.Size(115, 23)
        Me.SectionBDateLabel03.TabIndex = 3152
        Me.SectionBDateLabel03.Text = "0"
        Me.SectionBDateLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionBDateLabel02
        '
        Me.SectionBDateLabel02.BackColor = System.Drawing.Color.White
        Me.SectionBDateLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBDateLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBDateLabel02.ForeColor = System.Drawing.Color.Green
        Me.SectionBDateLabel02.Location = New System.Drawing.Point(447, 247)
        Me.SectionBDateLabel02.Name = "LblDtB02"
        Me.SectionBDateLabel02.Size = New System.Drawing.Size(115, 23)
        Me.SectionBDateLabel02.TabIndex = 3151
        Me.SectionBDateLabel02.Text = "0"
        Me.SectionBDateLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionBDateLabel01
        '
        Me.SectionBDateLabel01.BackColor = System.Drawing.Color.White
        Me.SectionBDateLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBDateLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBDateLabel01.ForeColor = System.Drawing.Color.Green
        Me.SectionBDateLabel01.Location = New System.Drawing.Point(447, 225)
        Me.SectionBDateLabel01.Name = "LblDtB01"
        Me.SectionBDateLabel01.Size = New System.Drawing.Size(115, 23)
        Me.SectionBDateLabel01.TabIndex = 3150
        Me.SectionBDateLabel01.Text = "0"
        Me.SectionBDateLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionBDateLabel00
        '
        Me.SectionBDateLabel00.BackColor = System.Drawing.Color.White
        Me.SectionBDateLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBDateLabel00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBDateLabel00.ForeColor = System.Drawing.Color.Green
        Me.SectionBDateLabel00.Location = New System.Drawing.Point(447, 203)
        Me.SectionBDateLabel00.Name = "LblDtB00"
        Me.SectionBDateLabel00.Size = New System.Drawing.Size(115, 23)
        Me.SectionBDateLabel00.TabIndex = 3149
        Me.SectionBDateLabel00.Text = "0"
        Me.SectionBDateLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'SectionBTotalLabel03
        '
        Me.SectionBTotalLabel03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SectionBTotalLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBTotalLabel03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBTotalLabel03.ForeColor = System.Drawing.Color.Blue
        Me.SectionBTotalLabel03.Location = New System.Drawing.Point(447, 181)
        Me.SectionBTotalLabel03.Name = "LblTB03"
        Me.SectionBTotalLabel03.Size = New System.Drawing.Size(115, 23)
        Me.SectionBTotalLabel03.TabIndex = 3133
        Me.SectionBTotalLabel03.Text = "金　　額"
        Me.SectionBTotalLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionBTotalLabel02
        '
        Me.SectionBTotalLabel02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SectionBTotalLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBTotalLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBTotalLabel02.ForeColor = System.Drawing.Color.Blue
        Me.SectionBTotalLabel02.Location = New System.Drawing.Point(333, 181)
        Me.SectionBTotalLabel02.Name = "LblTB02"
        Me.SectionBTotalLabel02.Size = New System.Drawing.Size(115, 23)
        Me.SectionBTotalLabel02.TabIndex = 3132
        Me.SectionBTotalLabel02.Text = "単　　価"
        Me.SectionBTotalLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionBTotalLabel01
        '
        Me.SectionBTotalLabel01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SectionBTotalLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBTotalLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBTotalLabel01.ForeColor = System.Drawing.Color.Blue
        Me.SectionBTotalLabel01.Location = New System.Drawing.Point(219, 181)
        Me.SectionBTotalLabel01.Name = "LblTB01"
        Me.SectionBTotalLabel01.Size = New System.Drawing.Size(115, 23)
        Me.SectionBTotalLabel01.TabIndex = 3131
        Me.SectionBTotalLabel01.Text = "加 減 率"
        Me.SectionBTotalLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionBTotalLabel00
        '
        Me.SectionBTotalLabel00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SectionBTotalLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionBTotalLabel00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionBTotalLabel00.ForeColor = System.Drawing.Color.Blue
        Me.SectionBTotalLabel00.Location = New System.Drawing.Point(105, 181)
        Me.SectionBTotalLabel00.Name = "LblTB00"
        Me.SectionBTotalLabel00.Size = New System.Drawing.Size(115, 23)
        Me.SectionBTotalLabel00.TabIndex = 3130
        Me.SectionBTotalLabel00.Text = "点　　数"
        Me.SectionBTotalLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VSBar1
        '
        Me.VSBar1.Location = New System.Drawing.Point(563, 61)
        Me.VSBar1.Name = "VSBar1"
        Me.VSBar1.Size = New System.Drawing.Size(18, 111)
        Me.VSBar1.TabIndex = 3129
        '
        'LblTitleA
        '
        Me.LblTitleA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTitleA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTitleA.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTitleA.ForeColor = System.Drawing.Color.Blue
        Me.LblTitleA.Location = New System.Drawing.Point(73, 39)
        Me.LblTitleA.Name = "LblTitleA"
        Me.LblTitleA.Size = New System.Drawing.Size(33, 133)
        Me.LblTitleA.TabIndex = 3128
        Me.LblTitleA.Text = "登記基準点測量"
        Me.LblTitleA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionADateLabel04
        '
        Me.SectionADateLabel04.BackColor = System.Drawing.Color.White
        Me.SectionADateLabel04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionADateLabel04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionADateLabel04.ForeColor = System.Drawing.Color.Green
        Me.SectionADateLabel04.Location = New System.Drawing.Point(447, 149)
        Me.SectionADateLabel04.Name = "LblDtA04"
        Me.SectionADateLabel04.Size = New System.Drawing.Size(115, 23)
        Me.SectionADateLabel04.TabIndex = 3127
        Me.SectionADateLabel04.Text = "0"
        Me.SectionADateLabel04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionADateLabel03
        '
        Me.SectionADateLabel03.BackColor = System.Drawing.Color.White
        Me.SectionADateLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionADateLabel03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionADateLabel03.ForeColor = System.Drawing.Color.Green
        Me.SectionADateLabel03.Location = New System.Drawing.Point(447, 127)
        Me.SectionADateLabel03.Name = "LblDtA03"
        Me.SectionADateLabel03.Size = New System.Drawing.Size(115, 23)
        Me.SectionADateLabel03.TabIndex = 3126
        Me.SectionADateLabel03.Text = "0"
        Me.SectionADateLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionADateLabel02
        '
        Me.SectionADateLabel02.BackColor = System.Drawing.Color.White
        Me.SectionADateLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionADateLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionADateLabel02.ForeColor = System.Drawing.Color.Green
        Me.SectionADateLabel02.Location = New System.Drawing.Point(447, 105)
        Me.SectionADateLabel02.Name = "LblDtA02"
        Me.SectionADateLabel02.Size = New System.Drawing.Size(115, 23)
        Me.SectionADateLabel02.TabIndex = 3125
        Me.SectionADateLabel02.Text = "0"
        Me.SectionADateLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionADateLabel01
        '
        Me.SectionADateLabel01.BackColor = System.Drawing.Color.White
        Me.SectionADateLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionADateLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionADateLabel01.ForeColor = System.Drawing.Color.Green
        Me.SectionADateLabel01.Location = New System.Drawing.Point(447, 83)
        Me.SectionADateLabel01.Name = "LblDtA01"
        Me.SectionADateLabel01.Size = New System.Drawing.Size(115, 23)
        Me.SectionADateLabel01.TabIndex = 3124
        Me.SectionADateLabel01.Text = "0"
        Me.SectionADateLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SectionADateLabel00
        '
        Me.SectionADateLabel00.BackColor = System.Drawing.Color.White
        Me.SectionADateLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionADateLabel00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SectionADateLabel00.ForeColor = System.Drawing.Color.Green
        Me.SectionADateLabel00.Location = New System.Drawing.Point(447, 61)
        Me.SectionADateLabel00.Name = "LblDtA00"
        Me.SectionADateLabel00.Size = New System.Drawing.Size(115, 23)
        Me.SectionADateLabel00.TabIndex = 3123
        Me.SectionADateLabel00.Text = "0"
        Me.SectionADateLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'HeaderLabel3
        '
        Me.HeaderLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeaderLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HeaderLabel3.ForeColor = System.Drawing.Color.Blue
        Me.HeaderLabel3.Location = New System.Drawing.Point(447, 39)
        Me.HeaderLabel3.Name = "LblTA03"
        Me.HeaderLabel3.Size = New System.Drawing.Size(115, 23)
        Me.HeaderLabel3.TabIndex = 3106
        Me.HeaderLabel3.Text = "金　　額"
        Me.HeaderLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderLabel22
        '
        Me.HeaderLabel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeaderLabel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HeaderLabel22.ForeColor = System.Drawing.Color.Blue
        Me.HeaderLabel22.Location = New System.Drawing.Point(333, 39)
        Me.HeaderLabel22.Name = "LblTA02"
        Me.HeaderLabel22.Size = New System.Drawing.Size(115, 23)
        Me.HeaderLabel22.TabIndex = 3105
        Me.HeaderLabel22.Text = "単　　価"
        Me.HeaderLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderLabel12
        '
        Me.HeaderLabel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeaderLabel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HeaderLabel12.ForeColor = System.Drawing.Color.Blue
        Me.HeaderLabel12.Location = New System.Drawing.Point(219, 39)
        Me.HeaderLabel12.Name = "LblTA01"
        Me.HeaderLabel12.Size = New System.Drawing.Size(115, 23)
        Me.HeaderLabel12.TabIndex = 3104
        Me.HeaderLabel12.Text = "加 減 率"
        Me.HeaderLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderLabel02
        '
        Me.HeaderLabel02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeaderLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HeaderLabel02.ForeColor = System.Drawing.Color.Blue
        Me.HeaderLabel02.Location = New System.Drawing.Point(105, 39)
        Me.HeaderLabel02.Name = "LblTA00"
        Me.HeaderLabel02.Size = New System.Drawing.Size(115, 23)
        Me.HeaderLabel02.TabIndex = 3103
        Me.HeaderLabel02.Text = "点　　数"
        Me.HeaderLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SectionA0Item4
        '
        Me.SectionA0Item4.BackColor = System.Drawing.Color.White
        Me.SectionA0Item4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA0Item4.Location = New System.Drawing.Point(105, 149)
        Me.SectionA0Item4.Name = "LblBa004"
        Me.SectionA0Item4.Size = New System.Drawing.Size(115, 23)
        Me.SectionA0Item4.TabIndex = 3186
        '
        'SectionA0Item3
        '
        Me.SectionA0Item3.BackColor = System.Drawing.Color.White
        Me.SectionA0Item3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA0Item3.Location = New System.Drawing.Point(105, 127)
        Me.SectionA0Item3.Name = "LblBa003"
        Me.SectionA0Item3.Size = New System.Drawing.Size(115, 23)
        Me.SectionA0Item3.TabIndex = 3185
        '
        'SectionA0Item2
        '
        Me.SectionA0Item2.BackColor = System.Drawing.Color.White
        Me.SectionA0Item2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA0Item2.Location = New System.Drawing.Point(105, 105)
        Me.SectionA0Item2.Name = "LblBa002"
        Me.SectionA0Item2.Size = New System.Drawing.Size(115, 23)
        Me.SectionA0Item2.TabIndex = 3184
        '
        'SectionA0Item1
        '
        Me.SectionA0Item1.BackColor = System.Drawing.Color.White
        Me.SectionA0Item1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA0Item1.Location = New System.Drawing.Point(105, 83)
        Me.SectionA0Item1.Name = "LblBa001"
        Me.SectionA0Item1.Size = New System.Drawing.Size(115, 23)
        Me.SectionA0Item1.TabIndex = 3183
        '
        'SectionA0Item0
        '
        Me.SectionA0Item0.BackColor = System.Drawing.Color.White
        Me.SectionA0Item0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA0Item0.Location = New System.Drawing.Point(105, 61)
        Me.SectionA0Item0.Name = "LblBa000"
        Me.SectionA0Item0.Size = New System.Drawing.Size(115, 23)
        Me.SectionA0Item0.TabIndex = 3182
        '
        'SectionA2Item4
        '
        Me.SectionA2Item4.BackColor = System.Drawing.Color.White
        Me.SectionA2Item4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA2Item4.Location = New System.Drawing.Point(333, 149)
        Me.SectionA2Item4.Name = "LblBa204"
        Me.SectionA2Item4.Size = New System.Drawing.Size(115, 23)
        Me.SectionA2Item4.TabIndex = 3196
        '
        'SectionA2Item3
        '
        Me.SectionA2Item3.BackColor = System.Drawing.Color.White
        Me.SectionA2Item3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA2Item3.Location = New System.Drawing.Point(333, 127)
        Me.SectionA2Item3.Name = "LblBa203"
        Me.SectionA2Item3.Size = New System.Drawing.Size(115, 23)
        Me.SectionA2Item3.TabIndex = 3195
        '
        'SectionA2Item2
        '
        Me.SectionA2Item2.BackColor = System.Drawing.Color.White
        Me.SectionA2Item2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA2Item2.Location = New System.Drawing.Point(333, 105)
        Me.SectionA2Item2.Name = "LblBa202"
        Me.SectionA2Item2.Size = New System.Drawing.Size(115, 23)
        Me.SectionA2Item2.TabIndex = 3194
        '
        'SectionA2Item1
        '
        Me.SectionA2Item1.BackColor = System.Drawing.Color.White
        Me.SectionA2Item1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA2Item1.Location = New System.Drawing.Point(333, 83)
        Me.SectionA2Item1.Name = "LblBa201"
        Me.SectionA2Item1.Size = New System.Drawing.Size(115, 23)
        Me.SectionA2Item1.TabIndex = 3193
        '
        'SectionA2Item0
        '
        Me.SectionA2Item0.BackColor = System.Drawing.Color.White
        Me.SectionA2Item0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionA2Item0.Location = New System.Drawing.Point(333, 61)
        Me.SectionA2Item0.Name = "LblBa200"
        Me.SectionA2Item0.Size = New System.Drawing.Size(115, 23)
        Me.SectionA2Item0.TabIndex = 3192
        '
        'SectionB0Item4
        '
        Me.SectionB0Item4.BackColor = System.Drawing.Color.White
        Me.SectionB0Item4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB0Item4.Location = New System.Drawing.Point(105, 291)
        Me.SectionB0Item4.Name = "LblBb004"
        Me.SectionB0Item4.Size = New System.Drawing.Size(115, 23)
        Me.SectionB0Item4.TabIndex = 3201
        '
        'SectionB0Item3
        '
        Me.SectionB0Item3.BackColor = System.Drawing.Color.White
        Me.SectionB0Item3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB0Item3.Location = New System.Drawing.Point(105, 269)
        Me.SectionB0Item3.Name = "LblBb003"
        Me.SectionB0Item3.Size = New System.Drawing.Size(115, 23)
        Me.SectionB0Item3.TabIndex = 3200
        '
        'SectionB0Item2
        '
        Me.SectionB0Item2.BackColor = System.Drawing.Color.White
        Me.SectionB0Item2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB0Item2.Location = New System.Drawing.Point(105, 247)
        Me.SectionB0Item2.Name = "LblBb002"
        Me.SectionB0Item2.Size = New System.Drawing.Size(115, 23)
        Me.SectionB0Item2.TabIndex = 3199
        '
        'SectionB0Item1
        '
        Me.SectionB0Item1.BackColor = System.Drawing.Color.White
        Me.SectionB0Item1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB0Item1.Location = New System.Drawing.Point(105, 225)
        Me.SectionB0Item1.Name = "LblBb001"
        Me.SectionB0Item1.Size = New System.Drawing.Size(115, 23)
        Me.SectionB0Item1.TabIndex = 3198
        '
        'SectionB0Item0
        '
        Me.SectionB0Item0.BackColor = System.Drawing.Color.White
        Me.SectionB0Item0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB0Item0.Location = New System.Drawing.Point(105, 203)
        Me.SectionB0Item0.Name = "LblBb000"
        Me.SectionB0Item0.Size = New System.Drawing.Size(115, 23)
        Me.SectionB0Item0.TabIndex = 3197
        '
        'SectionB1Item4
        '
        Me.SectionB1Item4.BackColor = System.Drawing.Color.White
        Me.SectionB1Item4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB1Item4.Location = New System.Drawing.Point(219, 291)
        Me.SectionB1Item4.Name = "LblBb104"
        Me.SectionB1Item4.Size = New System.Drawing.Size(115, 23)
        Me.SectionB1Item4.TabIndex = 3206
        '
        'SectionB1Item3
        '
        Me.SectionB1Item3.BackColor = System.Drawing.Color.White
        Me.SectionB1Item3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB1Item3.Location = New System.Drawing.Point(219, 269)
        Me.SectionB1Item3.Name = "LblBb103"
        Me.SectionB1Item3.Size = New System.Drawing.Size(115, 23)
        Me.SectionB1Item3.TabIndex = 3205
        '
        'SectionB1Item2
        '
        Me.SectionB1Item2.BackColor = System.Drawing.Color.White
        Me.SectionB1Item2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB1Item2.Location = New System.Drawing.Point(219, 247)
        Me.SectionB1Item2.Name = "LblBb102"
        Me.SectionB1Item2.Size = New System.Drawing.Size(115, 23)
        Me.SectionB1Item2.TabIndex = 3204
        '
        'SectionB1Item1
        '
        Me.SectionB1Item1.BackColor = System.Drawing.Color.White
        Me.SectionB1Item1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB1Item1.Location = New System.Drawing.Point(219, 225)
        Me.SectionB1Item1.Name = "LblBb101"
        Me.SectionB1Item1.Size = New System.Drawing.Size(115, 23)
        Me.SectionB1Item1.TabIndex = 3203
        '
        'SectionB1Item0
        '
        Me.SectionB1Item0.BackColor = System.Drawing.Color.White
        Me.SectionB1Item0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB1Item0.Location = New System.Drawing.Point(219, 203)
        Me.SectionB1Item0.Name = "LblBb100"
        Me.SectionB1Item0.Size = New System.Drawing.Size(115, 23)
        Me.SectionB1Item0.TabIndex = 3202
        '
        'SectionB2Item4
        '
        Me.SectionB2Item4.BackColor = System.Drawing.Color.White
        Me.SectionB2Item4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB2Item4.Location = New System.Drawing.Point(333, 291)
        Me.SectionB2Item4.Name = "LblBb204"
        Me.SectionB2Item4.Size = New System.Drawing.Size(115, 23)
        Me.SectionB2Item4.TabIndex = 3211
        '
        'SectionB2Item3
        '
        Me.SectionB2Item3.BackColor = System.Drawing.Color.White
        Me.SectionB2Item3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB2Item3.Location = New System.Drawing.Point(333, 269)
        Me.SectionB2Item3.Name = "LblBb203"
        Me.SectionB2Item3.Size = New System.Drawing.Size(115, 23)
        Me.SectionB2Item3.TabIndex = 3210
        '
        'SectionB2Item2
        '
        Me.SectionB2Item2.BackColor = System.Drawing.Color.White
        Me.SectionB2Item2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB2Item2.Location = New System.Drawing.Point(333, 247)
        Me.SectionB2Item2.Name = "LblBb202"
        Me.SectionB2Item2.Size = New System.Drawing.Size(115, 23)
        Me.SectionB2Item2.TabIndex = 3209
        '
        'SectionB2Item1
        '
        Me.SectionB2Item1.BackColor = System.Drawing.Color.White
        Me.SectionB2Item1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB2Item1.Location = New System.Drawing.Point(333, 225)
        Me.SectionB2Item1.Name = "LblBb201"
        Me.SectionB2Item1.Size = New System.Drawing.Size(115, 23)
        Me.SectionB2Item1.TabIndex = 3208
        '
        'SectionB2Item0
        '
        Me.SectionB2Item0.BackColor = System.Drawing.Color.White
        Me.SectionB2Item0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionB2Item0.Location = New System.Drawing.Point(333, 203)
        Me.SectionB2Item0.Name = "LblBb200"
        Me.SectionB2Item0.Size = New System.Drawing.Size(115, 23)
        Me.SectionB2Item0.TabIndex = 3207
        '
        'SectionC1Item4
        '
        Me.SectionC1Item4.BackColor = System.Drawing.Color.White
        Me.SectionC1Item4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC1Item4.Location = New System.Drawing.Point(219, 433)
        Me.SectionC1Item4.Name = "LblBc104"
        Me.SectionC1Item4.Size = New System.Drawing.Size(115, 23)
        Me.SectionC1Item4.TabIndex = 3221
        '
        'SectionC1Item3
        '
        Me.SectionC1Item3.BackColor = System.Drawing.Color.White
        Me.SectionC1Item3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC1Item3.Location = New System.Drawing.Point(219, 411)
        Me.SectionC1Item3.Name = "LblBc103"
        Me.SectionC1Item3.Size = New System.Drawing.Size(115, 23)
        Me.SectionC1Item3.TabIndex = 3220
        '
        'SectionC1Item2
        '
        Me.SectionC1Item2.BackColor = System.Drawing.Color.White
        Me.SectionC1Item2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC1Item2.Location = New System.Drawing.Point(219, 389)
        Me.SectionC1Item2.Name = "LblBc102"
        Me.SectionC1Item2.Size = New System.Drawing.Size(115, 23)
        Me.SectionC1Item2.TabIndex = 3219
        '
        'SectionC1Item1
        '
        Me.SectionC1Item1.BackColor = System.Drawing.Color.White
        Me.SectionC1Item1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC1Item1.Location = New System.Drawing.Point(219, 367)
        Me.SectionC1Item1.Name = "LblBc101"
        Me.SectionC1Item1.Size = New System.Drawing.Size(115, 23)
        Me.SectionC1Item1.TabIndex = 3218
        '
        'SectionC1Item0
        '
        Me.SectionC1Item0.BackColor = System.Drawing.Color.White
        Me.SectionC1Item0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC1Item0.Location = New System.Drawing.Point(219, 345)
        Me.SectionC1Item0.Name = "LblBc100"
        Me.SectionC1Item0.Size = New System.Drawing.Size(115, 23)
        Me.SectionC1Item0.TabIndex = 3217
        '
        'SectionC0Item4
        '
        Me.SectionC0Item4.BackColor = System.Drawing.Color.White
        Me.SectionC0Item4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC0Item4.Location = New System.Drawing.Point(105, 433)
        Me.SectionC0Item4.Name = "LblBc004"
        Me.SectionC0Item4.Size = New System.Drawing.Size(115, 23)
        Me.SectionC0Item4.TabIndex = 3216
        '
        'SectionC0Item3
        '
        Me.SectionC0Item3.BackColor = System.Drawing.Color.White
        Me.SectionC0Item3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC0Item3.Location = New System.Drawing.Point(105, 411)
        Me.SectionC0Item3.Name = "LblBc003"
        Me.SectionC0Item3.Size = New System.Drawing.Size(115, 23)
        Me.SectionC0Item3.TabIndex = 3215
        '
        'SectionC0Item2
        '
        Me.SectionC0Item2.BackColor = System.Drawing.Color.White
        Me.SectionC0Item2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC0Item2.Location = New System.Drawing.Point(105, 389)
        Me.SectionC0Item2.Name = "LblBc002"
        Me.SectionC0Item2.Size = New System.Drawing.Size(115, 23)
        Me.SectionC0Item2.TabIndex = 3214
        '
        'SectionC0Item1
        '
        Me.SectionC0Item1.BackColor = System.Drawing.Color.White
        Me.SectionC0Item1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC0Item1.Location = New System.Drawing.Point(105, 367)
        Me.SectionC0Item1.Name = "LblBc001"
        Me.SectionC0Item1.Size = New System.Drawing.Size(115, 23)
        Me.SectionC0Item1.TabIndex = 3213
        '
        'SectionC0Item0
        '
        Me.SectionC0Item0.BackColor = System.Drawing.Color.White
        Me.SectionC0Item0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC0Item0.Location = New System.Drawing.Point(105, 345)
        Me.SectionC0Item0.Name = "LblBc000"
        Me.SectionC0Item0.Size = New System.Drawing.Size(115, 23)
        Me.SectionC0Item0.TabIndex = 3212
        '
        'SectionC2Item4
        '
        Me.SectionC2Item4.BackColor = System.Drawing.Color.White
        Me.SectionC2Item4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC2Item4.Location = New System.Drawing.Point(333, 433)
        Me.SectionC2Item4.Name = "LblBc204"
        Me.SectionC2Item4.Size = New System.Drawing.Size(115, 23)
        Me.SectionC2Item4.TabIndex = 3226
        '
        'SectionC2Item3
        '
        Me.SectionC2Item3.BackColor = System.Drawing.Color.White
        Me.SectionC2Item3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC2Item3.Location = New System.Drawing.Point(333, 411)
        Me.SectionC2Item3.Name = "LblBc203"
        Me.SectionC2Item3.Size = New System.Drawing.Size(115, 23)
        Me.SectionC2Item3.TabIndex = 3225
        '
        'SectionC2Item2
        '
        Me.SectionC2Item2.BackColor = System.Drawing.Color.White
        Me.SectionC2Item2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC2Item2.Location = New System.Drawing.Point(333, 389)
        Me.SectionC2Item2.Name = "LblBc202"
        Me.SectionC2Item2.Size = New System.Drawing.Size(115, 23)
        Me.SectionC2Item2.TabIndex = 3224
        '
        'SectionC2Item1
        '
        Me.SectionC2Item1.BackColor = System.Drawing.Color.White
        Me.SectionC2Item1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC2Item1.Location = New System.Drawing.Point(333, 367)
        Me.SectionC2Item1.Name = "LblBc201"
        Me.SectionC2Item1.Size = New System.Drawing.Size(115, 23)
        Me.SectionC2Item1.TabIndex = 3223
        '
        'SectionC2Item0
        '
        Me.SectionC2Item0.BackColor = System.Drawing.Color.White
        Me.SectionC2Item0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SectionC2Item0.Location = New System.Drawing.Point(333, 345)
        Me.SectionC2Item0.Name = "LblBc200"
        Me.SectionC2Item0.Size = New System.Drawing.Size(115, 23)
        Me.SectionC2Item0.TabIndex = 3222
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
        'DisplayLabel2
        '
        Me.DisplayLabel2.BackColor = System.Drawing.Color.White
        Me.DisplayLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel2.Location = New System.Drawing.Point(759, 6)
        Me.DisplayLabel2.Name = "LblDsp02"
        Me.DisplayLabel2.Size = New System.Drawing.Size(119, 23)
        Me.DisplayLabel2.TabIndex = 3119
        Me.DisplayLabel2.Text = "準市街地"
        Me.DisplayLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DisplayLabel0
        '
        Me.DisplayLabel0.BackColor = System.Drawing.Color.White
        Me.DisplayLabel0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel0.Location = New System.Drawing.Point(131, 6)
        Me.DisplayLabel0.Name = "LblDsp00"
        Me.DisplayLabel0.Size = New System.Drawing.Size(95, 23)
        Me.DisplayLabel0.TabIndex = 3117
        Me.DisplayLabel0.Text = "2013-0012"
        Me.DisplayLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'DisplayLabel1
        '
        Me.DisplayLabel1.BackColor = System.Drawing.Color.White
        Me.DisplayLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel1.Location = New System.Drawing.Point(356, 6)
        Me.DisplayLabel1.Name = "LblDsp01"
        Me.DisplayLabel1.Size = New System.Drawing.Size(272, 23)
        Me.DisplayLabel1.TabIndex = 3115
        Me.DisplayLabel1.Text = "山田　花子"
        Me.DisplayLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.PnlTop.Controls.Add(Me.DisplayLabel2)
        Me.PnlTop.Controls.Add(Me.DisplayLabel1)
        Me.PnlTop.Controls.Add(Me.DisplayLabel0)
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
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.RyoukinControl1)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.TabControl2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 92)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1008, 498)
        Me.Panel3.TabIndex = 3123
        '
        'RyoukinControl1
        '
        Me.RyoukinControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RyoukinControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyoukinControl1.Location = New System.Drawing.Point(12, 2)
        Me.RyoukinControl1.Name = "RyoukinControl1"
        Me.RyoukinControl1.Size = New System.Drawing.Size(263, 492)
        Me.RyoukinControl1.TabIndex = 3121
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（基礎測量）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'BalanceDisplayForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.CursorTextBox)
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
        Me.Name = "TOTJB04F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
