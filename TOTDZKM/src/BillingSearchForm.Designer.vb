Partial Class BillingSearchForm
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BillingSearchForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.KakInput = New System.Windows.Forms.TextBox()
        Me.TxtDat00 = New System.Windows.Forms.TextBox()
        Me.DataLabel01 = New System.Windows.Forms.Label()
        Me.TxtDat01 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataComboBox01 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtDat16 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtDat15 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtDat06 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtDat05 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtDat03 = New System.Windows.Forms.TextBox()
        Me.TxtDat02 = New System.Windows.Forms.TextBox()
        Me.TxtDat19 = New System.Windows.Forms.TextBox()
        Me.BtnDat00 = New System.Windows.Forms.Button()
        Me.BtnDat01 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtDat18 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtDat17 = New System.Windows.Forms.TextBox()
        Me.SeachPnl = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SelectedList = New System.Windows.Forms.ListBox()
        Me.NonSelectedList = New System.Windows.Forms.ListBox()
        Me.CmdLast = New System.Windows.Forms.Button()
        Me.CmdFirst = New System.Windows.Forms.Button()
        Me.CmdDown = New System.Windows.Forms.Button()
        Me.CmdUp = New System.Windows.Forms.Button()
        Me.CmdLeftAll = New System.Windows.Forms.Button()
        Me.CmdRightAll = New System.Windows.Forms.Button()
        Me.CmdLeft = New System.Windows.Forms.Button()
        Me.CmdRight = New System.Windows.Forms.Button()
        Me.CmbDat00 = New System.Windows.Forms.ComboBox()
        Me.TxtDat14 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtDat13 = New System.Windows.Forms.TextBox()
        Me.MinPnl3 = New System.Windows.Forms.Panel()
        Me.RdoDat07 = New System.Windows.Forms.RadioButton()
        Me.DataRadio08 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataRadio06 = New System.Windows.Forms.RadioButton()
        Me.TxtDat12 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtDat11 = New System.Windows.Forms.TextBox()
        Me.BtnDat07 = New System.Windows.Forms.Button()
        Me.BtnDat06 = New System.Windows.Forms.Button()
        Me.MinPnl2 = New System.Windows.Forms.Panel()
        Me.RdoDat04 = New System.Windows.Forms.RadioButton()
        Me.DataRadio05 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataRadio03 = New System.Windows.Forms.RadioButton()
        Me.TxtDat10 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtDat09 = New System.Windows.Forms.TextBox()
        Me.BtnDat05 = New System.Windows.Forms.Button()
        Me.BtnDat04 = New System.Windows.Forms.Button()
        Me.MinPnl1 = New System.Windows.Forms.Panel()
        Me.RdoDat01 = New System.Windows.Forms.RadioButton()
        Me.DataRadio02 = New System.Windows.Forms.RadioButton()
        Me.DataRadio00 = New System.Windows.Forms.RadioButton()
        Me.TxtDat08 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtDat07 = New System.Windows.Forms.TextBox()
        Me.BtnDat03 = New System.Windows.Forms.Button()
        Me.BtnDat02 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtDat04 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GridView1 = New System.Windows.Forms.DataGridView()
        Me.得意先コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FunctionKeyLabel11 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel10 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel9 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel8 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel7 = New System.Windows.Forms.Label()
        Me.FunctionKeyLabel6 = New System.Windows.Forms.Label()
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
        Me.NextPageBox = New System.Windows.Forms.TextBox()
        Me.CmdFky10 = New System.Windows.Forms.Button()
        Me.CmdFky4 = New System.Windows.Forms.Button()
        Me.CmdFky9 = New System.Windows.Forms.Button()
        Me.CmdFky5 = New System.Windows.Forms.Button()
        Me.CmdFky8 = New System.Windows.Forms.Button()
        Me.CmdFky6 = New System.Windows.Forms.Button()
        Me.CmdFky7 = New System.Windows.Forms.Button()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.SeachPnl.SuspendLayout()
        Me.MinPnl3.SuspendLayout()
        Me.MinPnl2.SuspendLayout()
        Me.MinPnl1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBody.SuspendLayout()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KakInput
        '
        Me.KakInput.Location = New System.Drawing.Point(-29, 431)
        Me.KakInput.Name = "TxtKak"
        Me.KakInput.Size = New System.Drawing.Size(20, 23)
        Me.KakInput.TabIndex = 1161
        '
        'TxtDat00
        '
        Me.TxtDat00.BackColor = System.Drawing.Color.White
        Me.TxtDat00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat00.Location = New System.Drawing.Point(157, 1)
        Me.TxtDat00.MaxLength = 4
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat00.TabIndex = 1196
        '
        'DataLabel01
        '
        Me.DataLabel01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataLabel01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataLabel01.ForeColor = System.Drawing.Color.Blue
        Me.DataLabel01.Location = New System.Drawing.Point(20, 85)
        Me.DataLabel01.Name = "LblDat01"
        Me.DataLabel01.Size = New System.Drawing.Size(84, 23)
        Me.DataLabel01.TabIndex = 1201
        Me.DataLabel01.Text = "受託日付"
        Me.DataLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat01
        '
        Me.TxtDat01.BackColor = System.Drawing.Color.White
        Me.TxtDat01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat01.Location = New System.Drawing.Point(219, 1)
        Me.TxtDat01.MaxLength = 5
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat01.TabIndex = 1199
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 47)
        Me.Label1.TabIndex = 1208
        Me.Label1.Text = "申請日付"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataComboBox01
        '
        Me.DataComboBox01.BackColor = System.Drawing.Color.White
        Me.DataComboBox01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DataComboBox01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataComboBox01.FormattingEnabled = True
        Me.DataComboBox01.IntegralHeight = False
        Me.DataComboBox01.Location = New System.Drawing.Point(175, 415)
        Me.DataComboBox01.MaxDropDownItems = 10
        Me.DataComboBox01.Name = "CmbDat01"
        Me.DataComboBox01.Size = New System.Drawing.Size(82, 24)
        Me.DataComboBox01.TabIndex = 1217
        Me.DataComboBox01.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(20, 415)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 23)
        Me.Label8.TabIndex = 1216
        Me.Label8.Text = "法 人 区 分"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(20, 307)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 47)
        Me.Label9.TabIndex = 1222
        Me.Label9.Text = "紹介者 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 コード"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat16
        '
        Me.TxtDat16.BackColor = System.Drawing.Color.White
        Me.TxtDat16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat16.Location = New System.Drawing.Point(157, 331)
        Me.TxtDat16.MaxLength = 5
        Me.TxtDat16.Name = "TxtDat16"
        Me.TxtDat16.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat16.TabIndex = 1221
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(106, 331)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 23)
        Me.Label10.TabIndex = 1220
        Me.Label10.Text = "終了"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(106, 307)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 23)
        Me.Label11.TabIndex = 1218
        Me.Label11.Text = "開始"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat15
        '
        Me.TxtDat15.BackColor = System.Drawing.Color.White
        Me.TxtDat15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat15.Location = New System.Drawing.Point(157, 307)
        Me.TxtDat15.MaxLength = 5
        Me.TxtDat15.Name = "TxtDat15"
        Me.TxtDat15.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat15.TabIndex = 1219
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(20, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 47)
        Me.Label15.TabIndex = 1232
        Me.Label15.Text = "受付番号"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat06
        '
        Me.TxtDat06.BackColor = System.Drawing.Color.White
        Me.TxtDat06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat06.Location = New System.Drawing.Point(251, 85)
        Me.TxtDat06.MaxLength = 8
        Me.TxtDat06.Name = "TxtDat06"
        Me.TxtDat06.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat06.TabIndex = 1231
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(106, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 23)
        Me.Label16.TabIndex = 1230
        Me.Label16.Text = "終了"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(106, 1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 23)
        Me.Label17.TabIndex = 1228
        Me.Label17.Text = "開始"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat05
        '
        Me.TxtDat05.BackColor = System.Drawing.Color.White
        Me.TxtDat05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat05.Location = New System.Drawing.Point(106, 85)
        Me.TxtDat05.MaxLength = 8
        Me.TxtDat05.Name = "TxtDat05"
        Me.TxtDat05.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat05.TabIndex = 1229
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(198, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 1233
        Me.Label18.Text = "－"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(198, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 1236
        Me.Label19.Text = "－"
        '
        'TxtDat03
        '
        Me.TxtDat03.BackColor = System.Drawing.Color.White
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat03.Location = New System.Drawing.Point(219, 25)
        Me.TxtDat03.MaxLength = 5
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat03.TabIndex = 1235
        '
        'TxtDat02
        '
        Me.TxtDat02.BackColor = System.Drawing.Color.White
        Me.TxtDat02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat02.Location = New System.Drawing.Point(157, 25)
        Me.TxtDat02.MaxLength = 4
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat02.TabIndex = 1234
        '
        'TxtDat19
        '
        Me.TxtDat19.Location = New System.Drawing.Point(157, 415)
        Me.TxtDat19.MaxLength = 1
        Me.TxtDat19.Name = "TxtDat19"
        Me.TxtDat19.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat19.TabIndex = 1238
        '
        'BtnDat00
        '
        Me.BtnDat00.AccessibleDescription = ""
        Me.BtnDat00.Image = CType(resources.GetObject("BtnDat00.Image"), System.Drawing.Image)
        Me.BtnDat00.Location = New System.Drawing.Point(195, 85)
        Me.BtnDat00.Name = "BtnDat00"
        Me.BtnDat00.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat00.TabIndex = 2825
        Me.BtnDat00.TabStop = False
        Me.BtnDat00.UseVisualStyleBackColor = True
        '
        'BtnDat01
        '
        Me.BtnDat01.AccessibleDescription = ""
        Me.BtnDat01.Image = CType(resources.GetObject("BtnDat01.Image"), System.Drawing.Image)
        Me.BtnDat01.Location = New System.Drawing.Point(340, 85)
        Me.BtnDat01.Name = "BtnDat01"
        Me.BtnDat01.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat01.TabIndex = 2826
        Me.BtnDat01.TabStop = False
        Me.BtnDat01.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(20, 361)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 47)
        Me.Label23.TabIndex = 2839
        Me.Label23.Text = "差出人 　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 コード"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat18
        '
        Me.TxtDat18.BackColor = System.Drawing.Color.White
        Me.TxtDat18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat18.Location = New System.Drawing.Point(157, 385)
        Me.TxtDat18.MaxLength = 2
        Me.TxtDat18.Name = "TxtDat18"
        Me.TxtDat18.Size = New System.Drawing.Size(24, 23)
        Me.TxtDat18.TabIndex = 2838
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(106, 385)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 23)
        Me.Label24.TabIndex = 2837
        Me.Label24.Text = "終了"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(106, 361)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 23)
        Me.Label25.TabIndex = 2835
        Me.Label25.Text = "開始"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat17
        '
        Me.TxtDat17.BackColor = System.Drawing.Color.White
        Me.TxtDat17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat17.Location = New System.Drawing.Point(157, 361)
        Me.TxtDat17.MaxLength = 2
        Me.TxtDat17.Name = "TxtDat17"
        Me.TxtDat17.Size = New System.Drawing.Size(24, 23)
        Me.TxtDat17.TabIndex = 2836
        '
        'SeachPnl
        '
        Me.SeachPnl.Controls.Add(Me.Label12)
        Me.SeachPnl.Controls.Add(Me.Label21)
        Me.SeachPnl.Controls.Add(Me.SelectedList)
        Me.SeachPnl.Controls.Add(Me.NonSelectedList)
        Me.SeachPnl.Controls.Add(Me.CmdLast)
        Me.SeachPnl.Controls.Add(Me.CmdFirst)
        Me.SeachPnl.Controls.Add(Me.CmdDown)
        Me.SeachPnl.Controls.Add(Me.CmdUp)
        Me.SeachPnl.Controls.Add(Me.CmdLeftAll)
        Me.SeachPnl.Controls.Add(Me.CmdRightAll)
        Me.SeachPnl.Controls.Add(Me.CmdLeft)
        Me.SeachPnl.Controls.Add(Me.CmdRight)
        Me.SeachPnl.Controls.Add(Me.CmbDat00)
        Me.SeachPnl.Controls.Add(Me.TxtDat14)
        Me.SeachPnl.Controls.Add(Me.Label2)
        Me.SeachPnl.Controls.Add(Me.Label6)
        Me.SeachPnl.Controls.Add(Me.TxtDat13)
        Me.SeachPnl.Controls.Add(Me.MinPnl3)
        Me.SeachPnl.Controls.Add(Me.MinPnl2)
        Me.SeachPnl.Controls.Add(Me.MinPnl1)
        Me.SeachPnl.Controls.Add(Me.Label13)
        Me.SeachPnl.Controls.Add(Me.TxtDat04)
        Me.SeachPnl.Controls.Add(Me.Label7)
        Me.SeachPnl.Controls.Add(Me.Label15)
        Me.SeachPnl.Controls.Add(Me.TxtDat00)
        Me.SeachPnl.Controls.Add(Me.TxtDat01)
        Me.SeachPnl.Controls.Add(Me.DataLabel01)
        Me.SeachPnl.Controls.Add(Me.Label23)
        Me.SeachPnl.Controls.Add(Me.TxtDat18)
        Me.SeachPnl.Controls.Add(Me.Label24)
        Me.SeachPnl.Controls.Add(Me.Label25)
        Me.SeachPnl.Controls.Add(Me.TxtDat17)
        Me.SeachPnl.Controls.Add(Me.Label8)
        Me.SeachPnl.Controls.Add(Me.BtnDat01)
        Me.SeachPnl.Controls.Add(Me.DataComboBox01)
        Me.SeachPnl.Controls.Add(Me.BtnDat00)
        Me.SeachPnl.Controls.Add(Me.TxtDat15)
        Me.SeachPnl.Controls.Add(Me.TxtDat19)
        Me.SeachPnl.Controls.Add(Me.Label11)
        Me.SeachPnl.Controls.Add(Me.Label19)
        Me.SeachPnl.Controls.Add(Me.Label10)
        Me.SeachPnl.Controls.Add(Me.TxtDat03)
        Me.SeachPnl.Controls.Add(Me.TxtDat16)
        Me.SeachPnl.Controls.Add(Me.TxtDat02)
        Me.SeachPnl.Controls.Add(Me.Label9)
        Me.SeachPnl.Controls.Add(Me.Label18)
        Me.SeachPnl.Controls.Add(Me.TxtDat05)
        Me.SeachPnl.Controls.Add(Me.Label17)
        Me.SeachPnl.Controls.Add(Me.TxtDat06)
        Me.SeachPnl.Controls.Add(Me.Label16)
        Me.SeachPnl.Location = New System.Drawing.Point(266, 23)
        Me.SeachPnl.Name = "SeachPnl"
        Me.SeachPnl.Size = New System.Drawing.Size(1101, 531)
        Me.SeachPnl.TabIndex = 2847
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(889, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(148, 23)
        Me.Label12.TabIndex = 2876
        Me.Label12.Text = "表 示 項 目"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(625, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(148, 23)
        Me.Label21.TabIndex = 2875
        Me.Label21.Text = "非 表 示 項 目"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectedList
        '
        Me.SelectedList.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SelectedList.FormattingEnabled = True
        Me.SelectedList.Location = New System.Drawing.Point(889, 54)
        Me.SelectedList.Name = "SelectedList"
        Me.SelectedList.Size = New System.Drawing.Size(148, 446)
        Me.SelectedList.TabIndex = 2874
        Me.SelectedList.TabStop = False
        '
        'NonSelectedList
        '
        Me.NonSelectedList.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NonSelectedList.FormattingEnabled = True
        Me.NonSelectedList.Location = New System.Drawing.Point(625, 54)
        Me.NonSelectedList.Name = "NonSelectedList"
        Me.NonSelectedList.Size = New System.Drawing.Size(148, 446)
        Me.NonSelectedList.TabIndex = 2873
        Me.NonSelectedList.TabStop = False
        '
        'CmdLast
        '
        Me.CmdLast.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdLast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdLast.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdLast.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdLast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdLast.Location = New System.Drawing.Point(1047, 174)
        Me.CmdLast.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdLast.Name = "CmdLast"
        Me.CmdLast.Size = New System.Drawing.Size(95, 30)
        Me.CmdLast.TabIndex = 2872
        Me.CmdLast.TabStop = False
        Me.CmdLast.Text = "最後へ"
        Me.CmdLast.UseVisualStyleBackColor = False
        '
        'CmdFirst
        '
        Me.CmdFirst.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdFirst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFirst.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFirst.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFirst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFirst.Location = New System.Drawing.Point(1047, 54)
        Me.CmdFirst.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFirst.Name = "CmdFirst"
        Me.CmdFirst.Size = New System.Drawing.Size(95, 30)
        Me.CmdFirst.TabIndex = 2871
        Me.CmdFirst.TabStop = False
        Me.CmdFirst.Text = "先頭へ"
        Me.CmdFirst.UseVisualStyleBackColor = False
        '
        'CmdDown
        '
        Me.CmdDown.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdDown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDown.Location = New System.Drawing.Point(1047, 134)
        Me.CmdDown.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdDown.Name = "CmdDown"
        Me.CmdDown.Size = New System.Drawing.Size(95, 30)
        Me.CmdDown.TabIndex = 2870
        Me.CmdDown.TabStop = False
        Me.CmdDown.Text = "下へ"
        Me.CmdDown.UseVisualStyleBackColor = False
        '
        'CmdUp
        '
        Me.CmdUp.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdUp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdUp.Location = New System.Drawing.Point(1047, 94)
        Me.CmdUp.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUp.Name = "CmdUp"
        Me.CmdUp.Size = New System.Drawing.Size(95, 30)
        Me.CmdUp.TabIndex = 2869
        Me.CmdUp.TabStop = False
        Me.CmdUp.Text = "上へ"
        Me.CmdUp.UseVisualStyleBackColor = False
        '
        'CmdLeftAll
        '
        Me.CmdLeftAll.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdLeftAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdLeftAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdLeftAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdLeftAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdLeftAll.Location = New System.Drawing.Point(783, 174)
        Me.CmdLeftAll.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdLeftAll.Name = "CmdLeftAll"
        Me.CmdLeftAll.Size = New System.Drawing.Size(95, 30)
        Me.CmdLeftAll.TabIndex = 2868
        Me.CmdLeftAll.TabStop = False
        Me.CmdLeftAll.Text = "全項目非表示"
        Me.CmdLeftAll.UseVisualStyleBackColor = False
        '
        'CmdRightAll
        '
        Me.CmdRightAll.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdRightAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdRightAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdRightAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdRightAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdRightAll.Location = New System.Drawing.Point(783, 54)
        Me.CmdRightAll.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdRightAll.Name = "CmdRightAll"
        Me.CmdRightAll.Size = New System.Drawing.Size(95, 30)
        Me.CmdRightAll.TabIndex = 2867
        Me.CmdRightAll.TabStop = False
        Me.CmdRightAll.Text = "全項目表示"
        Me.CmdRightAll.UseVisualStyleBackColor = False
        '
        'CmdLeft
        '
        Me.CmdLeft.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdLeft.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdLeft.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdLeft.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdLeft.Location = New System.Drawing.Point(783, 134)
        Me.CmdLeft.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdLeft.Name = "CmdLeft"
        Me.CmdLeft.Size = New System.Drawing.Size(95, 30)
        Me.CmdLeft.TabIndex = 2866
        Me.CmdLeft.TabStop = False
        Me.CmdLeft.Text = "非表示"
        Me.CmdLeft.UseVisualStyleBackColor = False
        '
        'CmdRight
        '
        Me.CmdRight.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdRight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdRight.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdRight.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdRight.Location = New System.Drawing.Point(783, 94)
        Me.CmdRight.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdRight.Name = "CmdRight"
        Me.CmdRight.Size = New System.Drawing.Size(95, 30)
        Me.CmdRight.TabIndex = 2865
        Me.CmdRight.TabStop = False
        Me.CmdRight.Text = "表示"
        Me.CmdRight.UseVisualStyleBackColor = False
        '
        'CmbDat00
        '
        Me.CmbDat00.BackColor = System.Drawing.Color.White
        Me.CmbDat00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbDat00.FormattingEnabled = True
        Me.CmbDat00.IntegralHeight = False
        Me.CmbDat00.Location = New System.Drawing.Point(468, 55)
        Me.CmbDat00.MaxDropDownItems = 10
        Me.CmbDat00.Name = "CmbDat00"
        Me.CmbDat00.Size = New System.Drawing.Size(150, 24)
        Me.CmbDat00.TabIndex = 2864
        Me.CmbDat00.TabStop = False
        '
        'TxtDat14
        '
        Me.TxtDat14.BackColor = System.Drawing.Color.White
        Me.TxtDat14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat14.Location = New System.Drawing.Point(233, 277)
        Me.TxtDat14.MaxLength = 8
        Me.TxtDat14.Name = "TxtDat14"
        Me.TxtDat14.Size = New System.Drawing.Size(96, 23)
        Me.TxtDat14.TabIndex = 2863
        Me.TxtDat14.Text = "999,999,999"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(202, 277)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 23)
        Me.Label2.TabIndex = 2862
        Me.Label2.Text = "～"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(20, 277)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 23)
        Me.Label6.TabIndex = 2857
        Me.Label6.Text = "総 合 計"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat13
        '
        Me.TxtDat13.BackColor = System.Drawing.Color.White
        Me.TxtDat13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat13.Location = New System.Drawing.Point(106, 277)
        Me.TxtDat13.MaxLength = 8
        Me.TxtDat13.Name = "TxtDat13"
        Me.TxtDat13.Size = New System.Drawing.Size(96, 23)
        Me.TxtDat13.TabIndex = 2858
        Me.TxtDat13.Text = "999,999,999"
        '
        'MinPnl3
        '
        Me.MinPnl3.Controls.Add(Me.RdoDat07)
        Me.MinPnl3.Controls.Add(Me.DataRadio08)
        Me.MinPnl3.Controls.Add(Me.Label4)
        Me.MinPnl3.Controls.Add(Me.DataRadio06)
        Me.MinPnl3.Controls.Add(Me.TxtDat12)
        Me.MinPnl3.Controls.Add(Me.Label5)
        Me.MinPnl3.Controls.Add(Me.TxtDat11)
        Me.MinPnl3.Controls.Add(Me.BtnDat07)
        Me.MinPnl3.Controls.Add(Me.BtnDat06)
        Me.MinPnl3.Location = New System.Drawing.Point(20, 223)
        Me.MinPnl3.Name = "MinPnl3"
        Me.MinPnl3.Size = New System.Drawing.Size(446, 47)
        Me.MinPnl3.TabIndex = 2856
        '
        'RdoDat07
        '
        Me.RdoDat07.AutoSize = True
        Me.RdoDat07.Location = New System.Drawing.Point(166, 2)
        Me.RdoDat07.Name = "RdoDat07"
        Me.RdoDat07.Size = New System.Drawing.Size(73, 20)
        Me.RdoDat07.TabIndex = 2861
        Me.RdoDat07.TabStop = True
        Me.RdoDat07.Text = "未入金"
        Me.RdoDat07.UseVisualStyleBackColor = True
        '
        'DataRadio08
        '
        Me.DataRadio08.AutoSize = True
        Me.DataRadio08.Location = New System.Drawing.Point(89, 25)
        Me.DataRadio08.Name = "RdoDat08"
        Me.DataRadio08.Size = New System.Drawing.Size(73, 20)
        Me.DataRadio08.TabIndex = 2860
        Me.DataRadio08.TabStop = True
        Me.DataRadio08.Text = "入金済"
        Me.DataRadio08.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 47)
        Me.Label4.TabIndex = 1208
        Me.Label4.Text = "代受日付"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataRadio06
        '
        Me.DataRadio06.AutoSize = True
        Me.DataRadio06.Location = New System.Drawing.Point(89, 2)
        Me.DataRadio06.Name = "RdoDat06"
        Me.DataRadio06.Size = New System.Drawing.Size(73, 20)
        Me.DataRadio06.TabIndex = 2859
        Me.DataRadio06.TabStop = True
        Me.DataRadio06.Text = "すべて"
        Me.DataRadio06.UseVisualStyleBackColor = True
        '
        'TxtDat12
        '
        Me.TxtDat12.BackColor = System.Drawing.Color.White
        Me.TxtDat12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat12.Location = New System.Drawing.Point(311, 24)
        Me.TxtDat12.MaxLength = 8
        Me.TxtDat12.Name = "TxtDat12"
        Me.TxtDat12.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat12.TabIndex = 2855
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(278, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 23)
        Me.Label5.TabIndex = 2858
        Me.Label5.Text = "～"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat11
        '
        Me.TxtDat11.BackColor = System.Drawing.Color.White
        Me.TxtDat11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat11.Location = New System.Drawing.Point(166, 24)
        Me.TxtDat11.MaxLength = 8
        Me.TxtDat11.Name = "TxtDat11"
        Me.TxtDat11.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat11.TabIndex = 2854
        '
        'BtnDat07
        '
        Me.BtnDat07.AccessibleDescription = ""
        Me.BtnDat07.Image = CType(resources.GetObject("BtnDat07.Image"), System.Drawing.Image)
        Me.BtnDat07.Location = New System.Drawing.Point(400, 24)
        Me.BtnDat07.Name = "BtnDat07"
        Me.BtnDat07.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat07.TabIndex = 2857
        Me.BtnDat07.TabStop = False
        Me.BtnDat07.UseVisualStyleBackColor = True
        '
        'BtnDat06
        '
        Me.BtnDat06.AccessibleDescription = ""
        Me.BtnDat06.Image = CType(resources.GetObject("BtnDat06.Image"), System.Drawing.Image)
        Me.BtnDat06.Location = New System.Drawing.Point(255, 24)
        Me.BtnDat06.Name = "BtnDat06"
        Me.BtnDat06.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat06.TabIndex = 2856
        Me.BtnDat06.TabStop = False
        Me.BtnDat06.UseVisualStyleBackColor = True
        '
        'MinPnl2
        '
        Me.MinPnl2.Controls.Add(Me.RdoDat04)
        Me.MinPnl2.Controls.Add(Me.DataRadio05)
        Me.MinPnl2.Controls.Add(Me.Label3)
        Me.MinPnl2.Controls.Add(Me.DataRadio03)
        Me.MinPnl2.Controls.Add(Me.TxtDat10)
        Me.MinPnl2.Controls.Add(Me.Label20)
        Me.MinPnl2.Controls.Add(Me.TxtDat09)
        Me.MinPnl2.Controls.Add(Me.BtnDat05)
        Me.MinPnl2.Controls.Add(Me.BtnDat04)
        Me.MinPnl2.Location = New System.Drawing.Point(20, 169)
        Me.MinPnl2.Name = "MinPnl2"
        Me.MinPnl2.Size = New System.Drawing.Size(446, 47)
        Me.MinPnl2.TabIndex = 2855
        '
        'RdoDat04
        '
        Me.RdoDat04.AutoSize = True
        Me.RdoDat04.Location = New System.Drawing.Point(166, 2)
        Me.RdoDat04.Name = "RdoDat04"
        Me.RdoDat04.Size = New System.Drawing.Size(73, 20)
        Me.RdoDat04.TabIndex = 2861
        Me.RdoDat04.TabStop = True
        Me.RdoDat04.Text = "未請求"
        Me.RdoDat04.UseVisualStyleBackColor = True
        '
        'DataRadio05
        '
        Me.DataRadio05.AutoSize = True
        Me.DataRadio05.Location = New System.Drawing.Point(89, 25)
        Me.DataRadio05.Name = "RdoDat05"
        Me.DataRadio05.Size = New System.Drawing.Size(73, 20)
        Me.DataRadio05.TabIndex = 2860
        Me.DataRadio05.TabStop = True
        Me.DataRadio05.Text = "請求済"
        Me.DataRadio05.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 47)
        Me.Label3.TabIndex = 1208
        Me.Label3.Text = "請求日付"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataRadio03
        '
        Me.DataRadio03.AutoSize = True
        Me.DataRadio03.Location = New System.Drawing.Point(89, 2)
        Me.DataRadio03.Name = "RdoDat03"
        Me.DataRadio03.Size = New System.Drawing.Size(73, 20)
        Me.DataRadio03.TabIndex = 2859
        Me.DataRadio03.TabStop = True
        Me.DataRadio03.Text = "すべて"
        Me.DataRadio03.UseVisualStyleBackColor = True
        '
        'TxtDat10
        '
        Me.TxtDat10.BackColor = System.Drawing.Color.White
        Me.TxtDat10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat10.Location = New System.Drawing.Point(311, 24)
        Me.TxtDat10.MaxLength = 8
        Me.TxtDat10.Name = "TxtDat10"
        Me.TxtDat10.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat10.TabIndex = 2855
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(278, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 23)
        Me.Label20.TabIndex = 2858
        Me.Label20.Text = "～"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat09
        '
        Me.TxtDat09.BackColor = System.Drawing.Color.White
        Me.TxtDat09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat09.Location = New System.Drawing.Point(166, 24)
        Me.TxtDat09.MaxLength = 8
        Me.TxtDat09.Name = "TxtDat09"
        Me.TxtDat09.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat09.TabIndex = 2854
        '
        'BtnDat05
        '
        Me.BtnDat05.AccessibleDescription = ""
        Me.BtnDat05.Image = CType(resources.GetObject("BtnDat05.Image"), System.Drawing.Image)
        Me.BtnDat05.Location = New System.Drawing.Point(400, 24)
        Me.BtnDat05.Name = "BtnDat05"
        Me.BtnDat05.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat05.TabIndex = 2857
        Me.BtnDat05.TabStop = False
        Me.BtnDat05.UseVisualStyleBackColor = True
        '
        'BtnDat04
        '
        Me.BtnDat04.AccessibleDescription = ""
        Me.BtnDat04.Image = CType(resources.GetObject("BtnDat04.Image"), System.Drawing.Image)
        Me.BtnDat04.Location = New System.Drawing.Point(255, 24)
        Me.BtnDat04.Name = "BtnDat04"
        Me.BtnDat04.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat04.TabIndex = 2856
        Me.BtnDat04.TabStop = False
        Me.BtnDat04.UseVisualStyleBackColor = True
        '
        'MinPnl1
        '
        Me.MinPnl1.Controls.Add(Me.RdoDat01)
        Me.MinPnl1.Controls.Add(Me.DataRadio02)
        Me.MinPnl1.Controls.Add(Me.Label1)
        Me.MinPnl1.Controls.Add(Me.DataRadio00)
        Me.MinPnl1.Controls.Add(Me.TxtDat08)
        Me.MinPnl1.Controls.Add(Me.Label14)
        Me.MinPnl1.Controls.Add(Me.TxtDat07)
        Me.MinPnl1.Controls.Add(Me.BtnDat03)
        Me.MinPnl1.Controls.Add(Me.BtnDat02)
        Me.MinPnl1.Location = New System.Drawing.Point(20, 115)
        Me.MinPnl1.Name = "MinPnl1"
        Me.MinPnl1.Size = New System.Drawing.Size(446, 47)
        Me.MinPnl1.TabIndex = 2853
        '
        'RdoDat01
        '
        Me.RdoDat01.AutoSize = True
        Me.RdoDat01.Location = New System.Drawing.Point(168, 2)
        Me.RdoDat01.Name = "RdoDat01"
        Me.RdoDat01.Size = New System.Drawing.Size(73, 20)
        Me.RdoDat01.TabIndex = 2861
        Me.RdoDat01.TabStop = True
        Me.RdoDat01.Text = "未申請"
        Me.RdoDat01.UseVisualStyleBackColor = True
        '
        'DataRadio02
        '
        Me.DataRadio02.AutoSize = True
        Me.DataRadio02.Location = New System.Drawing.Point(89, 25)
        Me.DataRadio02.Name = "RdoDat02"
        Me.DataRadio02.Size = New System.Drawing.Size(73, 20)
        Me.DataRadio02.TabIndex = 2860
        Me.DataRadio02.TabStop = True
        Me.DataRadio02.Text = "申請済"
        Me.DataRadio02.UseVisualStyleBackColor = True
        '
        'DataRadio00
        '
        Me.DataRadio00.AutoSize = True
        Me.DataRadio00.Location = New System.Drawing.Point(89, 2)
        Me.DataRadio00.Name = "RdoDat00"
        Me.DataRadio00.Size = New System.Drawing.Size(73, 20)
        Me.DataRadio00.TabIndex = 2859
        Me.DataRadio00.TabStop = True
        Me.DataRadio00.Text = "すべて"
        Me.DataRadio00.UseVisualStyleBackColor = True
        '
        'TxtDat08
        '
        Me.TxtDat08.BackColor = System.Drawing.Color.White
        Me.TxtDat08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat08.Location = New System.Drawing.Point(311, 24)
        Me.TxtDat08.MaxLength = 8
        Me.TxtDat08.Name = "TxtDat08"
        Me.TxtDat08.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat08.TabIndex = 2855
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(278, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 23)
        Me.Label14.TabIndex = 2858
        Me.Label14.Text = "～"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat07
        '
        Me.TxtDat07.BackColor = System.Drawing.Color.White
        Me.TxtDat07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat07.Location = New System.Drawing.Point(166, 24)
        Me.TxtDat07.MaxLength = 8
        Me.TxtDat07.Name = "TxtDat07"
        Me.TxtDat07.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat07.TabIndex = 2854
        '
        'BtnDat03
        '
        Me.BtnDat03.AccessibleDescription = ""
        Me.BtnDat03.Image = CType(resources.GetObject("BtnDat03.Image"), System.Drawing.Image)
        Me.BtnDat03.Location = New System.Drawing.Point(400, 24)
        Me.BtnDat03.Name = "BtnDat03"
        Me.BtnDat03.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat03.TabIndex = 2857
        Me.BtnDat03.TabStop = False
        Me.BtnDat03.UseVisualStyleBackColor = True
        '
        'BtnDat02
        '
        Me.BtnDat02.AccessibleDescription = ""
        Me.BtnDat02.Image = CType(resources.GetObject("BtnDat02.Image"), System.Drawing.Image)
        Me.BtnDat02.Location = New System.Drawing.Point(255, 24)
        Me.BtnDat02.Name = "BtnDat02"
        Me.BtnDat02.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat02.TabIndex = 2856
        Me.BtnDat02.TabStop = False
        Me.BtnDat02.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(218, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 23)
        Me.Label13.TabIndex = 2851
        Me.Label13.Text = "～"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat04
        '
        Me.TxtDat04.BackColor = System.Drawing.Color.White
        Me.TxtDat04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDat04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtDat04.Location = New System.Drawing.Point(106, 55)
        Me.TxtDat04.MaxLength = 44
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(360, 23)
        Me.TxtDat04.TabIndex = 2850
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(20, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 23)
        Me.Label7.TabIndex = 2847
        Me.Label7.Text = "依頼者名"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridView1
        '
        Me.GridView1.AllowUserToAddRows = False
        Me.GridView1.AllowUserToResizeColumns = False
        Me.GridView1.AllowUserToResizeRows = False
        Me.GridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.得意先コード})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.GridView1.EnableHeadersVisualStyles = False
        Me.GridView1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GridView1.Location = New System.Drawing.Point(30, 0)
        Me.GridView1.Name = "GridView1"
        Me.GridView1.RowHeadersVisible = False
        Me.GridView1.RowTemplate.Height = 21
        Me.GridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridView1.Size = New System.Drawing.Size(598, 533)
        Me.GridView1.TabIndex = 2848
        '
        '得意先コード
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        Me.得意先コード.DefaultCellStyle = DataGridViewCellStyle3
        Me.得意先コード.HeaderText = "Column1"
        Me.得意先コード.Name = "得意先コード"
        Me.得意先コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PnlHeader
        '
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 58)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(1184, 40)
        Me.PnlHeader.TabIndex = 2849
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.SeachPnl)
        Me.PnlBody.Controls.Add(Me.GridView1)
        Me.PnlBody.Controls.Add(Me.GridView2)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 98)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(1184, 683)
        Me.PnlBody.TabIndex = 2850
        '
        'GridView2
        '
        Me.GridView2.AllowUserToAddRows = False
        Me.GridView2.AllowUserToResizeColumns = False
        Me.GridView2.AllowUserToResizeRows = False
        Me.GridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridView2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(144, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridView2.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridView2.EnableHeadersVisualStyles = False
        Me.GridView2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GridView2.Location = New System.Drawing.Point(30, 531)
        Me.GridView2.MultiSelect = False
        Me.GridView2.Name = "GridView2"
        Me.GridView2.RowHeadersVisible = False
        Me.GridView2.RowTemplate.Height = 21
        Me.GridView2.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.GridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridView2.Size = New System.Drawing.Size(598, 23)
        Me.GridView2.TabIndex = 2849
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        Me.Panel1.Controls.Add(Me.NextPageBox)
        Me.Panel1.Controls.Add(Me.CmdFky10)
        Me.Panel1.Controls.Add(Me.CmdFky4)
        Me.Panel1.Controls.Add(Me.CmdFky9)
        Me.Panel1.Controls.Add(Me.CmdFky5)
        Me.Panel1.Controls.Add(Me.CmdFky8)
        Me.Panel1.Controls.Add(Me.CmdFky6)
        Me.Panel1.Controls.Add(Me.CmdFky7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 682)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1184, 99)
        Me.Panel1.TabIndex = 2851
        '
        'FunctionKeyLabel11
        '
        Me.FunctionKeyLabel11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FunctionKeyLabel11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FunctionKeyLabel11.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FunctionKeyLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FunctionKeyLabel11.Location = New System.Drawing.Point(1010, 54)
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
        Me.FunctionKeyLabel10.Location = New System.Drawing.Point(930, 54)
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
        Me.FunctionKeyLabel9.Location = New System.Drawing.Point(850, 54)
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
        Me.FunctionKeyLabel8.Location = New System.Drawing.Point(770, 54)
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
        Me.FunctionKeyLabel7.Location = New System.Drawing.Point(677, 54)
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
        Me.FunctionKeyLabel6.Location = New System.Drawing.Point(597, 54)
        Me.FunctionKeyLabel6.Name = "LblFky6"
        Me.FunctionKeyLabel6.Size = New System.Drawing.Size(70, 13)
        Me.FunctionKeyLabel6.TabIndex = 1114
        Me.FunctionKeyLabel6.Text = "F7"
        Me.FunctionKeyLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky5
        '
        Me.LblFky5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky5.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky5.Location = New System.Drawing.Point(517, 54)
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
        Me.LblFky4.Location = New System.Drawing.Point(437, 54)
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
        Me.LblFky3.Location = New System.Drawing.Point(344, 54)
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
        Me.LblFky2.Location = New System.Drawing.Point(264, 54)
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
        Me.LblFky1.Location = New System.Drawing.Point(184, 54)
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
        Me.LblFky0.Location = New System.Drawing.Point(104, 54)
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
        Me.CmdFky0.Location = New System.Drawing.Point(99, 50)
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
        Me.CmdFky1.Location = New System.Drawing.Point(179, 50)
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
        Me.CmdFky2.Location = New System.Drawing.Point(259, 50)
        Me.CmdFky2.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky2.Name = "CmdFky2"
        Me.CmdFky2.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky2.TabIndex = 1098
        Me.CmdFky2.TabStop = False
        Me.CmdFky2.UseVisualStyleBackColor = True
        '
        'LblMsg0
        '
        Me.LblMsg0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsg0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMsg0.Location = New System.Drawing.Point(10, 25)
        Me.LblMsg0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg0.Name = "LblMsg0"
        Me.LblMsg0.Size = New System.Drawing.Size(1164, 20)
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
        Me.CmdFky11.Location = New System.Drawing.Point(1005, 50)
        Me.CmdFky11.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky11.Name = "CmdFky11"
        Me.CmdFky11.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky11.TabIndex = 1107
        Me.CmdFky11.TabStop = False
        Me.CmdFky11.UseVisualStyleBackColor = True
        '
        'LblMsg1
        '
        Me.LblMsg1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg1.ForeColor = System.Drawing.Color.Red
        Me.LblMsg1.Location = New System.Drawing.Point(10, 5)
        Me.LblMsg1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(1164, 20)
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
        Me.CmdFky3.Location = New System.Drawing.Point(339, 50)
        Me.CmdFky3.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky3.Name = "CmdFky3"
        Me.CmdFky3.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky3.TabIndex = 1099
        Me.CmdFky3.TabStop = False
        Me.CmdFky3.UseVisualStyleBackColor = True
        '
        'NextPageBox
        '
        Me.NextPageBox.Location = New System.Drawing.Point(3, 120)
        Me.NextPageBox.Name = "TxtNxt"
        Me.NextPageBox.Size = New System.Drawing.Size(20, 23)
        Me.NextPageBox.TabIndex = 1081
        '
        'CmdFky10
        '
        Me.CmdFky10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky10.Location = New System.Drawing.Point(925, 50)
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
        Me.CmdFky4.Location = New System.Drawing.Point(432, 50)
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
        Me.CmdFky9.Location = New System.Drawing.Point(845, 50)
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
        Me.CmdFky5.Location = New System.Drawing.Point(512, 50)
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
        Me.CmdFky8.Location = New System.Drawing.Point(765, 50)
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
        Me.CmdFky6.Location = New System.Drawing.Point(592, 50)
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
        Me.CmdFky7.Location = New System.Drawing.Point(672, 50)
        Me.CmdFky7.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky7.Name = "CmdFky7"
        Me.CmdFky7.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky7.TabIndex = 1103
        Me.CmdFky7.TabStop = False
        Me.CmdFky7.UseVisualStyleBackColor = True
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿照会"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1184, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'BillingSearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1184, 781)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.KakInput)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1200, 820)
        Me.MinimumSize = New System.Drawing.Size(700, 820)
        Me.Name = "TOTDZKMF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.SeachPnl.ResumeLayout(False)
        Me.SeachPnl.PerformLayout()
        Me.MinPnl3.ResumeLayout(False)
        Me.MinPnl3.PerformLayout()
        Me.MinPnl2.ResumeLayout(False)
        Me.MinPnl2.PerformLayout()
        Me.MinPnl1.ResumeLayout(False)
        Me.MinPnl1.PerformLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBody.ResumeLayout(False)
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
