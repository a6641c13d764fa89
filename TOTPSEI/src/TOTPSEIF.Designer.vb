Imports PELROTEC
Imports BSCINQ0

Partial Class TOTPSEIF
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOTPSEIF))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ConfirmTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblFky4 = New System.Windows.Forms.Label()
        Me.CmdFky4 = New System.Windows.Forms.Button()
        Me.LblFky5 = New System.Windows.Forms.Label()
        Me.LblFky3 = New System.Windows.Forms.Label()
        Me.LblFky2 = New System.Windows.Forms.Label()
        Me.LblFky1 = New System.Windows.Forms.Label()
        Me.LblFky0 = New System.Windows.Forms.Label()
        Me.CmdFky0 = New System.Windows.Forms.Button()
        Me.CmdFky1 = New System.Windows.Forms.Button()
        Me.CmdFky2 = New System.Windows.Forms.Button()
        Me.CmdFky3 = New System.Windows.Forms.Button()
        Me.CmdFky5 = New System.Windows.Forms.Button()
        Me.LblMsg0 = New System.Windows.Forms.Label()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        Me.TxtPre = New System.Windows.Forms.TextBox()
        Me.NextTextBox = New System.Windows.Forms.TextBox()
        Me.SETPRT = New System.Windows.Forms.Label()
        Me.PrintTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDat00 = New System.Windows.Forms.TextBox()
        Me.LblSyr = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtDat01 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtDat03 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtDat02 = New System.Windows.Forms.TextBox()
        Me.LblDsp00 = New System.Windows.Forms.Label()
        Me.BtnDat07 = New System.Windows.Forms.Button()
        Me.BtnDat06 = New System.Windows.Forms.Button()
        Me.BtnDat05 = New System.Windows.Forms.Button()
        Me.BtnDat04 = New System.Windows.Forms.Button()
        Me.BtnDat03 = New System.Windows.Forms.Button()
        Me.BtnDat02 = New System.Windows.Forms.Button()
        Me.BtnDat01 = New System.Windows.Forms.Button()
        Me.BtnDat00 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtDat04 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblDat00 = New System.Windows.Forms.Label()
        Me.ChkBox00 = New System.Windows.Forms.CheckBox()
        Me.ChkBox01 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtTbG08 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtTbG07 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtTbG09 = New System.Windows.Forms.TextBox()
        Me.TxtTbG06 = New System.Windows.Forms.TextBox()
        Me.TxtTbG05 = New System.Windows.Forms.TextBox()
        Me.TxtTbG04 = New System.Windows.Forms.TextBox()
        Me.TxtTbG03 = New System.Windows.Forms.TextBox()
        Me.TxtTbG02 = New System.Windows.Forms.TextBox()
        Me.TxtTbG01 = New System.Windows.Forms.TextBox()
        Me.TxtTbG00 = New System.Windows.Forms.TextBox()
        Me.ColumnFTextBox09 = New System.Windows.Forms.TextBox()
        Me.ColumnCTextBox09 = New System.Windows.Forms.TextBox()
        Me.ColumnFTextBox08 = New System.Windows.Forms.TextBox()
        Me.ColumnCTextBox08 = New System.Windows.Forms.TextBox()
        Me.ColumnFTextBox07 = New System.Windows.Forms.TextBox()
        Me.ColumnCTextBox07 = New System.Windows.Forms.TextBox()
        Me.ColumnFTextBox06 = New System.Windows.Forms.TextBox()
        Me.ColumnCTextBox06 = New System.Windows.Forms.TextBox()
        Me.TxtTbF05 = New System.Windows.Forms.TextBox()
        Me.TxtTbC05 = New System.Windows.Forms.TextBox()
        Me.TxtTbF04 = New System.Windows.Forms.TextBox()
        Me.TxtTbC04 = New System.Windows.Forms.TextBox()
        Me.TxtTbF03 = New System.Windows.Forms.TextBox()
        Me.TxtTbC03 = New System.Windows.Forms.TextBox()
        Me.TxtTbF02 = New System.Windows.Forms.TextBox()
        Me.TxtTbC02 = New System.Windows.Forms.TextBox()
        Me.TxtTbF01 = New System.Windows.Forms.TextBox()
        Me.TxtTbC01 = New System.Windows.Forms.TextBox()
        Me.TxtTbF00 = New System.Windows.Forms.TextBox()
        Me.TxtTbC00 = New System.Windows.Forms.TextBox()
        Me.TxtTbA09 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox09 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD09 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox09 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA08 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox08 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD08 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox08 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA07 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox07 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD07 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox07 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA06 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox06 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD06 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox06 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA05 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox05 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD05 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox05 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA04 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox04 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD04 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox04 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA03 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox03 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD03 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox03 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA02 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox02 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD02 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox02 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA01 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox01 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD01 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox01 = New System.Windows.Forms.ComboBox()
        Me.TxtTbA00 = New System.Windows.Forms.TextBox()
        Me.ColumnAComboBox00 = New System.Windows.Forms.ComboBox()
        Me.TxtTbD00 = New System.Windows.Forms.TextBox()
        Me.ColumnDComboBox00 = New System.Windows.Forms.ComboBox()
        Me.ColumnBTextBox09 = New System.Windows.Forms.TextBox()
        Me.TxtTbE07 = New System.Windows.Forms.TextBox()
        Me.TxtTbE09 = New System.Windows.Forms.TextBox()
        Me.ColumnBTextBox08 = New System.Windows.Forms.TextBox()
        Me.TxtTbE08 = New System.Windows.Forms.TextBox()
        Me.ColumnBTextBox07 = New System.Windows.Forms.TextBox()
        Me.ColumnBTextBox06 = New System.Windows.Forms.TextBox()
        Me.TxtTbE06 = New System.Windows.Forms.TextBox()
        Me.ColumnBTextBox05 = New System.Windows.Forms.TextBox()
        Me.TxtTbE05 = New System.Windows.Forms.TextBox()
        Me.ColumnBTextBox04 = New System.Windows.Forms.TextBox()
        Me.TxtTbE02 = New System.Windows.Forms.TextBox()
        Me.TxtTbE04 = New System.Windows.Forms.TextBox()
        Me.ColumnBTextBox03 = New System.Windows.Forms.TextBox()
        Me.TxtTbE03 = New System.Windows.Forms.TextBox()
        Me.TxtTbB02 = New System.Windows.Forms.TextBox()
        Me.ColumnBTextBox01 = New System.Windows.Forms.TextBox()
        Me.TxtTbE01 = New System.Windows.Forms.TextBox()
        Me.ColumnBTextBox00 = New System.Windows.Forms.TextBox()
        Me.TxtTbE00 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnDtA00 = New System.Windows.Forms.Button()
        Me.ChkBox02 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblDat01 = New System.Windows.Forms.Label()
        Me.GridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblAlert = New System.Windows.Forms.Label()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.ChkBox03 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ConfirmTextBox
        '
        Me.ConfirmTextBox.Location = New System.Drawing.Point(600, 1000)
        Me.ConfirmTextBox.Name = "TxtKak"
        Me.ConfirmTextBox.Size = New System.Drawing.Size(20, 23)
        Me.ConfirmTextBox.TabIndex = 1161
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.LblFky4)
        Me.Panel1.Controls.Add(Me.CmdFky4)
        Me.Panel1.Controls.Add(Me.LblFky5)
        Me.Panel1.Controls.Add(Me.LblFky3)
        Me.Panel1.Controls.Add(Me.LblFky2)
        Me.Panel1.Controls.Add(Me.LblFky1)
        Me.Panel1.Controls.Add(Me.LblFky0)
        Me.Panel1.Controls.Add(Me.CmdFky0)
        Me.Panel1.Controls.Add(Me.CmdFky1)
        Me.Panel1.Controls.Add(Me.CmdFky2)
        Me.Panel1.Controls.Add(Me.CmdFky3)
        Me.Panel1.Controls.Add(Me.CmdFky5)
        Me.Panel1.Controls.Add(Me.LblMsg0)
        Me.Panel1.Controls.Add(Me.LblMsg1)
        Me.Panel1.Controls.Add(Me.TxtPre)
        Me.Panel1.Controls.Add(Me.NextTextBox)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 590)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1119, 99)
        Me.Panel1.TabIndex = 1162
        '
        'LblFky4
        '
        Me.LblFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky4.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky4.Location = New System.Drawing.Point(576, 53)
        Me.LblFky4.Name = "LblFky4"
        Me.LblFky4.Size = New System.Drawing.Size(70, 13)
        Me.LblFky4.TabIndex = 1124
        Me.LblFky4.Text = "F5"
        Me.LblFky4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdFky4
        '
        Me.CmdFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky4.Location = New System.Drawing.Point(571, 49)
        Me.CmdFky4.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky4.Name = "CmdFky4"
        Me.CmdFky4.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky4.TabIndex = 1123
        Me.CmdFky4.TabStop = False
        Me.CmdFky4.UseVisualStyleBackColor = False
        '
        'LblFky5
        '
        Me.LblFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky5.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky5.Location = New System.Drawing.Point(806, 53)
        Me.LblFky5.Name = "LblFky5"
        Me.LblFky5.Size = New System.Drawing.Size(70, 13)
        Me.LblFky5.TabIndex = 1122
        Me.LblFky5.Text = "F12"
        Me.LblFky5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky3
        '
        Me.LblFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky3.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky3.Location = New System.Drawing.Point(483, 53)
        Me.LblFky3.Name = "LblFky3"
        Me.LblFky3.Size = New System.Drawing.Size(70, 13)
        Me.LblFky3.TabIndex = 1121
        Me.LblFky3.Text = "F4"
        Me.LblFky3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky2
        '
        Me.LblFky2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky2.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky2.Location = New System.Drawing.Point(403, 53)
        Me.LblFky2.Name = "LblFky2"
        Me.LblFky2.Size = New System.Drawing.Size(70, 13)
        Me.LblFky2.TabIndex = 1120
        Me.LblFky2.Text = "F3"
        Me.LblFky2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky1
        '
        Me.LblFky1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky1.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky1.Location = New System.Drawing.Point(323, 53)
        Me.LblFky1.Name = "LblFky1"
        Me.LblFky1.Size = New System.Drawing.Size(70, 13)
        Me.LblFky1.TabIndex = 1119
        Me.LblFky1.Text = "F2"
        Me.LblFky1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky0
        '
        Me.LblFky0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky0.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky0.Location = New System.Drawing.Point(243, 53)
        Me.LblFky0.Name = "LblFky0"
        Me.LblFky0.Size = New System.Drawing.Size(70, 13)
        Me.LblFky0.TabIndex = 1118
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
        Me.CmdFky0.Location = New System.Drawing.Point(238, 49)
        Me.CmdFky0.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky0.Name = "CmdFky0"
        Me.CmdFky0.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky0.TabIndex = 1113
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
        Me.CmdFky1.Location = New System.Drawing.Point(318, 49)
        Me.CmdFky1.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky1.Name = "CmdFky1"
        Me.CmdFky1.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky1.TabIndex = 1114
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
        Me.CmdFky2.Location = New System.Drawing.Point(398, 49)
        Me.CmdFky2.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky2.Name = "CmdFky2"
        Me.CmdFky2.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky2.TabIndex = 1115
        Me.CmdFky2.TabStop = False
        Me.CmdFky2.UseVisualStyleBackColor = False
        '
        'CmdFky3
        '
        Me.CmdFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky3.Location = New System.Drawing.Point(478, 49)
        Me.CmdFky3.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky3.Name = "CmdFky3"
        Me.CmdFky3.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky3.TabIndex = 1116
        Me.CmdFky3.TabStop = False
        Me.CmdFky3.UseVisualStyleBackColor = False
        '
        'CmdFky5
        '
        Me.CmdFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky5.Location = New System.Drawing.Point(801, 49)
        Me.CmdFky5.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky5.Name = "CmdFky5"
        Me.CmdFky5.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky5.TabIndex = 1117
        Me.CmdFky5.TabStop = False
        Me.CmdFky5.UseVisualStyleBackColor = False
        '
        'LblMsg0
        '
        Me.LblMsg0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMsg0.Location = New System.Drawing.Point(10, 25)
        Me.LblMsg0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg0.Name = "LblMsg0"
        Me.LblMsg0.Size = New System.Drawing.Size(1099, 20)
        Me.LblMsg0.TabIndex = 1095
        Me.LblMsg0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LblMsg1.Size = New System.Drawing.Size(1099, 20)
        Me.LblMsg1.TabIndex = 1094
        Me.LblMsg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPre
        '
        Me.TxtPre.Location = New System.Drawing.Point(600, 120)
        Me.TxtPre.Name = "TxtPre"
        Me.TxtPre.Size = New System.Drawing.Size(20, 23)
        Me.TxtPre.TabIndex = 1082
        '
        'NextTextBox
        '
        Me.NextTextBox.Location = New System.Drawing.Point(3, 120)
        Me.NextTextBox.Name = "TxtNxt"
        Me.NextTextBox.Size = New System.Drawing.Size(20, 23)
        Me.NextTextBox.TabIndex = 1081
        '
        'SETPRT
        '
        Me.SETPRT.Image = CType(resources.GetObject("SETPRT.Image"), System.Drawing.Image)
        Me.SETPRT.Location = New System.Drawing.Point(480, 74)
        Me.SETPRT.Name = "SETPRT"
        Me.SETPRT.Size = New System.Drawing.Size(32, 32)
        Me.SETPRT.TabIndex = 1192
        '
        'PrintTypeComboBox
        '
        Me.PrintTypeComboBox.BackColor = System.Drawing.Color.White
        Me.PrintTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PrintTypeComboBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PrintTypeComboBox.FormattingEnabled = True
        Me.PrintTypeComboBox.IntegralHeight = False
        Me.PrintTypeComboBox.Location = New System.Drawing.Point(161, 169)
        Me.PrintTypeComboBox.MaxDropDownItems = 10
        Me.PrintTypeComboBox.Name = "CmbDat00"
        Me.PrintTypeComboBox.Size = New System.Drawing.Size(155, 24)
        Me.PrintTypeComboBox.TabIndex = 1194
        Me.PrintTypeComboBox.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(21, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 23)
        Me.Label3.TabIndex = 1193
        Me.Label3.Text = "印 刷 区 分"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat00
        '
        Me.TxtDat00.BackColor = System.Drawing.Color.White
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat00.Location = New System.Drawing.Point(143, 88)
        Me.TxtDat00.MaxLength = 4
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat00.TabIndex = 1196
        '
        'LblSyr
        '
        Me.LblSyr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSyr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSyr.Location = New System.Drawing.Point(400, 83)
        Me.LblSyr.Name = "LblSyr"
        Me.LblSyr.Size = New System.Drawing.Size(74, 23)
        Me.LblSyr.TabIndex = 1202
        Me.LblSyr.Text = "A4縦"
        Me.LblSyr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(21, 197)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 23)
        Me.Label4.TabIndex = 1201
        Me.Label4.Text = "印刷日付"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat01
        '
        Me.TxtDat01.BackColor = System.Drawing.Color.White
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat01.Location = New System.Drawing.Point(210, 88)
        Me.TxtDat01.MaxLength = 5
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat01.TabIndex = 1199
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(21, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 23)
        Me.Label15.TabIndex = 1232
        Me.Label15.Text = "受付番号"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat03
        '
        Me.TxtDat03.BackColor = System.Drawing.Color.White
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat03.Location = New System.Drawing.Point(143, 197)
        Me.TxtDat03.MaxLength = 8
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat03.TabIndex = 1229
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(186, 93)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 1233
        Me.Label18.Text = "－"
        '
        'TxtDat02
        '
        Me.TxtDat02.Location = New System.Drawing.Point(143, 169)
        Me.TxtDat02.MaxLength = 1
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat02.TabIndex = 1239
        '
        'LblDsp00
        '
        Me.LblDsp00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp00.Location = New System.Drawing.Point(319, 224)
        Me.LblDsp00.Name = "LblDsp00"
        Me.LblDsp00.Size = New System.Drawing.Size(194, 20)
        Me.LblDsp00.TabIndex = 1258
        '
        'BtnDat07
        '
        Me.BtnDat07.BackColor = System.Drawing.Color.White
        Me.BtnDat07.Location = New System.Drawing.Point(488, 194)
        Me.BtnDat07.Name = "BtnDat07"
        Me.BtnDat07.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat07.TabIndex = 1257
        Me.BtnDat07.TabStop = False
        Me.BtnDat07.UseVisualStyleBackColor = False
        '
        'BtnDat06
        '
        Me.BtnDat06.BackColor = System.Drawing.Color.Gainsboro
        Me.BtnDat06.Location = New System.Drawing.Point(464, 194)
        Me.BtnDat06.Name = "BtnDat06"
        Me.BtnDat06.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat06.TabIndex = 1256
        Me.BtnDat06.TabStop = False
        Me.BtnDat06.UseVisualStyleBackColor = False
        '
        'BtnDat05
        '
        Me.BtnDat05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.BtnDat05.Location = New System.Drawing.Point(440, 194)
        Me.BtnDat05.Name = "BtnDat05"
        Me.BtnDat05.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat05.TabIndex = 1255
        Me.BtnDat05.TabStop = False
        Me.BtnDat05.UseVisualStyleBackColor = False
        '
        'BtnDat04
        '
        Me.BtnDat04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDat04.Location = New System.Drawing.Point(416, 194)
        Me.BtnDat04.Name = "BtnDat04"
        Me.BtnDat04.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat04.TabIndex = 1254
        Me.BtnDat04.TabStop = False
        Me.BtnDat04.UseVisualStyleBackColor = False
        '
        'BtnDat03
        '
        Me.BtnDat03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnDat03.Location = New System.Drawing.Point(392, 194)
        Me.BtnDat03.Name = "BtnDat03"
        Me.BtnDat03.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat03.TabIndex = 1253
        Me.BtnDat03.TabStop = False
        Me.BtnDat03.UseVisualStyleBackColor = False
        '
        'BtnDat02
        '
        Me.BtnDat02.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnDat02.Location = New System.Drawing.Point(368, 194)
        Me.BtnDat02.Name = "BtnDat02"
        Me.BtnDat02.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat02.TabIndex = 1252
        Me.BtnDat02.TabStop = False
        Me.BtnDat02.UseVisualStyleBackColor = False
        '
        'BtnDat01
        '
        Me.BtnDat01.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDat01.Location = New System.Drawing.Point(344, 194)
        Me.BtnDat01.Name = "BtnDat01"
        Me.BtnDat01.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat01.TabIndex = 1251
        Me.BtnDat01.TabStop = False
        Me.BtnDat01.UseVisualStyleBackColor = False
        '
        'BtnDat00
        '
        Me.BtnDat00.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDat00.Location = New System.Drawing.Point(320, 194)
        Me.BtnDat00.Name = "BtnDat00"
        Me.BtnDat00.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat00.TabIndex = 1250
        Me.BtnDat00.TabStop = False
        Me.BtnDat00.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(319, 193)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(194, 47)
        Me.Label21.TabIndex = 1259
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(322, 172)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 16)
        Me.Label20.TabIndex = 1260
        Me.Label20.Text = "網掛け色指定"
        '
        'TxtDat04
        '
        Me.TxtDat04.BackColor = System.Drawing.Color.White
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat04.Location = New System.Drawing.Point(143, 225)
        Me.TxtDat04.MaxLength = 3
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(36, 23)
        Me.TxtDat04.TabIndex = 1262
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(21, 225)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 23)
        Me.Label16.TabIndex = 1261
        Me.Label16.Text = "発行部数"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDat00
        '
        Me.LblDat00.BackColor = System.Drawing.Color.White
        Me.LblDat00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDat00.Location = New System.Drawing.Point(143, 140)
        Me.LblDat00.Name = "LblDat00"
        Me.LblDat00.Size = New System.Drawing.Size(360, 23)
        Me.LblDat00.TabIndex = 1266
        Me.LblDat00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkBox00
        '
        Me.ChkBox00.AutoSize = True
        Me.ChkBox00.BackColor = System.Drawing.Color.Transparent
        Me.ChkBox00.ForeColor = System.Drawing.Color.Blue
        Me.ChkBox00.Location = New System.Drawing.Point(127, 262)
        Me.ChkBox00.Name = "ChkBox00"
        Me.ChkBox00.Size = New System.Drawing.Size(138, 20)
        Me.ChkBox00.TabIndex = 1267
        Me.ChkBox00.TabStop = False
        Me.ChkBox00.Text = "再発行印字区分"
        Me.ChkBox00.UseVisualStyleBackColor = False
        '
        'ChkBox01
        '
        Me.ChkBox01.AutoSize = True
        Me.ChkBox01.BackColor = System.Drawing.Color.Transparent
        Me.ChkBox01.ForeColor = System.Drawing.Color.Blue
        Me.ChkBox01.Location = New System.Drawing.Point(265, 262)
        Me.ChkBox01.Name = "ChkBox01"
        Me.ChkBox01.Size = New System.Drawing.Size(106, 20)
        Me.ChkBox01.TabIndex = 1268
        Me.ChkBox01.TabStop = False
        Me.ChkBox01.Text = "Ｂ５で印刷"
        Me.ChkBox01.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.TxtTbG08)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.TxtTbG07)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.TxtTbG09)
        Me.Panel2.Controls.Add(Me.TxtTbG06)
        Me.Panel2.Controls.Add(Me.TxtTbG05)
        Me.Panel2.Controls.Add(Me.TxtTbG04)
        Me.Panel2.Controls.Add(Me.TxtTbG03)
        Me.Panel2.Controls.Add(Me.TxtTbG02)
        Me.Panel2.Controls.Add(Me.TxtTbG01)
        Me.Panel2.Controls.Add(Me.TxtTbG00)
        Me.Panel2.Controls.Add(Me.ColumnFTextBox09)
        Me.Panel2.Controls.Add(Me.ColumnCTextBox09)
        Me.Panel2.Controls.Add(Me.ColumnFTextBox08)
        Me.Panel2.Controls.Add(Me.ColumnCTextBox08)
        Me.Panel2.Controls.Add(Me.ColumnFTextBox07)
        Me.Panel2.Controls.Add(Me.ColumnCTextBox07)
        Me.Panel2.Controls.Add(Me.ColumnFTextBox06)
        Me.Panel2.Controls.Add(Me.ColumnCTextBox06)
        Me.Panel2.Controls.Add(Me.TxtTbF05)
        Me.Panel2.Controls.Add(Me.TxtTbC05)
        Me.Panel2.Controls.Add(Me.TxtTbF04)
        Me.Panel2.Controls.Add(Me.TxtTbC04)
        Me.Panel2.Controls.Add(Me.TxtTbF03)
        Me.Panel2.Controls.Add(Me.TxtTbC03)
        Me.Panel2.Controls.Add(Me.TxtTbF02)
        Me.Panel2.Controls.Add(Me.TxtTbC02)
        Me.Panel2.Controls.Add(Me.TxtTbF01)
        Me.Panel2.Controls.Add(Me.TxtTbC01)
        Me.Panel2.Controls.Add(Me.TxtTbF00)
        Me.Panel2.Controls.Add(Me.TxtTbC00)
        Me.Panel2.Controls.Add(Me.TxtTbA09)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox09)
        Me.Panel2.Controls.Add(Me.TxtTbD09)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox09)
        Me.Panel2.Controls.Add(Me.TxtTbA08)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox08)
        Me.Panel2.Controls.Add(Me.TxtTbD08)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox08)
        Me.Panel2.Controls.Add(Me.TxtTbA07)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox07)
        Me.Panel2.Controls.Add(Me.TxtTbD07)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox07)
        Me.Panel2.Controls.Add(Me.TxtTbA06)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox06)
        Me.Panel2.Controls.Add(Me.TxtTbD06)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox06)
        Me.Panel2.Controls.Add(Me.TxtTbA05)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox05)
        Me.Panel2.Controls.Add(Me.TxtTbD05)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox05)
        Me.Panel2.Controls.Add(Me.TxtTbA04)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox04)
        Me.Panel2.Controls.Add(Me.TxtTbD04)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox04)
        Me.Panel2.Controls.Add(Me.TxtTbA03)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox03)
        Me.Panel2.Controls.Add(Me.TxtTbD03)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox03)
        Me.Panel2.Controls.Add(Me.TxtTbA02)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox02)
        Me.Panel2.Controls.Add(Me.TxtTbD02)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox02)
        Me.Panel2.Controls.Add(Me.TxtTbA01)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox01)
        Me.Panel2.Controls.Add(Me.TxtTbD01)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox01)
        Me.Panel2.Controls.Add(Me.TxtTbA00)
        Me.Panel2.Controls.Add(Me.ColumnAComboBox00)
        Me.Panel2.Controls.Add(Me.TxtTbD00)
        Me.Panel2.Controls.Add(Me.ColumnDComboBox00)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox09)
        Me.Panel2.Controls.Add(Me.TxtTbE07)
        Me.Panel2.Controls.Add(Me.TxtTbE09)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox08)
        Me.Panel2.Controls.Add(Me.TxtTbE08)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox07)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox06)
        Me.Panel2.Controls.Add(Me.TxtTbE06)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox05)
        Me.Panel2.Controls.Add(Me.TxtTbE05)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox04)
        Me.Panel2.Controls.Add(Me.TxtTbE02)
        Me.Panel2.Controls.Add(Me.TxtTbE04)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox03)
        Me.Panel2.Controls.Add(Me.TxtTbE03)
        Me.Panel2.Controls.Add(Me.TxtTbB02)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox01)
        Me.Panel2.Controls.Add(Me.TxtTbE01)
        Me.Panel2.Controls.Add(Me.ColumnBTextBox00)
        Me.Panel2.Controls.Add(Me.TxtTbE00)
        Me.Panel2.Location = New System.Drawing.Point(27, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(547, 488)
        Me.Panel2.TabIndex = 1269
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(521, 468)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(23, 16)
        Me.Label31.TabIndex = 2934
        Me.Label31.Text = "％"
        '
        'TxtTbG08
        '
        Me.TxtTbG08.BackColor = System.Drawing.Color.White
        Me.TxtTbG08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG08.Location = New System.Drawing.Point(489, 416)
        Me.TxtTbG08.MaxLength = 3
        Me.TxtTbG08.Name = "TxtTbG08"
        Me.TxtTbG08.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG08.TabIndex = 2924
        Me.TxtTbG08.Text = "999"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(521, 419)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 16)
        Me.Label30.TabIndex = 2933
        Me.Label30.Text = "％"
        '
        'TxtTbG07
        '
        Me.TxtTbG07.BackColor = System.Drawing.Color.White
        Me.TxtTbG07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG07.Location = New System.Drawing.Point(489, 367)
        Me.TxtTbG07.MaxLength = 3
        Me.TxtTbG07.Name = "TxtTbG07"
        Me.TxtTbG07.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG07.TabIndex = 2923
        Me.TxtTbG07.Text = "999"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(521, 371)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 16)
        Me.Label29.TabIndex = 2932
        Me.Label29.Text = "％"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(521, 321)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(23, 16)
        Me.Label28.TabIndex = 2931
        Me.Label28.Text = "％"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(521, 273)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 16)
        Me.Label27.TabIndex = 2930
        Me.Label27.Text = "％"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(521, 223)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 16)
        Me.Label26.TabIndex = 2929
        Me.Label26.Text = "％"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(521, 174)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 16)
        Me.Label25.TabIndex = 2928
        Me.Label25.Text = "％"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(521, 126)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(23, 16)
        Me.Label24.TabIndex = 2927
        Me.Label24.Text = "％"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(521, 76)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 16)
        Me.Label23.TabIndex = 2926
        Me.Label23.Text = "％"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(521, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 16)
        Me.Label22.TabIndex = 2834
        Me.Label22.Text = "％"
        '
        'TxtTbG09
        '
        Me.TxtTbG09.BackColor = System.Drawing.Color.White
        Me.TxtTbG09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG09.Location = New System.Drawing.Point(489, 465)
        Me.TxtTbG09.MaxLength = 3
        Me.TxtTbG09.Name = "TxtTbG09"
        Me.TxtTbG09.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG09.TabIndex = 2925
        Me.TxtTbG09.Text = "999"
        '
        'TxtTbG06
        '
        Me.TxtTbG06.BackColor = System.Drawing.Color.White
        Me.TxtTbG06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG06.Location = New System.Drawing.Point(489, 318)
        Me.TxtTbG06.MaxLength = 3
        Me.TxtTbG06.Name = "TxtTbG06"
        Me.TxtTbG06.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG06.TabIndex = 2922
        Me.TxtTbG06.Text = "999"
        '
        'TxtTbG05
        '
        Me.TxtTbG05.BackColor = System.Drawing.Color.White
        Me.TxtTbG05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG05.Location = New System.Drawing.Point(489, 269)
        Me.TxtTbG05.MaxLength = 3
        Me.TxtTbG05.Name = "TxtTbG05"
        Me.TxtTbG05.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG05.TabIndex = 2921
        Me.TxtTbG05.Text = "999"
        '
        'TxtTbG04
        '
        Me.TxtTbG04.BackColor = System.Drawing.Color.White
        Me.TxtTbG04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG04.Location = New System.Drawing.Point(489, 220)
        Me.TxtTbG04.MaxLength = 3
        Me.TxtTbG04.Name = "TxtTbG04"
        Me.TxtTbG04.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG04.TabIndex = 2920
        Me.TxtTbG04.Text = "999"
        '
        'TxtTbG03
        '
        Me.TxtTbG03.BackColor = System.Drawing.Color.White
        Me.TxtTbG03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG03.Location = New System.Drawing.Point(489, 171)
        Me.TxtTbG03.MaxLength = 3
        Me.TxtTbG03.Name = "TxtTbG03"
        Me.TxtTbG03.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG03.TabIndex = 2919
        Me.TxtTbG03.Text = "999"
        '
        'TxtTbG02
        '
        Me.TxtTbG02.BackColor = System.Drawing.Color.White
        Me.TxtTbG02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG02.Location = New System.Drawing.Point(489, 122)
        Me.TxtTbG02.MaxLength = 3
        Me.TxtTbG02.Name = "TxtTbG02"
        Me.TxtTbG02.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG02.TabIndex = 2918
        Me.TxtTbG02.Text = "999"
        '
        'TxtTbG01
        '
        Me.TxtTbG01.BackColor = System.Drawing.Color.White
        Me.TxtTbG01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG01.Location = New System.Drawing.Point(489, 73)
        Me.TxtTbG01.MaxLength = 3
        Me.TxtTbG01.Name = "TxtTbG01"
        Me.TxtTbG01.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG01.TabIndex = 2917
        Me.TxtTbG01.Text = "999"
        '
        'TxtTbG00
        '
        Me.TxtTbG00.BackColor = System.Drawing.Color.White
        Me.TxtTbG00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbG00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbG00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbG00.Location = New System.Drawing.Point(489, 24)
        Me.TxtTbG00.MaxLength = 3
        Me.TxtTbG00.Name = "TxtTbG00"
        Me.TxtTbG00.Size = New System.Drawing.Size(32, 23)
        Me.TxtTbG00.TabIndex = 2916
        Me.TxtTbG00.Text = "999"
        '
        'ColumnFTextBox09
        '
        Me.ColumnFTextBox09.BackColor = System.Drawing.Color.White
        Me.ColumnFTextBox09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnFTextBox09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColumnFTextBox09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnFTextBox09.Location = New System.Drawing.Point(446, 441)
        Me.ColumnFTextBox09.MaxLength = 4
        Me.ColumnFTextBox09.Name = "TxtTbF09"
        Me.ColumnFTextBox09.Size = New System.Drawing.Size(42, 23)
        Me.ColumnFTextBox09.TabIndex = 2915
        Me.ColumnFTextBox09.Text = "殿"
        '
        'ColumnCTextBox09
        '
        Me.ColumnCTextBox09.BackColor = System.Drawing.Color.White
        Me.ColumnCTextBox09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnCTextBox09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColumnCTextBox09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnCTextBox09.Location = New System.Drawing.Point(446, 465)
        Me.ColumnCTextBox09.MaxLength = 4
        Me.ColumnCTextBox09.Name = "TxtTbC09"
        Me.ColumnCTextBox09.Size = New System.Drawing.Size(42, 23)
        Me.ColumnCTextBox09.TabIndex = 2914
        Me.ColumnCTextBox09.Text = "殿"
        '
        'ColumnFTextBox08
        '
        Me.ColumnFTextBox08.BackColor = System.Drawing.Color.White
        Me.ColumnFTextBox08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnFTextBox08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColumnFTextBox08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnFTextBox08.Location = New System.Drawing.Point(446, 392)
        Me.ColumnFTextBox08.MaxLength = 4
        Me.ColumnFTextBox08.Name = "TxtTbF08"
        Me.ColumnFTextBox08.Size = New System.Drawing.Size(42, 23)
        Me.ColumnFTextBox08.TabIndex = 2913
        Me.ColumnFTextBox08.Text = "殿"
        '
        'ColumnCTextBox08
        '
        Me.ColumnCTextBox08.BackColor = System.Drawing.Color.White
        Me.ColumnCTextBox08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnCTextBox08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColumnCTextBox08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnCTextBox08.Location = New System.Drawing.Point(446, 416)
        Me.ColumnCTextBox08.MaxLength = 4
        Me.ColumnCTextBox08.Name = "TxtTbC08"
        Me.ColumnCTextBox08.Size = New System.Drawing.Size(42, 23)
        Me.ColumnCTextBox08.TabIndex = 2912
        Me.ColumnCTextBox08.Text = "殿"
        '
        'ColumnFTextBox07
        '
        Me.ColumnFTextBox07.BackColor = System.Drawing.Color.White
        Me.ColumnFTextBox07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnFTextBox07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColumnFTextBox07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnFTextBox07.Location = New System.Drawing.Point(446, 343)
        Me.ColumnFTextBox07.MaxLength = 4
        Me.ColumnFTextBox07.Name = "TxtTbF07"
        Me.ColumnFTextBox07.Size = New System.Drawing.Size(42, 23)
        Me.ColumnFTextBox07.TabIndex = 2911
        Me.ColumnFTextBox07.Text = "殿"
        '
        'ColumnCTextBox07
        '
        Me.ColumnCTextBox07.BackColor = System.Drawing.Color.White
        Me.ColumnCTextBox07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnCTextBox07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColumnCTextBox07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnCTextBox07.Location = New System.Drawing.Point(446, 367)
        Me.ColumnCTextBox07.MaxLength = 4
        Me.ColumnCTextBox07.Name = "TxtTbC07"
        Me.ColumnCTextBox07.Size = New System.Drawing.Size(42, 23)
        Me.ColumnCTextBox07.TabIndex = 2910
        Me.ColumnCTextBox07.Text = "殿"
        '
        'ColumnFTextBox06
        '
        Me.ColumnFTextBox06.BackColor = System.Drawing.Color.White
        Me.ColumnFTextBox06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnFTextBox06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColumnFTextBox06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnFTextBox06.Location = New System.Drawing.Point(446, 294)
        Me.ColumnFTextBox06.MaxLength = 4
        Me.ColumnFTextBox06.Name = "TxtTbF06"
        Me.ColumnFTextBox06.Size = New System.Drawing.Size(42, 23)
        Me.ColumnFTextBox06.TabIndex = 2909
        Me.ColumnFTextBox06.Text = "殿"
        '
        'ColumnCTextBox06
        '
        Me.ColumnCTextBox06.BackColor = System.Drawing.Color.White
        Me.ColumnCTextBox06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnCTextBox06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColumnCTextBox06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnCTextBox06.Location = New System.Drawing.Point(446, 318)
        Me.ColumnCTextBox06.MaxLength = 4
        Me.ColumnCTextBox06.Name = "TxtTbC06"
        Me.ColumnCTextBox06.Size = New System.Drawing.Size(42, 23)
        Me.ColumnCTextBox06.TabIndex = 2908
        Me.ColumnCTextBox06.Text = "殿"
        '
        'TxtTbF05
        '
        Me.TxtTbF05.BackColor = System.Drawing.Color.White
        Me.TxtTbF05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbF05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbF05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbF05.Location = New System.Drawing.Point(446, 245)
        Me.TxtTbF05.MaxLength = 4
        Me.TxtTbF05.Name = "TxtTbF05"
        Me.TxtTbF05.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbF05.TabIndex = 2907
        Me.TxtTbF05.Text = "殿"
        '
        'TxtTbC05
        '
        Me.TxtTbC05.BackColor = System.Drawing.Color.White
        Me.TxtTbC05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbC05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbC05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbC05.Location = New System.Drawing.Point(446, 269)
        Me.TxtTbC05.MaxLength = 4
        Me.TxtTbC05.Name = "TxtTbC05"
        Me.TxtTbC05.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbC05.TabIndex = 2906
        Me.TxtTbC05.Text = "殿"
        '
        'TxtTbF04
        '
        Me.TxtTbF04.BackColor = System.Drawing.Color.White
        Me.TxtTbF04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbF04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbF04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbF04.Location = New System.Drawing.Point(446, 196)
        Me.TxtTbF04.MaxLength = 4
        Me.TxtTbF04.Name = "TxtTbF04"
        Me.TxtTbF04.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbF04.TabIndex = 2905
        Me.TxtTbF04.Text = "殿"
        '
        'TxtTbC04
        '
        Me.TxtTbC04.BackColor = System.Drawing.Color.White
        Me.TxtTbC04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbC04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbC04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbC04.Location = New System.Drawing.Point(446, 220)
        Me.TxtTbC04.MaxLength = 4
        Me.TxtTbC04.Name = "TxtTbC04"
        Me.TxtTbC04.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbC04.TabIndex = 2904
        Me.TxtTbC04.Text = "殿"
        '
        'TxtTbF03
        '
        Me.TxtTbF03.BackColor = System.Drawing.Color.White
        Me.TxtTbF03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbF03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbF03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbF03.Location = New System.Drawing.Point(446, 147)
        Me.TxtTbF03.MaxLength = 4
        Me.TxtTbF03.Name = "TxtTbF03"
        Me.TxtTbF03.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbF03.TabIndex = 2903
        Me.TxtTbF03.Text = "殿"
        '
        'TxtTbC03
        '
        Me.TxtTbC03.BackColor = System.Drawing.Color.White
        Me.TxtTbC03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbC03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbC03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbC03.Location = New System.Drawing.Point(446, 171)
        Me.TxtTbC03.MaxLength = 4
        Me.TxtTbC03.Name = "TxtTbC03"
        Me.TxtTbC03.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbC03.TabIndex = 2902
        Me.TxtTbC03.Text = "殿"
        '
        'TxtTbF02
        '
        Me.TxtTbF02.BackColor = System.Drawing.Color.White
        Me.TxtTbF02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbF02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbF02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbF02.Location = New System.Drawing.Point(446, 98)
        Me.TxtTbF02.MaxLength = 4
        Me.TxtTbF02.Name = "TxtTbF02"
        Me.TxtTbF02.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbF02.TabIndex = 2901
        Me.TxtTbF02.Text = "殿"
        '
        'TxtTbC02
        '
        Me.TxtTbC02.BackColor = System.Drawing.Color.White
        Me.TxtTbC02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbC02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbC02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbC02.Location = New System.Drawing.Point(446, 122)
        Me.TxtTbC02.MaxLength = 4
        Me.TxtTbC02.Name = "TxtTbC02"
        Me.TxtTbC02.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbC02.TabIndex = 2900
        Me.TxtTbC02.Text = "殿"
        '
        'TxtTbF01
        '
        Me.TxtTbF01.BackColor = System.Drawing.Color.White
        Me.TxtTbF01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbF01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbF01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbF01.Location = New System.Drawing.Point(446, 49)
        Me.TxtTbF01.MaxLength = 4
        Me.TxtTbF01.Name = "TxtTbF01"
        Me.TxtTbF01.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbF01.TabIndex = 2899
        Me.TxtTbF01.Text = "殿"
        '
        'TxtTbC01
        '
        Me.TxtTbC01.BackColor = System.Drawing.Color.White
        Me.TxtTbC01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbC01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbC01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbC01.Location = New System.Drawing.Point(446, 73)
        Me.TxtTbC01.MaxLength = 4
        Me.TxtTbC01.Name = "TxtTbC01"
        Me.TxtTbC01.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbC01.TabIndex = 2898
        Me.TxtTbC01.Text = "殿"
        '
        'TxtTbF00
        '
        Me.TxtTbF00.BackColor = System.Drawing.Color.White
        Me.TxtTbF00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbF00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbF00.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbF00.Location = New System.Drawing.Point(446, 0)
        Me.TxtTbF00.MaxLength = 4
        Me.TxtTbF00.Name = "TxtTbF00"
        Me.TxtTbF00.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbF00.TabIndex = 2897
        Me.TxtTbF00.Text = "殿"
        '
        'TxtTbC00
        '
        Me.TxtTbC00.BackColor = System.Drawing.Color.White
        Me.TxtTbC00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbC00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbC00.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbC00.Location = New System.Drawing.Point(446, 24)
        Me.TxtTbC00.MaxLength = 4
        Me.TxtTbC00.Name = "TxtTbC00"
        Me.TxtTbC00.Size = New System.Drawing.Size(42, 23)
        Me.TxtTbC00.TabIndex = 2896
        Me.TxtTbC00.Text = "殿"
        '
        'TxtTbA09
        '
        Me.TxtTbA09.BackColor = System.Drawing.Color.White
        Me.TxtTbA09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA09.Location = New System.Drawing.Point(0, 465)
        Me.TxtTbA09.MaxLength = 1
        Me.TxtTbA09.Name = "TxtTbA09"
        Me.TxtTbA09.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA09.TabIndex = 2895
        Me.TxtTbA09.TabStop = False
        '
        'ColumnAComboBox09
        '
        Me.ColumnAComboBox09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox09.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox09.FormattingEnabled = True
        Me.ColumnAComboBox09.Location = New System.Drawing.Point(18, 465)
        Me.ColumnAComboBox09.Name = "CmbTbA09"
        Me.ColumnAComboBox09.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox09.TabIndex = 2894
        Me.ColumnAComboBox09.TabStop = False
        '
        'TxtTbD09
        '
        Me.TxtTbD09.BackColor = System.Drawing.Color.White
        Me.TxtTbD09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD09.Location = New System.Drawing.Point(0, 441)
        Me.TxtTbD09.MaxLength = 1
        Me.TxtTbD09.Name = "TxtTbD09"
        Me.TxtTbD09.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD09.TabIndex = 2893
        Me.TxtTbD09.TabStop = False
        '
        'ColumnDComboBox09
        '
        Me.ColumnDComboBox09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox09.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox09.FormattingEnabled = True
        Me.ColumnDComboBox09.Location = New System.Drawing.Point(18, 441)
        Me.ColumnDComboBox09.Name = "CmbTbD09"
        Me.ColumnDComboBox09.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox09.TabIndex = 2892
        Me.ColumnDComboBox09.TabStop = False
        '
        'TxtTbA08
        '
        Me.TxtTbA08.BackColor = System.Drawing.Color.White
        Me.TxtTbA08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA08.Location = New System.Drawing.Point(0, 416)
        Me.TxtTbA08.MaxLength = 1
        Me.TxtTbA08.Name = "TxtTbA08"
        Me.TxtTbA08.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA08.TabIndex = 2891
        Me.TxtTbA08.TabStop = False
        '
        'ColumnAComboBox08
        '
        Me.ColumnAComboBox08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox08.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox08.FormattingEnabled = True
        Me.ColumnAComboBox08.Location = New System.Drawing.Point(18, 416)
        Me.ColumnAComboBox08.Name = "CmbTbA08"
        Me.ColumnAComboBox08.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox08.TabIndex = 2890
        Me.ColumnAComboBox08.TabStop = False
        '
        'TxtTbD08
        '
        Me.TxtTbD08.BackColor = System.Drawing.Color.White
        Me.TxtTbD08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD08.Location = New System.Drawing.Point(0, 392)
        Me.TxtTbD08.MaxLength = 1
        Me.TxtTbD08.Name = "TxtTbD08"
        Me.TxtTbD08.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD08.TabIndex = 2889
        Me.TxtTbD08.TabStop = False
        '
        'ColumnDComboBox08
        '
        Me.ColumnDComboBox08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox08.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox08.FormattingEnabled = True
        Me.ColumnDComboBox08.Location = New System.Drawing.Point(18, 392)
        Me.ColumnDComboBox08.Name = "CmbTbD08"
        Me.ColumnDComboBox08.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox08.TabIndex = 2888
        Me.ColumnDComboBox08.TabStop = False
        '
        'TxtTbA07
        '
        Me.TxtTbA07.BackColor = System.Drawing.Color.White
        Me.TxtTbA07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA07.Location = New System.Drawing.Point(0, 367)
        Me.TxtTbA07.MaxLength = 1
        Me.TxtTbA07.Name = "TxtTbA07"
        Me.TxtTbA07.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA07.TabIndex = 2887
        Me.TxtTbA07.TabStop = False
        '
        'ColumnAComboBox07
        '
        Me.ColumnAComboBox07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox07.FormattingEnabled = True
        Me.ColumnAComboBox07.Location = New System.Drawing.Point(18, 367)
        Me.ColumnAComboBox07.Name = "CmbTbA07"
        Me.ColumnAComboBox07.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox07.TabIndex = 2886
        Me.ColumnAComboBox07.TabStop = False
        '
        'TxtTbD07
        '
        Me.TxtTbD07.BackColor = System.Drawing.Color.White
        Me.TxtTbD07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD07.Location = New System.Drawing.Point(0, 343)
        Me.TxtTbD07.MaxLength = 1
        Me.TxtTbD07.Name = "TxtTbD07"
        Me.TxtTbD07.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD07.TabIndex = 2885
        Me.TxtTbD07.TabStop = False
        '
        'ColumnDComboBox07
        '
        Me.ColumnDComboBox07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox07.FormattingEnabled = True
        Me.ColumnDComboBox07.Location = New System.Drawing.Point(18, 343)
        Me.ColumnDComboBox07.Name = "CmbTbD07"
        Me.ColumnDComboBox07.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox07.TabIndex = 2884
        Me.ColumnDComboBox07.TabStop = False
        '
        'TxtTbA06
        '
        Me.TxtTbA06.BackColor = System.Drawing.Color.White
        Me.TxtTbA06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA06.Location = New System.Drawing.Point(0, 318)
        Me.TxtTbA06.MaxLength = 1
        Me.TxtTbA06.Name = "TxtTbA06"
        Me.TxtTbA06.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA06.TabIndex = 2883
        Me.TxtTbA06.TabStop = False
        '
        'ColumnAComboBox06
        '
        Me.ColumnAComboBox06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox06.FormattingEnabled = True
        Me.ColumnAComboBox06.Location = New System.Drawing.Point(18, 318)
        Me.ColumnAComboBox06.Name = "CmbTbA06"
        Me.ColumnAComboBox06.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox06.TabIndex = 2882
        Me.ColumnAComboBox06.TabStop = False
        '
        'TxtTbD06
        '
        Me.TxtTbD06.BackColor = System.Drawing.Color.White
        Me.TxtTbD06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD06.Location = New System.Drawing.Point(0, 294)
        Me.TxtTbD06.MaxLength = 1
        Me.TxtTbD06.Name = "TxtTbD06"
        Me.TxtTbD06.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD06.TabIndex = 2881
        Me.TxtTbD06.TabStop = False
        '
        'ColumnDComboBox06
        '
        Me.ColumnDComboBox06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox06.FormattingEnabled = True
        Me.ColumnDComboBox06.Location = New System.Drawing.Point(18, 294)
        Me.ColumnDComboBox06.Name = "CmbTbD06"
        Me.ColumnDComboBox06.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox06.TabIndex = 2880
        Me.ColumnDComboBox06.TabStop = False
        '
        'TxtTbA05
        '
        Me.TxtTbA05.BackColor = System.Drawing.Color.White
        Me.TxtTbA05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA05.Location = New System.Drawing.Point(0, 269)
        Me.TxtTbA05.MaxLength = 1
        Me.TxtTbA05.Name = "TxtTbA05"
        Me.TxtTbA05.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA05.TabIndex = 2879
        Me.TxtTbA05.TabStop = False
        '
        'ColumnAComboBox05
        '
        Me.ColumnAComboBox05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox05.FormattingEnabled = True
        Me.ColumnAComboBox05.Location = New System.Drawing.Point(18, 269)
        Me.ColumnAComboBox05.Name = "CmbTbA05"
        Me.ColumnAComboBox05.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox05.TabIndex = 2878
        Me.ColumnAComboBox05.TabStop = False
        '
        'TxtTbD05
        '
        Me.TxtTbD05.BackColor = System.Drawing.Color.White
        Me.TxtTbD05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD05.Location = New System.Drawing.Point(0, 245)
        Me.TxtTbD05.MaxLength = 1
        Me.TxtTbD05.Name = "TxtTbD05"
        Me.TxtTbD05.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD05.TabIndex = 2877
        Me.TxtTbD05.TabStop = False
        '
        'ColumnDComboBox05
        '
        Me.ColumnDComboBox05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox05.FormattingEnabled = True
        Me.ColumnDComboBox05.Location = New System.Drawing.Point(18, 245)
        Me.ColumnDComboBox05.Name = "CmbTbD05"
        Me.ColumnDComboBox05.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox05.TabIndex = 2876
        Me.ColumnDComboBox05.TabStop = False
        '
        'TxtTbA04
        '
        Me.TxtTbA04.BackColor = System.Drawing.Color.White
        Me.TxtTbA04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA04.Location = New System.Drawing.Point(0, 220)
        Me.TxtTbA04.MaxLength = 1
        Me.TxtTbA04.Name = "TxtTbA04"
        Me.TxtTbA04.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA04.TabIndex = 2875
        Me.TxtTbA04.TabStop = False
        '
        'ColumnAComboBox04
        '
        Me.ColumnAComboBox04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox04.FormattingEnabled = True
        Me.ColumnAComboBox04.Location = New System.Drawing.Point(18, 220)
        Me.ColumnAComboBox04.Name = "CmbTbA04"
        Me.ColumnAComboBox04.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox04.TabIndex = 2874
        Me.ColumnAComboBox04.TabStop = False
        '
        'TxtTbD04
        '
        Me.TxtTbD04.BackColor = System.Drawing.Color.White
        Me.TxtTbD04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD04.Location = New System.Drawing.Point(0, 196)
        Me.TxtTbD04.MaxLength = 1
        Me.TxtTbD04.Name = "TxtTbD04"
        Me.TxtTbD04.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD04.TabIndex = 2873
        Me.TxtTbD04.TabStop = False
        '
        'ColumnDComboBox04
        '
        Me.ColumnDComboBox04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox04.FormattingEnabled = True
        Me.ColumnDComboBox04.Location = New System.Drawing.Point(18, 196)
        Me.ColumnDComboBox04.Name = "CmbTbD04"
        Me.ColumnDComboBox04.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox04.TabIndex = 2872
        Me.ColumnDComboBox04.TabStop = False
        '
        'TxtTbA03
        '
        Me.TxtTbA03.BackColor = System.Drawing.Color.White
        Me.TxtTbA03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA03.Location = New System.Drawing.Point(0, 171)
        Me.TxtTbA03.MaxLength = 1
        Me.TxtTbA03.Name = "TxtTbA03"
        Me.TxtTbA03.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA03.TabIndex = 2871
        Me.TxtTbA03.TabStop = False
        '
        'ColumnAComboBox03
        '
        Me.ColumnAComboBox03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox03.FormattingEnabled = True
        Me.ColumnAComboBox03.Location = New System.Drawing.Point(18, 171)
        Me.ColumnAComboBox03.Name = "CmbTbA03"
        Me.ColumnAComboBox03.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox03.TabIndex = 2870
        Me.ColumnAComboBox03.TabStop = False
        '
        'TxtTbD03
        '
        Me.TxtTbD03.BackColor = System.Drawing.Color.White
        Me.TxtTbD03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD03.Location = New System.Drawing.Point(0, 147)
        Me.TxtTbD03.MaxLength = 1
        Me.TxtTbD03.Name = "TxtTbD03"
        Me.TxtTbD03.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD03.TabIndex = 2869
        Me.TxtTbD03.TabStop = False
        '
        'ColumnDComboBox03
        '
        Me.ColumnDComboBox03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox03.FormattingEnabled = True
        Me.ColumnDComboBox03.Location = New System.Drawing.Point(18, 147)
        Me.ColumnDComboBox03.Name = "CmbTbD03"
        Me.ColumnDComboBox03.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox03.TabIndex = 2868
        Me.ColumnDComboBox03.TabStop = False
        '
        'TxtTbA02
        '
        Me.TxtTbA02.BackColor = System.Drawing.Color.White
        Me.TxtTbA02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA02.Location = New System.Drawing.Point(0, 122)
        Me.TxtTbA02.MaxLength = 1
        Me.TxtTbA02.Name = "TxtTbA02"
        Me.TxtTbA02.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA02.TabIndex = 2867
        Me.TxtTbA02.TabStop = False
        '
        'ColumnAComboBox02
        '
        Me.ColumnAComboBox02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox02.FormattingEnabled = True
        Me.ColumnAComboBox02.Location = New System.Drawing.Point(18, 122)
        Me.ColumnAComboBox02.Name = "CmbTbA02"
        Me.ColumnAComboBox02.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox02.TabIndex = 2866
        Me.ColumnAComboBox02.TabStop = False
        '
        'TxtTbD02
        '
        Me.TxtTbD02.BackColor = System.Drawing.Color.White
        Me.TxtTbD02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD02.Location = New System.Drawing.Point(0, 98)
        Me.TxtTbD02.MaxLength = 1
        Me.TxtTbD02.Name = "TxtTbD02"
        Me.TxtTbD02.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD02.TabIndex = 2865
        Me.TxtTbD02.TabStop = False
        '
        'ColumnDComboBox02
        '
        Me.ColumnDComboBox02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox02.FormattingEnabled = True
        Me.ColumnDComboBox02.Location = New System.Drawing.Point(18, 98)
        Me.ColumnDComboBox02.Name = "CmbTbD02"
        Me.ColumnDComboBox02.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox02.TabIndex = 2864
        Me.ColumnDComboBox02.TabStop = False
        '
        'TxtTbA01
        '
        Me.TxtTbA01.BackColor = System.Drawing.Color.White
        Me.TxtTbA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA01.Location = New System.Drawing.Point(0, 73)
        Me.TxtTbA01.MaxLength = 1
        Me.TxtTbA01.Name = "TxtTbA01"
        Me.TxtTbA01.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA01.TabIndex = 2863
        Me.TxtTbA01.TabStop = False
        '
        'ColumnAComboBox01
        '
        Me.ColumnAComboBox01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox01.FormattingEnabled = True
        Me.ColumnAComboBox01.Location = New System.Drawing.Point(18, 73)
        Me.ColumnAComboBox01.Name = "CmbTbA01"
        Me.ColumnAComboBox01.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox01.TabIndex = 2862
        Me.ColumnAComboBox01.TabStop = False
        '
        'TxtTbD01
        '
        Me.TxtTbD01.BackColor = System.Drawing.Color.White
        Me.TxtTbD01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD01.Location = New System.Drawing.Point(0, 49)
        Me.TxtTbD01.MaxLength = 1
        Me.TxtTbD01.Name = "TxtTbD01"
        Me.TxtTbD01.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD01.TabIndex = 2861
        Me.TxtTbD01.TabStop = False
        '
        'ColumnDComboBox01
        '
        Me.ColumnDComboBox01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox01.FormattingEnabled = True
        Me.ColumnDComboBox01.Location = New System.Drawing.Point(18, 49)
        Me.ColumnDComboBox01.Name = "CmbTbD01"
        Me.ColumnDComboBox01.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox01.TabIndex = 2860
        Me.ColumnDComboBox01.TabStop = False
        '
        'TxtTbA00
        '
        Me.TxtTbA00.BackColor = System.Drawing.Color.White
        Me.TxtTbA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbA00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbA00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbA00.Location = New System.Drawing.Point(0, 24)
        Me.TxtTbA00.MaxLength = 1
        Me.TxtTbA00.Name = "TxtTbA00"
        Me.TxtTbA00.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbA00.TabIndex = 2859
        Me.TxtTbA00.TabStop = False
        '
        'ColumnAComboBox00
        '
        Me.ColumnAComboBox00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnAComboBox00.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnAComboBox00.FormattingEnabled = True
        Me.ColumnAComboBox00.Location = New System.Drawing.Point(18, 24)
        Me.ColumnAComboBox00.Name = "CmbTbA00"
        Me.ColumnAComboBox00.Size = New System.Drawing.Size(66, 21)
        Me.ColumnAComboBox00.TabIndex = 2858
        Me.ColumnAComboBox00.TabStop = False
        '
        'TxtTbD00
        '
        Me.TxtTbD00.BackColor = System.Drawing.Color.White
        Me.TxtTbD00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTbD00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTbD00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtTbD00.Location = New System.Drawing.Point(0, 0)
        Me.TxtTbD00.MaxLength = 1
        Me.TxtTbD00.Name = "TxtTbD00"
        Me.TxtTbD00.Size = New System.Drawing.Size(16, 23)
        Me.TxtTbD00.TabIndex = 2857
        Me.TxtTbD00.TabStop = False
        '
        'ColumnDComboBox00
        '
        Me.ColumnDComboBox00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnDComboBox00.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnDComboBox00.FormattingEnabled = True
        Me.ColumnDComboBox00.Location = New System.Drawing.Point(18, 0)
        Me.ColumnDComboBox00.Name = "CmbTbD00"
        Me.ColumnDComboBox00.Size = New System.Drawing.Size(66, 21)
        Me.ColumnDComboBox00.TabIndex = 2856
        Me.ColumnDComboBox00.TabStop = False
        '
        'ColumnBTextBox09
        '
        Me.ColumnBTextBox09.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox09.Location = New System.Drawing.Point(85, 465)
        Me.ColumnBTextBox09.MaxLength = 44
        Me.ColumnBTextBox09.Name = "TxtTbB09"
        Me.ColumnBTextBox09.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox09.TabIndex = 1300
        '
        'TxtTbE07
        '
        Me.TxtTbE07.BackColor = System.Drawing.Color.White
        Me.TxtTbE07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE07.Location = New System.Drawing.Point(85, 343)
        Me.TxtTbE07.MaxLength = 44
        Me.TxtTbE07.Name = "TxtTbE07"
        Me.TxtTbE07.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE07.TabIndex = 1299
        '
        'TxtTbE09
        '
        Me.TxtTbE09.BackColor = System.Drawing.Color.White
        Me.TxtTbE09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE09.Location = New System.Drawing.Point(85, 441)
        Me.TxtTbE09.MaxLength = 44
        Me.TxtTbE09.Name = "TxtTbE09"
        Me.TxtTbE09.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE09.TabIndex = 1298
        '
        'ColumnBTextBox08
        '
        Me.ColumnBTextBox08.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox08.Location = New System.Drawing.Point(85, 416)
        Me.ColumnBTextBox08.MaxLength = 44
        Me.ColumnBTextBox08.Name = "TxtTbB08"
        Me.ColumnBTextBox08.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox08.TabIndex = 1297
        '
        'TxtTbE08
        '
        Me.TxtTbE08.BackColor = System.Drawing.Color.White
        Me.TxtTbE08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE08.Location = New System.Drawing.Point(85, 392)
        Me.TxtTbE08.MaxLength = 44
        Me.TxtTbE08.Name = "TxtTbE08"
        Me.TxtTbE08.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE08.TabIndex = 1296
        '
        'ColumnBTextBox07
        '
        Me.ColumnBTextBox07.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox07.Location = New System.Drawing.Point(85, 367)
        Me.ColumnBTextBox07.MaxLength = 44
        Me.ColumnBTextBox07.Name = "TxtTbB07"
        Me.ColumnBTextBox07.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox07.TabIndex = 1295
        '
        'ColumnBTextBox06
        '
        Me.ColumnBTextBox06.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox06.Location = New System.Drawing.Point(85, 318)
        Me.ColumnBTextBox06.MaxLength = 44
        Me.ColumnBTextBox06.Name = "TxtTbB06"
        Me.ColumnBTextBox06.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox06.TabIndex = 1294
        '
        'TxtTbE06
        '
        Me.TxtTbE06.BackColor = System.Drawing.Color.White
        Me.TxtTbE06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE06.Location = New System.Drawing.Point(85, 294)
        Me.TxtTbE06.MaxLength = 44
        Me.TxtTbE06.Name = "TxtTbE06"
        Me.TxtTbE06.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE06.TabIndex = 1293
        '
        'ColumnBTextBox05
        '
        Me.ColumnBTextBox05.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox05.Location = New System.Drawing.Point(85, 269)
        Me.ColumnBTextBox05.MaxLength = 44
        Me.ColumnBTextBox05.Name = "TxtTbB05"
        Me.ColumnBTextBox05.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox05.TabIndex = 1292
        '
        'TxtTbE05
        '
        Me.TxtTbE05.BackColor = System.Drawing.Color.White
        Me.TxtTbE05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE05.Location = New System.Drawing.Point(85, 245)
        Me.TxtTbE05.MaxLength = 44
        Me.TxtTbE05.Name = "TxtTbE05"
        Me.TxtTbE05.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE05.TabIndex = 1291
        '
        'ColumnBTextBox04
        '
        Me.ColumnBTextBox04.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox04.Location = New System.Drawing.Point(85, 220)
        Me.ColumnBTextBox04.MaxLength = 44
        Me.ColumnBTextBox04.Name = "TxtTbB04"
        Me.ColumnBTextBox04.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox04.TabIndex = 1287
        '
        'TxtTbE02
        '
        Me.TxtTbE02.BackColor = System.Drawing.Color.White
        Me.TxtTbE02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE02.Location = New System.Drawing.Point(85, 98)
        Me.TxtTbE02.MaxLength = 44
        Me.TxtTbE02.Name = "TxtTbE02"
        Me.TxtTbE02.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE02.TabIndex = 1286
        '
        'TxtTbE04
        '
        Me.TxtTbE04.BackColor = System.Drawing.Color.White
        Me.TxtTbE04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE04.Location = New System.Drawing.Point(85, 196)
        Me.TxtTbE04.MaxLength = 44
        Me.TxtTbE04.Name = "TxtTbE04"
        Me.TxtTbE04.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE04.TabIndex = 1277
        '
        'ColumnBTextBox03
        '
        Me.ColumnBTextBox03.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox03.Location = New System.Drawing.Point(85, 171)
        Me.ColumnBTextBox03.MaxLength = 44
        Me.ColumnBTextBox03.Name = "TxtTbB03"
        Me.ColumnBTextBox03.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox03.TabIndex = 1276
        '
        'TxtTbE03
        '
        Me.TxtTbE03.BackColor = System.Drawing.Color.White
        Me.TxtTbE03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE03.Location = New System.Drawing.Point(85, 147)
        Me.TxtTbE03.MaxLength = 44
        Me.TxtTbE03.Name = "TxtTbE03"
        Me.TxtTbE03.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE03.TabIndex = 1275
        '
        'TxtTbB02
        '
        Me.TxtTbB02.BackColor = System.Drawing.Color.White
        Me.TxtTbB02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbB02.Location = New System.Drawing.Point(85, 122)
        Me.TxtTbB02.MaxLength = 44
        Me.TxtTbB02.Name = "TxtTbB02"
        Me.TxtTbB02.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbB02.TabIndex = 1274
        '
        'ColumnBTextBox01
        '
        Me.ColumnBTextBox01.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox01.Location = New System.Drawing.Point(85, 73)
        Me.ColumnBTextBox01.MaxLength = 44
        Me.ColumnBTextBox01.Name = "TxtTbB01"
        Me.ColumnBTextBox01.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox01.TabIndex = 1273
        '
        'TxtTbE01
        '
        Me.TxtTbE01.BackColor = System.Drawing.Color.White
        Me.TxtTbE01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE01.Location = New System.Drawing.Point(85, 49)
        Me.TxtTbE01.MaxLength = 44
        Me.TxtTbE01.Name = "TxtTbE01"
        Me.TxtTbE01.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE01.TabIndex = 1272
        '
        'ColumnBTextBox00
        '
        Me.ColumnBTextBox00.BackColor = System.Drawing.Color.White
        Me.ColumnBTextBox00.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ColumnBTextBox00.Location = New System.Drawing.Point(85, 24)
        Me.ColumnBTextBox00.MaxLength = 44
        Me.ColumnBTextBox00.Name = "TxtTbB00"
        Me.ColumnBTextBox00.Size = New System.Drawing.Size(360, 23)
        Me.ColumnBTextBox00.TabIndex = 1271
        '
        'TxtTbE00
        '
        Me.TxtTbE00.BackColor = System.Drawing.Color.White
        Me.TxtTbE00.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtTbE00.Location = New System.Drawing.Point(85, 0)
        Me.TxtTbE00.MaxLength = 44
        Me.TxtTbE00.Name = "TxtTbE00"
        Me.TxtTbE00.Size = New System.Drawing.Size(360, 23)
        Me.TxtTbE00.TabIndex = 1270
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(514, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 23)
        Me.Label1.TabIndex = 2926
        Me.Label1.Text = "分割"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(515, 23)
        Me.Label19.TabIndex = 1290
        Me.Label19.Text = "依　頼　者　名"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(0, 465)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 47)
        Me.Label14.TabIndex = 1286
        Me.Label14.Text = "10"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(0, 416)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 47)
        Me.Label13.TabIndex = 1288
        Me.Label13.Text = "09"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(0, 367)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 47)
        Me.Label9.TabIndex = 1285
        Me.Label9.Text = "08"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(0, 318)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 47)
        Me.Label10.TabIndex = 1284
        Me.Label10.Text = "07"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(0, 269)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 47)
        Me.Label11.TabIndex = 1283
        Me.Label11.Text = "06"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(0, 220)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 47)
        Me.Label12.TabIndex = 1282
        Me.Label12.Text = "05"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(0, 171)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 47)
        Me.Label8.TabIndex = 1281
        Me.Label8.Text = "04"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(0, 122)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 47)
        Me.Label7.TabIndex = 1280
        Me.Label7.Text = "03"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(0, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 47)
        Me.Label6.TabIndex = 1279
        Me.Label6.Text = "02"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(0, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 47)
        Me.Label5.TabIndex = 1278
        Me.Label5.Text = "01"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnDtA00
        '
        Me.BtnDtA00.AccessibleDescription = ""
        Me.BtnDtA00.Image = CType(resources.GetObject("BtnDtA00.Image"), System.Drawing.Image)
        Me.BtnDtA00.Location = New System.Drawing.Point(235, 197)
        Me.BtnDtA00.Name = "BtnDtA00"
        Me.BtnDtA00.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA00.TabIndex = 2826
        Me.BtnDtA00.TabStop = False
        Me.BtnDtA00.UseVisualStyleBackColor = True
        '
        'ChkBox02
        '
        Me.ChkBox02.AutoSize = True
        Me.ChkBox02.BackColor = System.Drawing.Color.Transparent
        Me.ChkBox02.ForeColor = System.Drawing.Color.Blue
        Me.ChkBox02.Location = New System.Drawing.Point(21, 262)
        Me.ChkBox02.Name = "ChkBox02"
        Me.ChkBox02.Size = New System.Drawing.Size(106, 20)
        Me.ChkBox02.TabIndex = 2828
        Me.ChkBox02.TabStop = False
        Me.ChkBox02.Text = "控印字区分"
        Me.ChkBox02.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(21, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(478, 23)
        Me.Label2.TabIndex = 2829
        Me.Label2.Text = "振　　込　　先"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDat01
        '
        Me.LblDat01.BackColor = System.Drawing.Color.White
        Me.LblDat01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDat01.Location = New System.Drawing.Point(143, 115)
        Me.LblDat01.Name = "LblDat01"
        Me.LblDat01.Size = New System.Drawing.Size(360, 23)
        Me.LblDat01.TabIndex = 2830
        Me.LblDat01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridView1
        '
        Me.GridView1.AllowUserToAddRows = False
        Me.GridView1.AllowUserToResizeRows = False
        Me.GridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridView1.BackgroundColor = System.Drawing.Color.White
        Me.GridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridView1.ColumnHeadersHeight = 20
        Me.GridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridView1.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridView1.EnableHeadersVisualStyles = False
        Me.GridView1.Location = New System.Drawing.Point(21, 318)
        Me.GridView1.MultiSelect = False
        Me.GridView1.Name = "GridView1"
        Me.GridView1.ReadOnly = True
        Me.GridView1.RowHeadersVisible = False
        Me.GridView1.RowHeadersWidth = 40
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GridView1.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.GridView1.RowTemplate.Height = 21
        Me.GridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridView1.Size = New System.Drawing.Size(478, 253)
        Me.GridView1.TabIndex = 2831
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Location = New System.Drawing.Point(517, 77)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(574, 512)
        Me.Panel3.TabIndex = 2832
        '
        'LblAlert
        '
        Me.LblAlert.AutoSize = True
        Me.LblAlert.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblAlert.ForeColor = System.Drawing.Color.Red
        Me.LblAlert.Location = New System.Drawing.Point(520, 62)
        Me.LblAlert.Name = "LblAlert"
        Me.LblAlert.Size = New System.Drawing.Size(385, 13)
        Me.LblAlert.TabIndex = 2833
        Me.LblAlert.Text = "報酬額計算書は事件簿で入力された依頼者が印刷されます。"
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "報酬額計算書・請求書印刷"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1119, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'ChkBox03
        '
        Me.ChkBox03.AutoSize = True
        Me.ChkBox03.BackColor = System.Drawing.Color.Transparent
        Me.ChkBox03.ForeColor = System.Drawing.Color.Blue
        Me.ChkBox03.Location = New System.Drawing.Point(371, 262)
        Me.ChkBox03.Name = "ChkBox03"
        Me.ChkBox03.Size = New System.Drawing.Size(138, 20)
        Me.ChkBox03.TabIndex = 2834
        Me.ChkBox03.TabStop = False
        Me.ChkBox03.Text = "受託日印字区分"
        Me.ChkBox03.UseVisualStyleBackColor = False
        '
        'TOTPSEIF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1119, 689)
        Me.Controls.Add(Me.ChkBox03)
        Me.Controls.Add(Me.LblAlert)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GridView1)
        Me.Controls.Add(Me.LblDat01)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ChkBox02)
        Me.Controls.Add(Me.BtnDtA00)
        Me.Controls.Add(Me.ChkBox01)
        Me.Controls.Add(Me.ChkBox00)
        Me.Controls.Add(Me.LblDat00)
        Me.Controls.Add(Me.TxtDat04)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.LblDsp00)
        Me.Controls.Add(Me.BtnDat07)
        Me.Controls.Add(Me.BtnDat06)
        Me.Controls.Add(Me.BtnDat05)
        Me.Controls.Add(Me.BtnDat04)
        Me.Controls.Add(Me.BtnDat03)
        Me.Controls.Add(Me.BtnDat02)
        Me.Controls.Add(Me.BtnDat01)
        Me.Controls.Add(Me.BtnDat00)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TxtDat02)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtDat03)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.LblSyr)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtDat01)
        Me.Controls.Add(Me.TxtDat00)
        Me.Controls.Add(Me.PrintTypeComboBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SETPRT)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ConfirmTextBox)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1135, 728)
        Me.MinimumSize = New System.Drawing.Size(1135, 700)
        Me.Name = "TOTPSEIF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
