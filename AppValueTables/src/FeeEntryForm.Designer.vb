Partial Class FeeEntryForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FeeEntryForm))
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
        Me.HeaderLabel02 = New System.Windows.Forms.Label()
        Me.HeaderLabel22 = New System.Windows.Forms.Label()
        Me.HeaderLabel12 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.VSBar4 = New System.Windows.Forms.VScrollBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateLabelD01 = New System.Windows.Forms.Label()
        Me.DateLabelD00 = New System.Windows.Forms.Label()
        Me.TxtTd201 = New System.Windows.Forms.TextBox()
        Me.TxtTd101 = New System.Windows.Forms.TextBox()
        Me.TxtTd001 = New System.Windows.Forms.TextBox()
        Me.TxtTd200 = New System.Windows.Forms.TextBox()
        Me.TxtTd100 = New System.Windows.Forms.TextBox()
        Me.TxtTd000 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BdItemLabel101 = New System.Windows.Forms.Label()
        Me.BdItemLabel100 = New System.Windows.Forms.Label()
        Me.HeaderLabel1 = New System.Windows.Forms.Label()
        Me.HeaderLabel0 = New System.Windows.Forms.Label()
        Me.HeaderLabel3 = New System.Windows.Forms.Label()
        Me.HeaderLabel2 = New System.Windows.Forms.Label()
        Me.DisplayLabelA00 = New System.Windows.Forms.Label()
        Me.DisplayLabelA02 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DisplayLabelA01 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtTa103 = New System.Windows.Forms.TextBox()
        Me.TxtTa102 = New System.Windows.Forms.TextBox()
        Me.TxtTa101 = New System.Windows.Forms.TextBox()
        Me.TxtTa100 = New System.Windows.Forms.TextBox()
        Me.BalanceLabel103 = New System.Windows.Forms.Label()
        Me.BalanceLabel102 = New System.Windows.Forms.Label()
        Me.BalanceLabel101 = New System.Windows.Forms.Label()
        Me.BalanceLabel100 = New System.Windows.Forms.Label()
        Me.VSBar3 = New System.Windows.Forms.VScrollBar()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupCDateLabel03 = New System.Windows.Forms.Label()
        Me.GroupCDateLabel02 = New System.Windows.Forms.Label()
        Me.GroupCDateLabel01 = New System.Windows.Forms.Label()
        Me.GroupCDateLabel00 = New System.Windows.Forms.Label()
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
        Me.GroupBDateLabel03 = New System.Windows.Forms.Label()
        Me.GroupBDateLabel02 = New System.Windows.Forms.Label()
        Me.GroupBDateLabel01 = New System.Windows.Forms.Label()
        Me.GroupBDateLabel00 = New System.Windows.Forms.Label()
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
        Me.GroupADateLabel03 = New System.Windows.Forms.Label()
        Me.GroupADateLabel02 = New System.Windows.Forms.Label()
        Me.GroupADateLabel01 = New System.Windows.Forms.Label()
        Me.GroupADateLabel00 = New System.Windows.Forms.Label()
        Me.BtnSansyo = New System.Windows.Forms.Button()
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
        Me.BadgeLabel003 = New System.Windows.Forms.Label()
        Me.BadgeLabel002 = New System.Windows.Forms.Label()
        Me.BadgeLabel001 = New System.Windows.Forms.Label()
        Me.BadgeLabel000 = New System.Windows.Forms.Label()
        Me.BadgeLabel203 = New System.Windows.Forms.Label()
        Me.BadgeLabel202 = New System.Windows.Forms.Label()
        Me.BaItemLabel201 = New System.Windows.Forms.Label()
        Me.BaItemLabel200 = New System.Windows.Forms.Label()
        Me.BbItemLabel003 = New System.Windows.Forms.Label()
        Me.BbItemLabel002 = New System.Windows.Forms.Label()
        Me.BbItemLabel001 = New System.Windows.Forms.Label()
        Me.BbItemLabel000 = New System.Windows.Forms.Label()
        Me.BbItemLabel103 = New System.Windows.Forms.Label()
        Me.BbItemLabel102 = New System.Windows.Forms.Label()
        Me.BbItemLabel101 = New System.Windows.Forms.Label()
        Me.BbItemLabel100 = New System.Windows.Forms.Label()
        Me.BbItemLabel203 = New System.Windows.Forms.Label()
        Me.BbItemLabel202 = New System.Windows.Forms.Label()
        Me.BbItemLabel201 = New System.Windows.Forms.Label()
        Me.BbItemLabel200 = New System.Windows.Forms.Label()
        Me.BcItemLabel103 = New System.Windows.Forms.Label()
        Me.BcItemLabel102 = New System.Windows.Forms.Label()
        Me.BcItemLabel101 = New System.Windows.Forms.Label()
        Me.BcItemLabel100 = New System.Windows.Forms.Label()
        Me.BcItemLabel003 = New System.Windows.Forms.Label()
        Me.BcItemLabel002 = New System.Windows.Forms.Label()
        Me.BcItemLabel001 = New System.Windows.Forms.Label()
        Me.BcItemLabel000 = New System.Windows.Forms.Label()
        Me.BcItemLabel203 = New System.Windows.Forms.Label()
        Me.BcItemLabel202 = New System.Windows.Forms.Label()
        Me.BcItemLabel201 = New System.Windows.Forms.Label()
        Me.BcItemLabel200 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.DisplayLabel02 = New System.Windows.Forms.Label()
        Me.DisplayLabel00 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DisplayLabel01 = New System.Windows.Forms.Label()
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
        'HeaderLabel02
        '
        Me.HeaderLabel02.BackColor = System.Drawing.Color.Transparent
        Me.HeaderLabel02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HeaderLabel02.ForeColor = System.Drawing.Color.Navy
        Me.HeaderLabel02.Location = New System.Drawing.Point(9, 9)
        Me.HeaderLabel02.Name = "LblHed0"
        Me.HeaderLabel02.Size = New System.Drawing.Size(512, 28)
        Me.HeaderLabel02.TabIndex = 1202
        Me.HeaderLabel02.Text = "事件簿入力（民有地境界）"
        '
        'HeaderLabel22
        '
        Me.HeaderLabel22.BackColor = System.Drawing.Color.Transparent
        Me.HeaderLabel22.ForeColor = System.Drawing.Color.Black
        Me.HeaderLabel22.Location = New System.Drawing.Point(599, 21)
        Me.HeaderLabel22.Name = "LblHed2"
        Me.HeaderLabel22.Size = New System.Drawing.Size(400, 16)
        Me.HeaderLabel22.TabIndex = 3
        Me.HeaderLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeaderLabel12
        '
        Me.HeaderLabel12.BackColor = System.Drawing.Color.Transparent
        Me.HeaderLabel12.ForeColor = System.Drawing.Color.Black
        Me.HeaderLabel12.Location = New System.Drawing.Point(599, 2)
        Me.HeaderLabel12.Name = "LblHed1"
        Me.HeaderLabel12.Size = New System.Drawing.Size(400, 16)
        Me.HeaderLabel12.TabIndex = 4
        Me.HeaderLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.VSBar4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.DateLabelD01)
        Me.Panel2.Controls.Add(Me.DateLabelD00)
        Me.Panel2.Controls.Add(Me.TxtTd201)
        Me.Panel2.Controls.Add(Me.TxtTd101)
        Me.Panel2.Controls.Add(Me.TxtTd001)
        Me.Panel2.Controls.Add(Me.TxtTd200)
        Me.Panel2.Controls.Add(Me.TxtTd100)
        Me.Panel2.Controls.Add(Me.TxtTd000)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.BdItemLabel101)
        Me.Panel2.Controls.Add(Me.BdItemLabel100)
        Me.Panel2.Controls.Add(Me.HeaderLabel1)
        Me.Panel2.Controls.Add(Me.HeaderLabel0)
        Me.Panel2.Controls.Add(Me.HeaderLabel3)
        Me.Panel2.Controls.Add(Me.HeaderLabel2)
        Me.Panel2.Controls.Add(Me.DisplayLabelA00)
        Me.Panel2.Controls.Add(Me.DisplayLabelA02)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.DisplayLabelA01)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TxtTa103)
        Me.Panel2.Controls.Add(Me.TxtTa102)
        Me.Panel2.Controls.Add(Me.TxtTa101)
        Me.Panel2.Controls.Add(Me.TxtTa100)
        Me.Panel2.Controls.Add(Me.BalanceLabel103)
        Me.Panel2.Controls.Add(Me.BalanceLabel102)
        Me.Panel2.Controls.Add(Me.BalanceLabel101)
        Me.Panel2.Controls.Add(Me.BalanceLabel100)
        Me.Panel2.Controls.Add(Me.VSBar3)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.GroupCDateLabel03)
        Me.Panel2.Controls.Add(Me.GroupCDateLabel02)
        Me.Panel2.Controls.Add(Me.GroupCDateLabel01)
        Me.Panel2.Controls.Add(Me.GroupCDateLabel00)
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
        Me.Panel2.Controls.Add(Me.GroupBDateLabel03)
        Me.Panel2.Controls.Add(Me.GroupBDateLabel02)
        Me.Panel2.Controls.Add(Me.GroupBDateLabel01)
        Me.Panel2.Controls.Add(Me.GroupBDateLabel00)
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
        Me.Panel2.Controls.Add(Me.GroupADateLabel03)
        Me.Panel2.Controls.Add(Me.GroupADateLabel02)
        Me.Panel2.Controls.Add(Me.GroupADateLabel01)
        Me.Panel2.Controls.Add(Me.GroupADateLabel00)
        Me.Panel2.Controls.Add(Me.BtnSansyo)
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
        Me.Panel2.Controls.Add(Me.BadgeLabel003)
        Me.Panel2.Controls.Add(Me.BadgeLabel002)
        Me.Panel2.Controls.Add(Me.BadgeLabel001)
        Me.Panel2.Controls.Add(Me.BadgeLabel000)
        Me.Panel2.Controls.Add(Me.BadgeLabel203)
        Me.Panel2.Controls.Add(Me.BadgeLabel202)
        Me.Panel2.Controls.Add(Me.BaItemLabel201)
        Me.Panel2.Controls.Add(Me.BaItemLabel200)
        Me.Panel2.Controls.Add(Me.BbItemLabel003)
        Me.Panel2.Controls.Add(Me.BbItemLabel002)
        Me.Panel2.Controls.Add(Me.BbItemLabel001)
        Me.Panel2.Controls.Add(Me.BbItemLabel000)
        Me.Panel2.Controls.Add(Me.BbItemLabel103)
        Me.Panel2.Controls.Add(Me.BbItemLabel102)
        Me.Panel2.Controls.Add(Me.BbItemLabel101)
        Me.Panel2.Controls.Add(Me.BbItemLabel100)
        Me.Panel2.Controls.Add(Me.BbItemLabel203)
        Me.Panel2.Controls.Add(Me.BbItemLabel202)
        Me.Panel2.Controls.Add(Me.BbItemLabel201)
        Me.Panel2.Controls.Add(Me.BbItemLabel200)
        Me.Panel2.Controls.Add(Me.BcItemLabel103)
        Me.Panel2.Controls.Add(Me.BcItemLabel102)
        Me.Panel2.Controls.Add(Me.BcItemLabel101)
        Me.Panel2.Controls.Add(Me.BcItemLabel100)
        Me.Panel2.Controls.Add(Me.BcItemLabel003)
        Me.Panel2.Controls.Add(Me.BcItemLabel002)
        Me.Panel2.Controls.Add(Me.BcItemLabel001)
        Me.Panel2.Controls.Add(Me.BcItemLabel000)
        Me.Panel2.Controls.Add(Me.BcItemLabel203)
        Me.Panel2.Controls.Add(Me.BcItemLabel202)
        Me.Panel2.Controls.Add(Me.BcItemLabel201)
        Me.Panel2.Controls.Add(Me.BcItemLabel200)
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        Me.Panel2.TabIndex = 3103
        '
        'VSBar4
        '
        Me.VSBar4.Location = New System.Drawing.Point(563, 413)
        Me.VSBar4.Name = "VSBar4"
        Me.VSBar4.Size = New System.Drawing.Size(18, 43)
        Me.VSBar4.TabIndex = 3252
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(73, 391)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 67)
        Me.Label3.TabIndex = 3251
        Me.Label3.Text = "連絡立会"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateLabelD01
        '
        Me.DateLabelD01.BackColor = System.Drawing.Color.White
        Me.DateLabelD01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabelD01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DateLabelD01.ForeColor = System.Drawing.Color.Green
        Me.DateLabelD01.Location = New System.Drawing.Point(447, 435)
        Me.DateLabelD01.Name = "LblDtD01"
        Me.DateLabelD01.Size = New System.Drawing.Size(115, 23)
        Me.DateLabelD01.TabIndex = 3250
        Me.DateLabelD01.Text = "0"
        Me.DateLabelD01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateLabelD00
        '
        Me.DateLabelD00.BackColor = System.Drawing.Color.White
        Me.DateLabelD00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabelD00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DateLabelD00.ForeColor = System.Drawing.Color.Green
        Me.DateLabelD00.Location = New System.Drawing.Point(447, 413)
        Me.DateLabelD00.Name = "LblDtD00"
        Me.DateLabelD00.Size = New System.Drawing.Size(115, 23)
        Me.DateLabelD00.TabIndex = 3249
        Me.DateLabelD00.Text = "0"
        Me.DateLabelD00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTd201
        '
        Me.TxtTd201.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTd201.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTd201.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTd201.Location = New System.Drawing.Point(356, 438)
        Me.TxtTd201.MaxLength = 8
        Me.TxtTd201.Name = "TxtTd201"
        Me.TxtTd201.Size = New System.Drawing.Size(88, 16)
        Me.TxtTd201.TabIndex = 3248
        '
        'TxtTd101
        '
        Me.TxtTd101.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTd101.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTd101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTd101.Location = New System.Drawing.Point(242, 438)
        Me.TxtTd101.MaxLength = 3
        Me.TxtTd101.Name = "TxtTd101"
        Me.TxtTd101.Size = New System.Drawing.Size(88, 16)
        Me.TxtTd101.TabIndex = 3247
        '
        'TxtTd001
        '
        Me.TxtTd001.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTd001.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTd001.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTd001.Location = New System.Drawing.Point(128, 438)
        Me.TxtTd001.MaxLength = 3
        Me.TxtTd001.Name = "TxtTd001"
        Me.TxtTd001.Size = New System.Drawing.Size(88, 16)
        Me.TxtTd001.TabIndex = 3246
        '
        'TxtTd200
        '
        Me.TxtTd200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTd200.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTd200.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTd200.Location = New System.Drawing.Point(356, 416)
        Me.TxtTd200.MaxLength = 8
        Me.TxtTd200.Name = "TxtTd200"
        Me.TxtTd200.Size = New System.Drawing.Size(88, 16)
        Me.TxtTd200.TabIndex = 3245
        '
        'TxtTd100
        '
        Me.TxtTd100.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTd100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTd100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTd100.Location = New System.Drawing.Point(242, 416)
        Me.TxtTd100.MaxLength = 3
        Me.TxtTd100.Name = "TxtTd100"
        Me.TxtTd100.Size = New System.Drawing.Size(88, 16)
        Me.TxtTd100.TabIndex = 3244
        '
        'TxtTd000
        '
        Me.TxtTd000.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTd000.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTd000.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTd000.Location = New System.Drawing.Point(128, 416)
        Me.TxtTd000.MaxLength = 3
        Me.TxtTd000.Name = "TxtTd000"
        Me.TxtTd000.Size = New System.Drawing.Size(88, 16)
        Me.TxtTd000.TabIndex = 3243
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(447, 391)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 23)
        Me.Label9.TabIndex = 3242
        Me.Label9.Text = "金" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "額"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(333, 391)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 23)
        Me.Label14.TabIndex = 3241
        Me.Label14.Text = "単" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "価"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(219, 391)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(115, 23)
        Me.Label21.TabIndex = 3240
        Me.Label21.Text = "加 減 率"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(105, 391)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(115, 23)
        Me.Label22.TabIndex = 3239
        Me.Label22.Text = "数" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "量"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BdItemLabel101
        '
        Me.BdItemLabel101.BackColor = System.Drawing.Color.White
        Me.BdItemLabel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BdItemLabel101.Location = New System.Drawing.Point(219, 435)
        Me.BdItemLabel101.Name = "LblBd101"
        Me.BdItemLabel101.Size = New System.Drawing.Size(115, 23)
        Me.BdItemLabel101.TabIndex = 3256
        '
        'BdItemLabel100
        '
        Me.BdItemLabel100.BackColor = System.Drawing.Color.White
        Me.BdItemLabel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BdItemLabel100.Location = New System.Drawing.Point(219, 413)
        Me.BdItemLabel100.Name = "LblBd100"
        Me.BdItemLabel100.Size = New System.Drawing.Size(115, 23)
        Me.BdItemLabel100.TabIndex = 3255
        '
        'HeaderLabel1
        '
        Me.HeaderLabel1.BackColor = System.Drawing.Color.White
        Me.HeaderLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel1.Location = New System.Drawing.Point(105, 435)
        Me.HeaderLabel1.Name = "LblBd001"
        Me.HeaderLabel1.Size = New System.Drawing.Size(115, 23)
        Me.HeaderLabel1.TabIndex = 3254
        '
        'HeaderLabel0
        '
        Me.HeaderLabel0.BackColor = System.Drawing.Color.White
        Me.HeaderLabel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel0.Location = New System.Drawing.Point(105, 413)
        Me.HeaderLabel0.Name = "LblBd000"
        Me.HeaderLabel0.Size = New System.Drawing.Size(115, 23)
        Me.HeaderLabel0.TabIndex = 3253
        '
        'HeaderLabel3
        '
        Me.HeaderLabel3.BackColor = System.Drawing.Color.White
        Me.HeaderLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel3.Location = New System.Drawing.Point(333, 435)
        Me.HeaderLabel3.Name = "LblBd201"
        Me.HeaderLabel3.Size = New System.Drawing.Size(115, 23)
        Me.HeaderLabel3.TabIndex = 3258
        '
        'HeaderLabel2
        '
        Me.HeaderLabel2.BackColor = System.Drawing.Color.White
        Me.HeaderLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel2.Location = New System.Drawing.Point(333, 413)
        Me.HeaderLabel2.Name = "LblBd200"
        Me.HeaderLabel2.Size = New System.Drawing.Size(115, 23)
        Me.HeaderLabel2.TabIndex = 3257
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
        Me.Label20.Text = "小" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "計"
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
        Me.DisplayLabelA01.Text = "表" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "示"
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
        'BalanceLabel101
        '
        Me.BalanceLabel101.BackColor = System.Drawing.Color.White
        Me.BalanceLabel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel101.Location = New System.Drawing.Point(219, 83)
        Me.BalanceLabel101.Name = "LblBa101"
        Me.BalanceLabel101.Size = New System.Drawing.Size(115, 23)
        Me.BalanceLabel101.TabIndex = 3188
        '
        'BalanceLabel100
        '
        Me.BalanceLabel100.BackColor = System.Drawing.Color.White
        Me.BalanceLabel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel100.Location = New System.Drawing.Point(219, 61)
        Me.BalanceLabel100.Name = "LblBa100"
        Me.BalanceLabel100.Size = New System.Drawing.Size(115, 23)
        Me.BalanceLabel100.TabIndex = 3187
        '
        'VSBar3
        '
        Me.VSBar3.Location = New System.Drawing.Point(563, 297)
        Me.VSBar3.Name = "VSBar3"
        Me.VSBar3.Size = New System.Drawing.Size(18, 89)
        Me.VSBar3.TabIndex = 3181
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(73, 275)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 111)
        Me.Label19.TabIndex = 3180
        Me.Label19.Text = "Ｃ" & Global.Microsoft.VisualBasic.ChrW(12288) & "特殊作業"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupCDateLabel03
        '
        Me.GroupCDateLabel03.BackColor = System.Drawing.Color.White
        Me.GroupCDateLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupCDateLabel03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupCDateLabel03.ForeColor = System.Drawing.Color.Green
        Me.GroupCDateLabel03.Location = New System.Drawing.Point(447, 363)
        Me.GroupCDateLabel03.Name = "LblDtC03"
        Me.GroupCDateLabel03.Size = New System.Drawing.Size(115, 23)
        Me.GroupCDateLabel03.TabIndex = 3178
        Me.GroupCDateLabel03.Text = "0"
        Me.GroupCDateLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupCDateLabel02
        '
        Me.GroupCDateLabel02.BackColor = System.Drawing.Color.White
        Me.GroupCDateLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupCDateLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupCDateLabel02.ForeColor = System.Drawing.Color.Green
        Me.GroupCDateLabel02.Location = New System.Drawing.Point(447, 341)
        Me.GroupCDateLabel02.Name = "LblDtC02"
        Me.GroupCDateLabel02.Size = New System.Drawing.Size(115, 23)
        Me.GroupCDateLabel02.TabIndex = 3177
        Me.GroupCDateLabel02.Text = "0"
        Me.GroupCDateLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupCDateLabel01
        '
        Me.GroupCDateLabel01.BackColor = System.Drawing.Color.White
        Me.GroupCDateLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupCDateLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupCDateLabel01.ForeColor = System.Drawing.Color.Green
        Me.GroupCDateLabel01.Location = New System.Drawing.Point(447, 319)
        Me.GroupCDateLabel01.Name = "LblDtC01"
        Me.GroupCDateLabel01.Size = New System.Drawing.Size(115, 23)
        Me.GroupCDateLabel01.TabIndex = 3176
        Me.GroupCDateLabel01.Text = "0"
        Me.GroupCDateLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupCDateLabel00
        '
        Me.GroupCDateLabel00.BackColor = System.Drawing.Color.White
        Me.GroupCDateLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupCDateLabel00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupCDateLabel00.ForeColor = System.Drawing.Color.Green
        Me.GroupCDateLabel00.Location = New System.Drawing.Point(447, 297)
        Me.GroupCDateLabel00.Name = "LblDtC00"
        Me.GroupCDateLabel00.Size = New System.Drawing.Size(115, 23)
        Me.GroupCDateLabel00.TabIndex = 3175
        Me.GroupCDateLabel00.Text = "0"
        Me.GroupCDateLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTc203
        '
        Me.TxtTc203.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTc203.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTc203.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTc203.Location = New System.Drawing.Point(356, 366)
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
        Me.TxtTc103.Location = New System.Drawing.Point(242, 366)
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
        Me.TxtTc003.Location = New System.Drawing.Point(128, 366)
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
        Me.TxtTc202.Location = New System.Drawing.Point(356, 344)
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
        Me.TxtTc102.Location = New System.Drawing.Point(242, 344)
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
        Me.TxtTc002.Location = New System.Drawing.Point(128, 344)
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
        Me.TxtTc201.Location = New System.Drawing.Point(356, 322)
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
        Me.TxtTc101.Location = New System.Drawing.Point(242, 322)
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
        Me.TxtTc001.Location = New System.Drawing.Point(128, 322)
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
        Me.TxtTc200.Location = New System.Drawing.Point(356, 300)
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
        Me.TxtTc100.Location = New System.Drawing.Point(242, 300)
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
        Me.TxtTc000.Location = New System.Drawing.Point(128, 300)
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
        Me.Label26.Location = New System.Drawing.Point(447, 275)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 23)
        Me.Label26.TabIndex = 3159
        Me.Label26.Text = "金" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "額"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(333, 275)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(115, 23)
        Me.Label27.TabIndex = 3158
        Me.Label27.Text = "単" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "価"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(219, 275)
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
        Me.Label30.Location = New System.Drawing.Point(105, 275)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(115, 23)
        Me.Label30.TabIndex = 3156
        Me.Label30.Text = "数" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "量"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VSBar2
        '
        Me.VSBar2.Location = New System.Drawing.Point(563, 179)
        Me.VSBar2.Name = "VSBar2"
        Me.VSBar2.Size = New System.Drawing.Size(18, 89)
        Me.VSBar2.TabIndex = 3155
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(73, 157)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 111)
        Me.Label2.TabIndex = 3154
        Me.Label2.Text = "Ｂ" & Global.Microsoft.VisualBasic.ChrW(12288) & "測距探索"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBDateLabel03
        '
        Me.GroupBDateLabel03.BackColor = System.Drawing.Color.White
        Me.GroupBDateLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBDateLabel03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBDateLabel03.ForeColor = System.Drawing.Color.Green
        Me.GroupBDateLabel03.Location = New System.Drawing.Point(447, 245)
        Me.GroupBDateLabel03.Name = "LblDtB03"
        Me.GroupBDateLabel03.Size = New System.Drawing.Size(115, 23)
        Me.GroupBDateLabel03.TabIndex = 3152
        Me.GroupBDateLabel03.Text = "0"
        Me.GroupBDateLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBDateLabel02
        '
        Me.GroupBDateLabel02.BackColor = System.Drawing.Color.White
        Me.GroupBDateLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBDateLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBDateLabel02.ForeColor = System.Drawing.Color.Green
        Me.GroupBDateLabel02.Location = New System.Drawing.Point(447, 223)
        Me.GroupBDateLabel02.Name = "LblDtB02"
        Me.GroupBDateLabel02.Size = New System.Drawing.Size(115, 23)
        Me.GroupBDateLabel02.TabIndex = 3151
        Me.GroupBDateLabel02.Text = "0"
        Me.GroupBDateLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBDateLabel01
        '
        Me.GroupBDateLabel01.BackColor = System.Drawing.Color.White
        Me.GroupBDateLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBDateLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBDateLabel01.ForeColor = System.Drawing.Color.Green
        Me.GroupBDateLabel01.Location = New System.Drawing.Point(447, 201)
        Me.GroupBDateLabel01.Name = "LblDtB01"
        Me.GroupBDateLabel01.Size = New System.Drawing.Size(115, 23)
        Me.GroupBDateLabel01.TabIndex = 3150
        Me.GroupBDateLabel01.Text = "0"
        Me.GroupBDateLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBDateLabel00
        '
        Me.GroupBDateLabel00.BackColor = System.Drawing.Color.White
        Me.GroupBDateLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBDateLabel00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBDateLabel00.ForeColor = System.Drawing.Color.Green
        Me.GroupBDateLabel00.Location = New System.Drawing.Point(447, 179)
        Me.GroupBDateLabel00.Name = "LblDtB00"
        Me.GroupBDateLabel00.Size = New System.Drawing.Size(115, 23)
        Me.GroupBDateLabel00.TabIndex = 3149
        Me.GroupBDateLabel00.Text = "0"
        Me.GroupBDateLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTb203
        '
        Me.TxtTb203.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTb203.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTb203.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTb203.Location = New System.Drawing.Point(356, 248)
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
        Me.TxtTb103.Location = New System.Drawing.Point(242, 248)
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
        Me.TxtTb003.Location = New System.Drawing.Point(128, 248)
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
        Me.TxtTb202.Location = New System.Drawing.Point(356, 226)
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
        Me.TxtTb102.Location = New System.Drawing.Point(242, 226)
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
        Me.TxtTb002.Location = New System.Drawing.Point(128, 226)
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
        Me.TxtTb201.Location = New System.Drawing.Point(356, 204)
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
        Me.TxtTb101.Location = New System.Drawing.Point(242, 204)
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
        Me.TxtTb001.Location = New System.Drawing.Point(128, 204)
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
        Me.TxtTb200.Location = New System.Drawing.Point(356, 182)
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
        Me.TxtTb100.Location = New System.Drawing.Point(242, 182)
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
        Me.TxtTb000.Location = New System.Drawing.Point(128, 182)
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
        Me.Label15.Location = New System.Drawing.Point(447, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 23)
        Me.Label15.TabIndex = 3133
        Me.Label15.Text = "金" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "額"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(333, 157)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 23)
        Me.Label16.TabIndex = 3132
        Me.Label16.Text = "単" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "価"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(219, 157)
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
        Me.Label18.Location = New System.Drawing.Point(105, 157)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 23)
        Me.Label18.TabIndex = 3130
        Me.Label18.Text = "数" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "量"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VSBar1
        '
        Me.VSBar1.Location = New System.Drawing.Point(563, 61)
        Me.VSBar1.Name = "VSBar1"
        Me.VSBar1.Size = New System.Drawing.Size(18, 89)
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
        Me.Label28.Size = New System.Drawing.Size(33, 111)
        Me.Label28.TabIndex = 3128
        Me.Label28.Text = "Ａ" & Global.Microsoft.VisualBasic.ChrW(12288) & "立会確認"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupADateLabel03
        '
        Me.GroupADateLabel03.BackColor = System.Drawing.Color.White
        Me.GroupADateLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupADateLabel03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupADateLabel03.ForeColor = System.Drawing.Color.Green
        Me.GroupADateLabel03.Location = New System.Drawing.Point(447, 127)
        Me.GroupADateLabel03.Name = "LblDtA03"
        Me.GroupADateLabel03.Size = New System.Drawing.Size(115, 23)
        Me.GroupADateLabel03.TabIndex = 3126
        Me.GroupADateLabel03.Text = "0"
        Me.GroupADateLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupADateLabel02
        '
        Me.GroupADateLabel02.BackColor = System.Drawing.Color.White
        Me.GroupADateLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupADateLabel02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupADateLabel02.ForeColor = System.Drawing.Color.Green
        Me.GroupADateLabel02.Location = New System.Drawing.Point(447, 105)
        Me.GroupADateLabel02.Name = "LblDtA02"
        Me.GroupADateLabel02.Size = New System.Drawing.Size(115, 23)
        Me.GroupADateLabel02.TabIndex = 3125
        Me.GroupADateLabel02.Text = "0"
        Me.GroupADateLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupADateLabel01
        '
        Me.GroupADateLabel01.BackColor = System.Drawing.Color.White
        Me.GroupADateLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupADateLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupADateLabel01.ForeColor = System.Drawing.Color.Green
        Me.GroupADateLabel01.Location = New System.Drawing.Point(447, 83)
        Me.GroupADateLabel01.Name = "LblDtA01"
        Me.GroupADateLabel01.Size = New System.Drawing.Size(115, 23)
        Me.GroupADateLabel01.TabIndex = 3124
        Me.GroupADateLabel01.Text = "0"
        Me.GroupADateLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupADateLabel00
        '
        Me.GroupADateLabel00.BackColor = System.Drawing.Color.White
        Me.GroupADateLabel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupADateLabel00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupADateLabel00.ForeColor = System.Drawing.Color.Green
        Me.GroupADateLabel00.Location = New System.Drawing.Point(447, 61)
        Me.GroupADateLabel00.Name = "LblDtA00"
        Me.GroupADateLabel00.Size = New System.Drawing.Size(115, 23)
        Me.GroupADateLabel00.TabIndex = 3123
        Me.GroupADateLabel00.Text = "0"
        Me.GroupADateLabel00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSansyo
        '
        Me.BtnSansyo.Location = New System.Drawing.Point(592, 429)
        Me.BtnSansyo.Name = "BtnSansyo"
        Me.BtnSansyo.Size = New System.Drawing.Size(72, 30)
        Me.BtnSansyo.TabIndex = 3122
        Me.BtnSansyo.TabStop = False
        Me.BtnSansyo.Text = "参" & Global.Microsoft.VisualBasic.ChrW(12288) & "照"
        Me.BtnSansyo.UseVisualStyleBackColor = True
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
        Me.Label13.Text = "金" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "額"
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
        Me.Label12.Text = "単" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "価"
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
        Me.Label1.Text = "数" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "量"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BadgeLabel003
        '
        Me.BadgeLabel003.BackColor = System.Drawing.Color.White
        Me.BadgeLabel003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BadgeLabel003.Location = New System.Drawing.Point(105, 127)
        Me.BadgeLabel003.Name = "LblBa003"
        Me.BadgeLabel003.Size = New System.Drawing.Size(115, 23)
        Me.BadgeLabel003.TabIndex = 3185
        '
        'BadgeLabel002
        '
        Me.BadgeLabel002.BackColor = System.Drawing.Color.White
        Me.BadgeLabel002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BadgeLabel002.Location = New System.Drawing.Point(105, 105)
        Me.BadgeLabel002.Name = "LblBa002"
        Me.BadgeLabel002.Size = New System.Drawing.Size(115, 23)
        Me.BadgeLabel002.TabIndex = 3184
        '
        'BadgeLabel001
        '
        Me.BadgeLabel001.BackColor = System.Drawing.Color.White
        Me.BadgeLabel001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BadgeLabel001.Location = New System.Drawing.Point(105, 83)
        Me.BadgeLabel001.Name = "LblBa001"
        Me.BadgeLabel001.Size = New System.Drawing.Size(115, 23)
        Me.BadgeLabel001.TabIndex = 3183
        '
        'BadgeLabel000
        '
        Me.BadgeLabel000.BackColor = System.Drawing.Color.White
        Me.BadgeLabel000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BadgeLabel000.Location = New System.Drawing.Point(105, 61)
        Me.BadgeLabel000.Name = "LblBa000"
        Me.BadgeLabel000.Size = New System.Drawing.Size(115, 23)
        Me.BadgeLabel000.TabIndex = 3182
        '
        'BadgeLabel203
        '
        Me.BadgeLabel203.BackColor = System.Drawing.Color.White
        Me.BadgeLabel203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BadgeLabel203.Location = New System.Drawing.Point(333, 127)
        Me.BadgeLabel203.Name = "LblBa203"
        Me.BadgeLabel203.Size = New System.Drawing.Size(115, 23)
        Me.BadgeLabel203.TabIndex = 3195
        '
        'BadgeLabel202
        '
        Me.BadgeLabel202.BackColor = System.Drawing.Color.White
        Me.BadgeLabel202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BadgeLabel202.Location = New System.Drawing.Point(333, 105)
        Me.BadgeLabel202.Name = "LblBa202"
        Me.BadgeLabel202.Size = New System.Drawing.Size(115, 23)
        Me.BadgeLabel202.TabIndex = 3194
        '
        'BaItemLabel201
        '
        Me.BaItemLabel201.BackColor = System.Drawing.Color.White
        Me.BaItemLabel201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaItemLabel201.Location = New System.Drawing.Point(333, 83)
        Me.BaItemLabel201.Name = "LblBa201"
        Me.BaItemLabel201.Size = New System.Drawing.Size(115, 23)
        Me.BaItemLabel201.TabIndex = 3193
        '
        'BaItemLabel200
        '
        Me.BaItemLabel200.BackColor = System.Drawing.Color.White
        Me.BaItemLabel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaItemLabel200.Location = New System.Drawing.Point(333, 61)
        Me.BaItemLabel200.Name = "LblBa200"
        Me.BaItemLabel200.Size = New System.Drawing.Size(115, 23)
        Me.BaItemLabel200.TabIndex = 3192
        '
        'BbItemLabel003
        '
        Me.BbItemLabel003.BackColor = System.Drawing.Color.White
        Me.BbItemLabel003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel003.Location = New System.Drawing.Point(105, 245)
        Me.BbItemLabel003.Name = "LblBb003"
        Me.BbItemLabel003.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel003.TabIndex = 3200
        '
        'BbItemLabel002
        '
        Me.BbItemLabel002.BackColor = System.Drawing.Color.White
        Me.BbItemLabel002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel002.Location = New System.Drawing.Point(105, 223)
        Me.BbItemLabel002.Name = "LblBb002"
        Me.BbItemLabel002.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel002.TabIndex = 3199
        '
        'BbItemLabel001
        '
        Me.BbItemLabel001.BackColor = System.Drawing.Color.White
        Me.BbItemLabel001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel001.Location = New System.Drawing.Point(105, 201)
        Me.BbItemLabel001.Name = "LblBb001"
        Me.BbItemLabel001.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel001.TabIndex = 3198
        '
        'BbItemLabel000
        '
        Me.BbItemLabel000.BackColor = System.Drawing.Color.White
        Me.BbItemLabel000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel000.Location = New System.Drawing.Point(105, 179)
        Me.BbItemLabel000.Name = "LblBb000"
        Me.BbItemLabel000.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel000.TabIndex = 3197
        '
        'BbItemLabel103
        '
        Me.BbItemLabel103.BackColor = System.Drawing.Color.White
        Me.BbItemLabel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel103.Location = New System.Drawing.Point(219, 245)
        Me.BbItemLabel103.Name = "LblBb103"
        Me.BbItemLabel103.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel103.TabIndex = 3205
        '
        'BbItemLabel102
        '
        Me.BbItemLabel102.BackColor = System.Drawing.Color.White
        Me.BbItemLabel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel102.Location = New System.Drawing.Point(219, 223)
        Me.BbItemLabel102.Name = "LblBb102"
        Me.BbItemLabel102.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel102.TabIndex = 3204
        '
        'BbItemLabel101
        '
        Me.BbItemLabel101.BackColor = System.Drawing.Color.White
        Me.BbItemLabel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel101.Location = New System.Drawing.Point(219, 201)
        Me.BbItemLabel101.Name = "LblBb101"
        Me.BbItemLabel101.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel101.TabIndex = 3203
        '
        'BbItemLabel100
        '
        Me.BbItemLabel100.BackColor = System.Drawing.Color.White
        Me.BbItemLabel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel100.Location = New System.Drawing.Point(219, 179)
        Me.BbItemLabel100.Name = "LblBb100"
        Me.BbItemLabel100.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel100.TabIndex = 3202
        '
        'BbItemLabel203
        '
        Me.BbItemLabel203.BackColor = System.Drawing.Color.White
        Me.BbItemLabel203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel203.Location = New System.Drawing.Point(333, 245)
        Me.BbItemLabel203.Name = "LblBb203"
        Me.BbItemLabel203.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel203.TabIndex = 3210
        '
        'BbItemLabel202
        '
        Me.BbItemLabel202.BackColor = System.Drawing.Color.White
        Me.BbItemLabel202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel202.Location = New System.Drawing.Point(333, 223)
        Me.BbItemLabel202.Name = "LblBb202"
        Me.BbItemLabel202.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel202.TabIndex = 3209
        '
        'BbItemLabel201
        '
        Me.BbItemLabel201.BackColor = System.Drawing.Color.White
        Me.BbItemLabel201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel201.Location = New System.Drawing.Point(333, 201)
        Me.BbItemLabel201.Name = "LblBb201"
        Me.BbItemLabel201.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel201.TabIndex = 3208
        '
        'BbItemLabel200
        '
        Me.BbItemLabel200.BackColor = System.Drawing.Color.White
        Me.BbItemLabel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BbItemLabel200.Location = New System.Drawing.Point(333, 179)
        Me.BbItemLabel200.Name = "LblBb200"
        Me.BbItemLabel200.Size = New System.Drawing.Size(115, 23)
        Me.BbItemLabel200.TabIndex = 3207
        '
        'BcItemLabel103
        '
        Me.BcItemLabel103.BackColor = System.Drawing.Color.White
        Me.BcItemLabel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel103.Location = New System.Drawing.Point(219, 363)
        Me.BcItemLabel103.Name = "LblBc103"
        Me.BcItemLabel103.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel103.TabIndex = 3220
        '
        'BcItemLabel102
        '
        Me.BcItemLabel102.BackColor = System.Drawing.Color.White
        Me.BcItemLabel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel102.Location = New System.Drawing.Point(219, 341)
        Me.BcItemLabel102.Name = "LblBc102"
        Me.BcItemLabel102.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel102.TabIndex = 3219
        '
        'BcItemLabel101
        '
        Me.BcItemLabel101.BackColor = System.Drawing.Color.White
        Me.BcItemLabel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel101.Location = New System.Drawing.Point(219, 319)
        Me.BcItemLabel101.Name = "LblBc101"
        Me.BcItemLabel101.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel101.TabIndex = 3218
        '
        'BcItemLabel100
        '
        Me.BcItemLabel100.BackColor = System.Drawing.Color.White
        Me.BcItemLabel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel100.Location = New System.Drawing.Point(219, 297)
        Me.BcItemLabel100.Name = "LblBc100"
        Me.BcItemLabel100.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel100.TabIndex = 3217
        '
        'BcItemLabel003
        '
        Me.BcItemLabel003.BackColor = System.Drawing.Color.White
        Me.BcItemLabel003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel003.Location = New System.Drawing.Point(105, 363)
        Me.BcItemLabel003.Name = "LblBc003"
        Me.BcItemLabel003.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel003.TabIndex = 3215
        '
        'BcItemLabel002
        '
        Me.BcItemLabel002.BackColor = System.Drawing.Color.White
        Me.BcItemLabel002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel002.Location = New System.Drawing.Point(105, 341)
        Me.BcItemLabel002.Name = "LblBc002"
        Me.BcItemLabel002.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel002.TabIndex = 3214
        '
        'BcItemLabel001
        '
        Me.BcItemLabel001.BackColor = System.Drawing.Color.White
        Me.BcItemLabel001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel001.Location = New System.Drawing.Point(105, 319)
        Me.BcItemLabel001.Name = "LblBc001"
        Me.BcItemLabel001.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel001.TabIndex = 3213
        '
        'BcItemLabel000
        '
        Me.BcItemLabel000.BackColor = System.Drawing.Color.White
        Me.BcItemLabel000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel000.Location = New System.Drawing.Point(105, 297)
        Me.BcItemLabel000.Name = "LblBc000"
        Me.BcItemLabel000.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel000.TabIndex = 3212
        '
        'BcItemLabel203
        '
        Me.BcItemLabel203.BackColor = System.Drawing.Color.White
        Me.BcItemLabel203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel203.Location = New System.Drawing.Point(333, 363)
        Me.BcItemLabel203.Name = "LblBc203"
        Me.BcItemLabel203.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel203.TabIndex = 3225
        '
        'BcItemLabel202
        '
        Me.BcItemLabel202.BackColor = System.Drawing.Color.White
        Me.BcItemLabel202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel202.Location = New System.Drawing.Point(333, 341)
        Me.BcItemLabel202.Name = "LblBc202"
        Me.BcItemLabel202.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel202.TabIndex = 3224
        '
        'BcItemLabel201
        '
        Me.BcItemLabel201.BackColor = System.Drawing.Color.White
        Me.BcItemLabel201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel201.Location = New System.Drawing.Point(333, 319)
        Me.BcItemLabel201.Name = "LblBc201"
        Me.BcItemLabel201.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel201.TabIndex = 3223
        '
        'BcItemLabel200
        '
        Me.BcItemLabel200.BackColor = System.Drawing.Color.White
        Me.BcItemLabel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BcItemLabel200.Location = New System.Drawing.Point(333, 297)
        Me.BcItemLabel200.Name = "LblBc200"
        Me.BcItemLabel200.Size = New System.Drawing.Size(115, 23)
        Me.BcItemLabel200.TabIndex = 3222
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
        'DisplayLabel02
        '
        Me.DisplayLabel02.BackColor = System.Drawing.Color.White
        Me.DisplayLabel02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel02.Location = New System.Drawing.Point(759, 6)
        Me.DisplayLabel02.Name = "LblDsp02"
        Me.DisplayLabel02.Size = New System.Drawing.Size(119, 23)
        Me.DisplayLabel02.TabIndex = 3119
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
        Me.DisplayLabel00.TabIndex = 3117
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
        'DisplayLabel01
        '
        Me.DisplayLabel01.BackColor = System.Drawing.Color.White
        Me.DisplayLabel01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DisplayLabel01.Location = New System.Drawing.Point(356, 6)
        Me.DisplayLabel01.Name = "LblDsp01"
        Me.DisplayLabel01.Size = New System.Drawing.Size(272, 23)
        Me.DisplayLabel01.TabIndex = 3115
        Me.DisplayLabel01.Text = "山田" & Global.Microsoft.VisualBasic.ChrW(12288) & "花子"
        Me.DisplayLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.PnlTop.Controls.Add(Me.DisplayLabel02)
        Me.PnlTop.Controls.Add(Me.DisplayLabel01)
        Me.PnlTop.Controls.Add(Me.DisplayLabel00)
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
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.Panel2)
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
        Me.HeaderControl1.FormTitle = "事件簿入力（民有地境界）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'FeeEntryForm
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
        Me.Name = "TOTJB05F"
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
