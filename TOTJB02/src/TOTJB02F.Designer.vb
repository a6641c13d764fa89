Partial Class TOTJB02F
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOTJB02F))
        Me.TxtStr = New System.Windows.Forms.TextBox()
        Me.TxtKak = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtDtA00 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblDpA01 = New System.Windows.Forms.Label()
        Me.LblDsp01 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblDsp00 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblDsp02 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblDpA02 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblDtB00 = New System.Windows.Forms.Label()
        Me.LblDtB01 = New System.Windows.Forms.Label()
        Me.LblBkA00 = New System.Windows.Forms.Label()
        Me.LblBkA01 = New System.Windows.Forms.Label()
        Me.LblBkA02 = New System.Windows.Forms.Label()
        Me.LblBkA03 = New System.Windows.Forms.Label()
        Me.LblBkA04 = New System.Windows.Forms.Label()
        Me.LblBkB04 = New System.Windows.Forms.Label()
        Me.LblBkB03 = New System.Windows.Forms.Label()
        Me.LblBkB02 = New System.Windows.Forms.Label()
        Me.LblBkB01 = New System.Windows.Forms.Label()
        Me.LblBkB00 = New System.Windows.Forms.Label()
        Me.TxtDtA01 = New System.Windows.Forms.TextBox()
        Me.TxtDtA02 = New System.Windows.Forms.TextBox()
        Me.TxtDtA03 = New System.Windows.Forms.TextBox()
        Me.TxtDtA04 = New System.Windows.Forms.TextBox()
        Me.TxtDtB00 = New System.Windows.Forms.TextBox()
        Me.TxtDtB01 = New System.Windows.Forms.TextBox()
        Me.TxtDtB02 = New System.Windows.Forms.TextBox()
        Me.TxtDtB03 = New System.Windows.Forms.TextBox()
        Me.TxtDtB04 = New System.Windows.Forms.TextBox()
        Me.LblDpA00 = New System.Windows.Forms.Label()
        Me.LblDtA00 = New System.Windows.Forms.Label()
        Me.LblDtA01 = New System.Windows.Forms.Label()
        Me.LblDtA02 = New System.Windows.Forms.Label()
        Me.LblDtA03 = New System.Windows.Forms.Label()
        Me.LblDtA04 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TxtDtB11 = New System.Windows.Forms.TextBox()
        Me.TxtDtA11 = New System.Windows.Forms.TextBox()
        Me.LblDtA11 = New System.Windows.Forms.Label()
        Me.LblBkB11 = New System.Windows.Forms.Label()
        Me.LblBkA11 = New System.Windows.Forms.Label()
        Me.TxtDtB10 = New System.Windows.Forms.TextBox()
        Me.TxtDtA10 = New System.Windows.Forms.TextBox()
        Me.LblDtA10 = New System.Windows.Forms.Label()
        Me.LblBkB10 = New System.Windows.Forms.Label()
        Me.LblBkA10 = New System.Windows.Forms.Label()
        Me.TxtDtB09 = New System.Windows.Forms.TextBox()
        Me.TxtDtA09 = New System.Windows.Forms.TextBox()
        Me.LblDtA09 = New System.Windows.Forms.Label()
        Me.LblBkB09 = New System.Windows.Forms.Label()
        Me.LblBkA09 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtDtB08 = New System.Windows.Forms.TextBox()
        Me.TxtDtA08 = New System.Windows.Forms.TextBox()
        Me.LblDtA08 = New System.Windows.Forms.Label()
        Me.LblBkB08 = New System.Windows.Forms.Label()
        Me.LblBkA08 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtDtB06 = New System.Windows.Forms.TextBox()
        Me.TxtDtA06 = New System.Windows.Forms.TextBox()
        Me.LblDtA06 = New System.Windows.Forms.Label()
        Me.LblBkB06 = New System.Windows.Forms.Label()
        Me.LblBkA06 = New System.Windows.Forms.Label()
        Me.TxtDtB07 = New System.Windows.Forms.TextBox()
        Me.TxtDtA07 = New System.Windows.Forms.TextBox()
        Me.LblDtA07 = New System.Windows.Forms.Label()
        Me.LblBkB07 = New System.Windows.Forms.Label()
        Me.LblBkA07 = New System.Windows.Forms.Label()
        Me.TxtDtB05 = New System.Windows.Forms.TextBox()
        Me.TxtDtA05 = New System.Windows.Forms.TextBox()
        Me.LblDtA05 = New System.Windows.Forms.Label()
        Me.LblBkB05 = New System.Windows.Forms.Label()
        Me.LblBkA05 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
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
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NendoLbl = New System.Windows.Forms.Label()
        Me.NendoBak = New System.Windows.Forms.Label()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.RyoukinControl1 = New PELROTEC.RyoukinControl()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtStr
        '
        Me.TxtStr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtStr.Location = New System.Drawing.Point(3, 718)
        Me.TxtStr.Name = "TxtStr"
        Me.TxtStr.Size = New System.Drawing.Size(20, 23)
        Me.TxtStr.TabIndex = 1159
        '
        'TxtKak
        '
        Me.TxtKak.Location = New System.Drawing.Point(984, 718)
        Me.TxtKak.Name = "TxtKak"
        Me.TxtKak.Size = New System.Drawing.Size(20, 23)
        Me.TxtKak.TabIndex = 1158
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
        Me.Label20.TabIndex = 2793
        Me.Label20.Text = "登 記 名"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDtA00
        '
        Me.TxtDtA00.BackColor = System.Drawing.Color.White
        Me.TxtDtA00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA00.Location = New System.Drawing.Point(305, 89)
        Me.TxtDtA00.MaxLength = 8
        Me.TxtDtA00.Name = "TxtDtA00"
        Me.TxtDtA00.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA00.TabIndex = 2796
        Me.TxtDtA00.Text = "999999"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(73, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 23)
        Me.Label1.TabIndex = 2795
        Me.Label1.Text = "作業区分"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDpA01
        '
        Me.LblDpA01.BackColor = System.Drawing.Color.White
        Me.LblDpA01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA01.Location = New System.Drawing.Point(178, 5)
        Me.LblDpA01.Name = "LblDpA01"
        Me.LblDpA01.Size = New System.Drawing.Size(250, 23)
        Me.LblDpA01.TabIndex = 2797
        Me.LblDpA01.Text = "表　　示"
        Me.LblDpA01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDsp01
        '
        Me.LblDsp01.BackColor = System.Drawing.Color.White
        Me.LblDsp01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp01.Location = New System.Drawing.Point(356, 6)
        Me.LblDsp01.Name = "LblDsp01"
        Me.LblDsp01.Size = New System.Drawing.Size(272, 23)
        Me.LblDsp01.TabIndex = 2799
        Me.LblDsp01.Text = "山田　一郎"
        Me.LblDsp01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label4.TabIndex = 2798
        Me.Label4.Text = "依頼者氏名"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp00
        '
        Me.LblDsp00.BackColor = System.Drawing.Color.White
        Me.LblDsp00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp00.Location = New System.Drawing.Point(131, 6)
        Me.LblDsp00.Name = "LblDsp00"
        Me.LblDsp00.Size = New System.Drawing.Size(95, 23)
        Me.LblDsp00.TabIndex = 2801
        Me.LblDsp00.Text = "2013-00012"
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
        Me.Label6.TabIndex = 2800
        Me.Label6.Text = "受 付 番 号"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp02
        '
        Me.LblDsp02.BackColor = System.Drawing.Color.White
        Me.LblDsp02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp02.Location = New System.Drawing.Point(759, 6)
        Me.LblDsp02.Name = "LblDsp02"
        Me.LblDsp02.Size = New System.Drawing.Size(119, 23)
        Me.LblDsp02.TabIndex = 2803
        Me.LblDsp02.Text = "準市街地"
        Me.LblDsp02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label8.TabIndex = 2802
        Me.Label8.Text = "地 域 区 分"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDpA02
        '
        Me.LblDpA02.BackColor = System.Drawing.Color.White
        Me.LblDpA02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA02.ForeColor = System.Drawing.Color.Green
        Me.LblDpA02.Location = New System.Drawing.Point(543, 5)
        Me.LblDpA02.Name = "LblDpA02"
        Me.LblDpA02.Size = New System.Drawing.Size(114, 23)
        Me.LblDpA02.TabIndex = 2805
        Me.LblDpA02.Text = "999,999"
        Me.LblDpA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label10.TabIndex = 2804
        Me.Label10.Text = "小　　計"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(282, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 23)
        Me.Label11.TabIndex = 2806
        Me.Label11.Text = "基 準 額"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(396, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 23)
        Me.Label12.TabIndex = 2807
        Me.Label12.Text = "数　　量"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(510, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 23)
        Me.Label13.TabIndex = 2808
        Me.Label13.Text = "報　酬　額"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(73, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(185, 55)
        Me.Label14.TabIndex = 2809
        Me.Label14.Text = "登記事項"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(73, 137)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(185, 55)
        Me.Label15.TabIndex = 2810
        Me.Label15.Text = "地 図 類"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(73, 191)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(185, 55)
        Me.Label16.TabIndex = 2811
        Me.Label16.Text = "図 面 類"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDtB00
        '
        Me.LblDtB00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDtB00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB00.ForeColor = System.Drawing.Color.Blue
        Me.LblDtB00.Location = New System.Drawing.Point(73, 245)
        Me.LblDtB00.Name = "LblDtB00"
        Me.LblDtB00.Size = New System.Drawing.Size(210, 28)
        Me.LblDtB00.TabIndex = 2812
        Me.LblDtB00.Text = "官公署公簿類"
        Me.LblDtB00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDtB01
        '
        Me.LblDtB01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDtB01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtB01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDtB01.ForeColor = System.Drawing.Color.Blue
        Me.LblDtB01.Location = New System.Drawing.Point(73, 272)
        Me.LblDtB01.Name = "LblDtB01"
        Me.LblDtB01.Size = New System.Drawing.Size(210, 28)
        Me.LblDtB01.TabIndex = 2813
        Me.LblDtB01.Text = "疎明書面"
        Me.LblDtB01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBkA00
        '
        Me.LblBkA00.BackColor = System.Drawing.Color.White
        Me.LblBkA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA00.Location = New System.Drawing.Point(282, 83)
        Me.LblBkA00.Name = "LblBkA00"
        Me.LblBkA00.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA00.TabIndex = 2814
        Me.LblBkA00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA01
        '
        Me.LblBkA01.BackColor = System.Drawing.Color.White
        Me.LblBkA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA01.Location = New System.Drawing.Point(282, 110)
        Me.LblBkA01.Name = "LblBkA01"
        Me.LblBkA01.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA01.TabIndex = 2815
        Me.LblBkA01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA02
        '
        Me.LblBkA02.BackColor = System.Drawing.Color.White
        Me.LblBkA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA02.Location = New System.Drawing.Point(282, 137)
        Me.LblBkA02.Name = "LblBkA02"
        Me.LblBkA02.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA02.TabIndex = 2816
        Me.LblBkA02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA03
        '
        Me.LblBkA03.BackColor = System.Drawing.Color.White
        Me.LblBkA03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA03.Location = New System.Drawing.Point(282, 164)
        Me.LblBkA03.Name = "LblBkA03"
        Me.LblBkA03.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA03.TabIndex = 2817
        Me.LblBkA03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA04
        '
        Me.LblBkA04.BackColor = System.Drawing.Color.White
        Me.LblBkA04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA04.Location = New System.Drawing.Point(282, 191)
        Me.LblBkA04.Name = "LblBkA04"
        Me.LblBkA04.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA04.TabIndex = 2818
        Me.LblBkA04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkB04
        '
        Me.LblBkB04.BackColor = System.Drawing.Color.White
        Me.LblBkB04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB04.Location = New System.Drawing.Point(396, 191)
        Me.LblBkB04.Name = "LblBkB04"
        Me.LblBkB04.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB04.TabIndex = 2823
        Me.LblBkB04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkB03
        '
        Me.LblBkB03.BackColor = System.Drawing.Color.White
        Me.LblBkB03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB03.Location = New System.Drawing.Point(396, 164)
        Me.LblBkB03.Name = "LblBkB03"
        Me.LblBkB03.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB03.TabIndex = 2822
        Me.LblBkB03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkB02
        '
        Me.LblBkB02.BackColor = System.Drawing.Color.White
        Me.LblBkB02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB02.Location = New System.Drawing.Point(396, 137)
        Me.LblBkB02.Name = "LblBkB02"
        Me.LblBkB02.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB02.TabIndex = 2821
        Me.LblBkB02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkB01
        '
        Me.LblBkB01.BackColor = System.Drawing.Color.White
        Me.LblBkB01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB01.Location = New System.Drawing.Point(396, 110)
        Me.LblBkB01.Name = "LblBkB01"
        Me.LblBkB01.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB01.TabIndex = 2820
        Me.LblBkB01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkB00
        '
        Me.LblBkB00.BackColor = System.Drawing.Color.White
        Me.LblBkB00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB00.Location = New System.Drawing.Point(396, 83)
        Me.LblBkB00.Name = "LblBkB00"
        Me.LblBkB00.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB00.TabIndex = 2819
        Me.LblBkB00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtA01
        '
        Me.TxtDtA01.BackColor = System.Drawing.Color.White
        Me.TxtDtA01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA01.Location = New System.Drawing.Point(305, 116)
        Me.TxtDtA01.MaxLength = 8
        Me.TxtDtA01.Name = "TxtDtA01"
        Me.TxtDtA01.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA01.TabIndex = 2829
        Me.TxtDtA01.Text = "999999"
        '
        'TxtDtA02
        '
        Me.TxtDtA02.BackColor = System.Drawing.Color.White
        Me.TxtDtA02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA02.Location = New System.Drawing.Point(305, 143)
        Me.TxtDtA02.MaxLength = 8
        Me.TxtDtA02.Name = "TxtDtA02"
        Me.TxtDtA02.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA02.TabIndex = 2830
        Me.TxtDtA02.Text = "9999999"
        '
        'TxtDtA03
        '
        Me.TxtDtA03.BackColor = System.Drawing.Color.White
        Me.TxtDtA03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA03.Location = New System.Drawing.Point(305, 170)
        Me.TxtDtA03.MaxLength = 8
        Me.TxtDtA03.Name = "TxtDtA03"
        Me.TxtDtA03.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA03.TabIndex = 2831
        '
        'TxtDtA04
        '
        Me.TxtDtA04.BackColor = System.Drawing.Color.White
        Me.TxtDtA04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA04.Location = New System.Drawing.Point(305, 197)
        Me.TxtDtA04.MaxLength = 8
        Me.TxtDtA04.Name = "TxtDtA04"
        Me.TxtDtA04.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA04.TabIndex = 2832
        '
        'TxtDtB00
        '
        Me.TxtDtB00.BackColor = System.Drawing.Color.White
        Me.TxtDtB00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB00.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB00.Location = New System.Drawing.Point(419, 89)
        Me.TxtDtB00.MaxLength = 3
        Me.TxtDtB00.Name = "TxtDtB00"
        Me.TxtDtB00.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB00.TabIndex = 2833
        '
        'TxtDtB01
        '
        Me.TxtDtB01.BackColor = System.Drawing.Color.White
        Me.TxtDtB01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB01.Location = New System.Drawing.Point(419, 116)
        Me.TxtDtB01.MaxLength = 3
        Me.TxtDtB01.Name = "TxtDtB01"
        Me.TxtDtB01.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB01.TabIndex = 2834
        '
        'TxtDtB02
        '
        Me.TxtDtB02.BackColor = System.Drawing.Color.White
        Me.TxtDtB02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB02.Location = New System.Drawing.Point(419, 143)
        Me.TxtDtB02.MaxLength = 3
        Me.TxtDtB02.Name = "TxtDtB02"
        Me.TxtDtB02.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB02.TabIndex = 2835
        '
        'TxtDtB03
        '
        Me.TxtDtB03.BackColor = System.Drawing.Color.White
        Me.TxtDtB03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB03.Location = New System.Drawing.Point(419, 170)
        Me.TxtDtB03.MaxLength = 3
        Me.TxtDtB03.Name = "TxtDtB03"
        Me.TxtDtB03.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB03.TabIndex = 2836
        '
        'TxtDtB04
        '
        Me.TxtDtB04.BackColor = System.Drawing.Color.White
        Me.TxtDtB04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB04.Location = New System.Drawing.Point(419, 197)
        Me.TxtDtB04.MaxLength = 3
        Me.TxtDtB04.Name = "TxtDtB04"
        Me.TxtDtB04.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB04.TabIndex = 2837
        '
        'LblDpA00
        '
        Me.LblDpA00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDpA00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDpA00.Location = New System.Drawing.Point(3, 3)
        Me.LblDpA00.Name = "LblDpA00"
        Me.LblDpA00.Size = New System.Drawing.Size(58, 26)
        Me.LblDpA00.TabIndex = 2848
        Me.LblDpA00.Text = "土地"
        Me.LblDpA00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDtA00
        '
        Me.LblDtA00.BackColor = System.Drawing.Color.White
        Me.LblDtA00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA00.ForeColor = System.Drawing.Color.Green
        Me.LblDtA00.Location = New System.Drawing.Point(510, 83)
        Me.LblDtA00.Name = "LblDtA00"
        Me.LblDtA00.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA00.TabIndex = 2879
        Me.LblDtA00.Text = "999,999"
        Me.LblDtA00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtA01
        '
        Me.LblDtA01.BackColor = System.Drawing.Color.White
        Me.LblDtA01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA01.ForeColor = System.Drawing.Color.Green
        Me.LblDtA01.Location = New System.Drawing.Point(510, 110)
        Me.LblDtA01.Name = "LblDtA01"
        Me.LblDtA01.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA01.TabIndex = 2880
        Me.LblDtA01.Text = "999,999"
        Me.LblDtA01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtA02
        '
        Me.LblDtA02.BackColor = System.Drawing.Color.White
        Me.LblDtA02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA02.ForeColor = System.Drawing.Color.Green
        Me.LblDtA02.Location = New System.Drawing.Point(510, 137)
        Me.LblDtA02.Name = "LblDtA02"
        Me.LblDtA02.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA02.TabIndex = 2881
        Me.LblDtA02.Text = "999,999"
        Me.LblDtA02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtA03
        '
        Me.LblDtA03.BackColor = System.Drawing.Color.White
        Me.LblDtA03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA03.ForeColor = System.Drawing.Color.Green
        Me.LblDtA03.Location = New System.Drawing.Point(510, 164)
        Me.LblDtA03.Name = "LblDtA03"
        Me.LblDtA03.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA03.TabIndex = 2882
        Me.LblDtA03.Text = "999,999"
        Me.LblDtA03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtA04
        '
        Me.LblDtA04.BackColor = System.Drawing.Color.White
        Me.LblDtA04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA04.ForeColor = System.Drawing.Color.Green
        Me.LblDtA04.Location = New System.Drawing.Point(510, 191)
        Me.LblDtA04.Name = "LblDtA04"
        Me.LblDtA04.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA04.TabIndex = 2883
        Me.LblDtA04.Text = "999,999"
        Me.LblDtA04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.TxtDtB11)
        Me.Panel2.Controls.Add(Me.TxtDtA11)
        Me.Panel2.Controls.Add(Me.LblDtA11)
        Me.Panel2.Controls.Add(Me.LblBkB11)
        Me.Panel2.Controls.Add(Me.LblBkA11)
        Me.Panel2.Controls.Add(Me.TxtDtB10)
        Me.Panel2.Controls.Add(Me.TxtDtA10)
        Me.Panel2.Controls.Add(Me.LblDtA10)
        Me.Panel2.Controls.Add(Me.LblBkB10)
        Me.Panel2.Controls.Add(Me.LblBkA10)
        Me.Panel2.Controls.Add(Me.TxtDtB09)
        Me.Panel2.Controls.Add(Me.TxtDtA09)
        Me.Panel2.Controls.Add(Me.LblDtA09)
        Me.Panel2.Controls.Add(Me.LblBkB09)
        Me.Panel2.Controls.Add(Me.LblBkA09)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.TxtDtB08)
        Me.Panel2.Controls.Add(Me.TxtDtA08)
        Me.Panel2.Controls.Add(Me.LblDtA08)
        Me.Panel2.Controls.Add(Me.LblBkB08)
        Me.Panel2.Controls.Add(Me.LblBkA08)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.TxtDtB06)
        Me.Panel2.Controls.Add(Me.TxtDtA06)
        Me.Panel2.Controls.Add(Me.LblDtA06)
        Me.Panel2.Controls.Add(Me.LblBkB06)
        Me.Panel2.Controls.Add(Me.LblBkA06)
        Me.Panel2.Controls.Add(Me.TxtDtB07)
        Me.Panel2.Controls.Add(Me.TxtDtA07)
        Me.Panel2.Controls.Add(Me.LblDtA07)
        Me.Panel2.Controls.Add(Me.LblBkB07)
        Me.Panel2.Controls.Add(Me.LblBkA07)
        Me.Panel2.Controls.Add(Me.TxtDtB05)
        Me.Panel2.Controls.Add(Me.TxtDtA05)
        Me.Panel2.Controls.Add(Me.LblDtA05)
        Me.Panel2.Controls.Add(Me.LblBkB05)
        Me.Panel2.Controls.Add(Me.LblBkA05)
        Me.Panel2.Controls.Add(Me.TxtDtA00)
        Me.Panel2.Controls.Add(Me.TxtDtB04)
        Me.Panel2.Controls.Add(Me.TxtDtB03)
        Me.Panel2.Controls.Add(Me.TxtDtB02)
        Me.Panel2.Controls.Add(Me.TxtDtB01)
        Me.Panel2.Controls.Add(Me.TxtDtB00)
        Me.Panel2.Controls.Add(Me.TxtDtA04)
        Me.Panel2.Controls.Add(Me.TxtDtA03)
        Me.Panel2.Controls.Add(Me.TxtDtA02)
        Me.Panel2.Controls.Add(Me.TxtDtA01)
        Me.Panel2.Controls.Add(Me.LblDtA04)
        Me.Panel2.Controls.Add(Me.LblDtA03)
        Me.Panel2.Controls.Add(Me.LblDtA02)
        Me.Panel2.Controls.Add(Me.LblDtA01)
        Me.Panel2.Controls.Add(Me.LblDtA00)
        Me.Panel2.Controls.Add(Me.LblDpA00)
        Me.Panel2.Controls.Add(Me.LblBkB04)
        Me.Panel2.Controls.Add(Me.LblBkB03)
        Me.Panel2.Controls.Add(Me.LblBkB02)
        Me.Panel2.Controls.Add(Me.LblBkB01)
        Me.Panel2.Controls.Add(Me.LblBkB00)
        Me.Panel2.Controls.Add(Me.LblBkA04)
        Me.Panel2.Controls.Add(Me.LblBkA03)
        Me.Panel2.Controls.Add(Me.LblBkA02)
        Me.Panel2.Controls.Add(Me.LblBkA01)
        Me.Panel2.Controls.Add(Me.LblBkA00)
        Me.Panel2.Controls.Add(Me.LblDtB01)
        Me.Panel2.Controls.Add(Me.LblDtB00)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.LblDpA02)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.LblDpA01)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Location = New System.Drawing.Point(293, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 464)
        Me.Panel2.TabIndex = 2885
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Blue
        Me.Label42.Location = New System.Drawing.Point(73, 334)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(552, 21)
        Me.Label42.TabIndex = 2940
        Me.Label42.Text = "○現地調査"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.Location = New System.Drawing.Point(73, 37)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(552, 23)
        Me.Label41.TabIndex = 2939
        Me.Label41.Text = "○資料調査"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(510, 356)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(115, 23)
        Me.Label36.TabIndex = 2938
        Me.Label36.Text = "報　酬　額"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.Location = New System.Drawing.Point(396, 356)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(115, 23)
        Me.Label38.TabIndex = 2937
        Me.Label38.Text = "数　　量"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(282, 356)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(115, 23)
        Me.Label39.TabIndex = 2936
        Me.Label39.Text = "基 準 額"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(73, 356)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(210, 23)
        Me.Label40.TabIndex = 2935
        Me.Label40.Text = "作業区分"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDtB11
        '
        Me.TxtDtB11.BackColor = System.Drawing.Color.White
        Me.TxtDtB11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB11.Location = New System.Drawing.Point(419, 438)
        Me.TxtDtB11.MaxLength = 3
        Me.TxtDtB11.Name = "TxtDtB11"
        Me.TxtDtB11.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB11.TabIndex = 2933
        '
        'TxtDtA11
        '
        Me.TxtDtA11.BackColor = System.Drawing.Color.White
        Me.TxtDtA11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA11.Location = New System.Drawing.Point(305, 438)
        Me.TxtDtA11.MaxLength = 8
        Me.TxtDtA11.Name = "TxtDtA11"
        Me.TxtDtA11.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA11.TabIndex = 2932
        '
        'LblDtA11
        '
        Me.LblDtA11.BackColor = System.Drawing.Color.White
        Me.LblDtA11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA11.ForeColor = System.Drawing.Color.Green
        Me.LblDtA11.Location = New System.Drawing.Point(510, 432)
        Me.LblDtA11.Name = "LblDtA11"
        Me.LblDtA11.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA11.TabIndex = 2934
        Me.LblDtA11.Text = "999,999"
        Me.LblDtA11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBkB11
        '
        Me.LblBkB11.BackColor = System.Drawing.Color.White
        Me.LblBkB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB11.Location = New System.Drawing.Point(396, 432)
        Me.LblBkB11.Name = "LblBkB11"
        Me.LblBkB11.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB11.TabIndex = 2931
        Me.LblBkB11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA11
        '
        Me.LblBkA11.BackColor = System.Drawing.Color.White
        Me.LblBkA11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA11.Location = New System.Drawing.Point(282, 432)
        Me.LblBkA11.Name = "LblBkA11"
        Me.LblBkA11.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA11.TabIndex = 2930
        Me.LblBkA11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtB10
        '
        Me.TxtDtB10.BackColor = System.Drawing.Color.White
        Me.TxtDtB10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB10.Location = New System.Drawing.Point(419, 411)
        Me.TxtDtB10.MaxLength = 3
        Me.TxtDtB10.Name = "TxtDtB10"
        Me.TxtDtB10.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB10.TabIndex = 2928
        '
        'TxtDtA10
        '
        Me.TxtDtA10.BackColor = System.Drawing.Color.White
        Me.TxtDtA10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA10.Location = New System.Drawing.Point(305, 411)
        Me.TxtDtA10.MaxLength = 8
        Me.TxtDtA10.Name = "TxtDtA10"
        Me.TxtDtA10.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA10.TabIndex = 2927
        '
        'LblDtA10
        '
        Me.LblDtA10.BackColor = System.Drawing.Color.White
        Me.LblDtA10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA10.ForeColor = System.Drawing.Color.Green
        Me.LblDtA10.Location = New System.Drawing.Point(510, 405)
        Me.LblDtA10.Name = "LblDtA10"
        Me.LblDtA10.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA10.TabIndex = 2929
        Me.LblDtA10.Text = "999,999"
        Me.LblDtA10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBkB10
        '
        Me.LblBkB10.BackColor = System.Drawing.Color.White
        Me.LblBkB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB10.Location = New System.Drawing.Point(396, 405)
        Me.LblBkB10.Name = "LblBkB10"
        Me.LblBkB10.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB10.TabIndex = 2926
        Me.LblBkB10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA10
        '
        Me.LblBkA10.BackColor = System.Drawing.Color.White
        Me.LblBkA10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA10.Location = New System.Drawing.Point(282, 405)
        Me.LblBkA10.Name = "LblBkA10"
        Me.LblBkA10.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA10.TabIndex = 2925
        Me.LblBkA10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtB09
        '
        Me.TxtDtB09.BackColor = System.Drawing.Color.White
        Me.TxtDtB09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB09.Location = New System.Drawing.Point(419, 384)
        Me.TxtDtB09.MaxLength = 3
        Me.TxtDtB09.Name = "TxtDtB09"
        Me.TxtDtB09.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB09.TabIndex = 2923
        '
        'TxtDtA09
        '
        Me.TxtDtA09.BackColor = System.Drawing.Color.White
        Me.TxtDtA09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA09.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA09.Location = New System.Drawing.Point(305, 384)
        Me.TxtDtA09.MaxLength = 8
        Me.TxtDtA09.Name = "TxtDtA09"
        Me.TxtDtA09.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA09.TabIndex = 2922
        '
        'LblDtA09
        '
        Me.LblDtA09.BackColor = System.Drawing.Color.White
        Me.LblDtA09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA09.ForeColor = System.Drawing.Color.Green
        Me.LblDtA09.Location = New System.Drawing.Point(510, 378)
        Me.LblDtA09.Name = "LblDtA09"
        Me.LblDtA09.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA09.TabIndex = 2924
        Me.LblDtA09.Text = "999,999"
        Me.LblDtA09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBkB09
        '
        Me.LblBkB09.BackColor = System.Drawing.Color.White
        Me.LblBkB09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB09.Location = New System.Drawing.Point(396, 378)
        Me.LblBkB09.Name = "LblBkB09"
        Me.LblBkB09.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB09.TabIndex = 2921
        Me.LblBkB09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA09
        '
        Me.LblBkA09.BackColor = System.Drawing.Color.White
        Me.LblBkA09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA09.Location = New System.Drawing.Point(282, 378)
        Me.LblBkA09.Name = "LblBkA09"
        Me.LblBkA09.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA09.TabIndex = 2920
        Me.LblBkA09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(73, 432)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(210, 28)
        Me.Label19.TabIndex = 2919
        Me.Label19.Text = "受託内容・申請者本人確認"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(73, 405)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(210, 28)
        Me.Label18.TabIndex = 2918
        Me.Label18.Text = "基本三角点等現地踏査"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(73, 378)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(210, 28)
        Me.Label17.TabIndex = 2917
        Me.Label17.Text = "事前調査"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDtB08
        '
        Me.TxtDtB08.BackColor = System.Drawing.Color.White
        Me.TxtDtB08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB08.Location = New System.Drawing.Point(419, 305)
        Me.TxtDtB08.MaxLength = 3
        Me.TxtDtB08.Name = "TxtDtB08"
        Me.TxtDtB08.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB08.TabIndex = 2915
        '
        'TxtDtA08
        '
        Me.TxtDtA08.BackColor = System.Drawing.Color.White
        Me.TxtDtA08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA08.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA08.Location = New System.Drawing.Point(305, 305)
        Me.TxtDtA08.MaxLength = 8
        Me.TxtDtA08.Name = "TxtDtA08"
        Me.TxtDtA08.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA08.TabIndex = 2914
        '
        'LblDtA08
        '
        Me.LblDtA08.BackColor = System.Drawing.Color.White
        Me.LblDtA08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA08.ForeColor = System.Drawing.Color.Green
        Me.LblDtA08.Location = New System.Drawing.Point(510, 299)
        Me.LblDtA08.Name = "LblDtA08"
        Me.LblDtA08.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA08.TabIndex = 2916
        Me.LblDtA08.Text = "999,999"
        Me.LblDtA08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBkB08
        '
        Me.LblBkB08.BackColor = System.Drawing.Color.White
        Me.LblBkB08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB08.Location = New System.Drawing.Point(396, 299)
        Me.LblBkB08.Name = "LblBkB08"
        Me.LblBkB08.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB08.TabIndex = 2913
        Me.LblBkB08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA08
        '
        Me.LblBkA08.BackColor = System.Drawing.Color.White
        Me.LblBkA08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA08.Location = New System.Drawing.Point(282, 299)
        Me.LblBkA08.Name = "LblBkA08"
        Me.LblBkA08.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA08.TabIndex = 2912
        Me.LblBkA08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(73, 299)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(210, 28)
        Me.Label9.TabIndex = 2911
        Me.Label9.Text = "基本三角点等成果類"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(257, 218)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 28)
        Me.Label27.TabIndex = 2909
        Me.Label27.Text = "②"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(257, 191)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 28)
        Me.Label28.TabIndex = 2908
        Me.Label28.Text = "①"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(257, 164)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 28)
        Me.Label25.TabIndex = 2907
        Me.Label25.Text = "②"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(257, 137)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 28)
        Me.Label26.TabIndex = 2906
        Me.Label26.Text = "①"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(257, 110)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 28)
        Me.Label24.TabIndex = 2905
        Me.Label24.Text = "②"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(257, 83)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 28)
        Me.Label23.TabIndex = 2904
        Me.Label23.Text = "①"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDtB06
        '
        Me.TxtDtB06.BackColor = System.Drawing.Color.White
        Me.TxtDtB06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB06.Location = New System.Drawing.Point(419, 251)
        Me.TxtDtB06.MaxLength = 3
        Me.TxtDtB06.Name = "TxtDtB06"
        Me.TxtDtB06.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB06.TabIndex = 2902
        '
        'TxtDtA06
        '
        Me.TxtDtA06.BackColor = System.Drawing.Color.White
        Me.TxtDtA06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA06.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA06.Location = New System.Drawing.Point(305, 251)
        Me.TxtDtA06.MaxLength = 8
        Me.TxtDtA06.Name = "TxtDtA06"
        Me.TxtDtA06.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA06.TabIndex = 2901
        '
        'LblDtA06
        '
        Me.LblDtA06.BackColor = System.Drawing.Color.White
        Me.LblDtA06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA06.ForeColor = System.Drawing.Color.Green
        Me.LblDtA06.Location = New System.Drawing.Point(510, 245)
        Me.LblDtA06.Name = "LblDtA06"
        Me.LblDtA06.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA06.TabIndex = 2903
        Me.LblDtA06.Text = "999,999"
        Me.LblDtA06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBkB06
        '
        Me.LblBkB06.BackColor = System.Drawing.Color.White
        Me.LblBkB06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB06.Location = New System.Drawing.Point(396, 245)
        Me.LblBkB06.Name = "LblBkB06"
        Me.LblBkB06.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB06.TabIndex = 2900
        Me.LblBkB06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA06
        '
        Me.LblBkA06.BackColor = System.Drawing.Color.White
        Me.LblBkA06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA06.Location = New System.Drawing.Point(282, 245)
        Me.LblBkA06.Name = "LblBkA06"
        Me.LblBkA06.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA06.TabIndex = 2899
        Me.LblBkA06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtB07
        '
        Me.TxtDtB07.BackColor = System.Drawing.Color.White
        Me.TxtDtB07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB07.Location = New System.Drawing.Point(419, 278)
        Me.TxtDtB07.MaxLength = 3
        Me.TxtDtB07.Name = "TxtDtB07"
        Me.TxtDtB07.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB07.TabIndex = 2897
        '
        'TxtDtA07
        '
        Me.TxtDtA07.BackColor = System.Drawing.Color.White
        Me.TxtDtA07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA07.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA07.Location = New System.Drawing.Point(305, 278)
        Me.TxtDtA07.MaxLength = 8
        Me.TxtDtA07.Name = "TxtDtA07"
        Me.TxtDtA07.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA07.TabIndex = 2896
        '
        'LblDtA07
        '
        Me.LblDtA07.BackColor = System.Drawing.Color.White
        Me.LblDtA07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA07.ForeColor = System.Drawing.Color.Green
        Me.LblDtA07.Location = New System.Drawing.Point(510, 272)
        Me.LblDtA07.Name = "LblDtA07"
        Me.LblDtA07.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA07.TabIndex = 2898
        Me.LblDtA07.Text = "999,999"
        Me.LblDtA07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBkB07
        '
        Me.LblBkB07.BackColor = System.Drawing.Color.White
        Me.LblBkB07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB07.Location = New System.Drawing.Point(396, 272)
        Me.LblBkB07.Name = "LblBkB07"
        Me.LblBkB07.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB07.TabIndex = 2895
        Me.LblBkB07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA07
        '
        Me.LblBkA07.BackColor = System.Drawing.Color.White
        Me.LblBkA07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA07.Location = New System.Drawing.Point(282, 272)
        Me.LblBkA07.Name = "LblBkA07"
        Me.LblBkA07.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA07.TabIndex = 2894
        Me.LblBkA07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtB05
        '
        Me.TxtDtB05.BackColor = System.Drawing.Color.White
        Me.TxtDtB05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtB05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtB05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtB05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtB05.Location = New System.Drawing.Point(419, 224)
        Me.TxtDtB05.MaxLength = 3
        Me.TxtDtB05.Name = "TxtDtB05"
        Me.TxtDtB05.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtB05.TabIndex = 2887
        '
        'TxtDtA05
        '
        Me.TxtDtA05.BackColor = System.Drawing.Color.White
        Me.TxtDtA05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDtA05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDtA05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDtA05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDtA05.Location = New System.Drawing.Point(305, 224)
        Me.TxtDtA05.MaxLength = 8
        Me.TxtDtA05.Name = "TxtDtA05"
        Me.TxtDtA05.Size = New System.Drawing.Size(88, 16)
        Me.TxtDtA05.TabIndex = 2886
        '
        'LblDtA05
        '
        Me.LblDtA05.BackColor = System.Drawing.Color.White
        Me.LblDtA05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtA05.ForeColor = System.Drawing.Color.Green
        Me.LblDtA05.Location = New System.Drawing.Point(510, 218)
        Me.LblDtA05.Name = "LblDtA05"
        Me.LblDtA05.Size = New System.Drawing.Size(115, 28)
        Me.LblDtA05.TabIndex = 2888
        Me.LblDtA05.Text = "999,999"
        Me.LblDtA05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBkB05
        '
        Me.LblBkB05.BackColor = System.Drawing.Color.White
        Me.LblBkB05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkB05.Location = New System.Drawing.Point(396, 218)
        Me.LblBkB05.Name = "LblBkB05"
        Me.LblBkB05.Size = New System.Drawing.Size(115, 28)
        Me.LblBkB05.TabIndex = 2885
        Me.LblBkB05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBkA05
        '
        Me.LblBkA05.BackColor = System.Drawing.Color.White
        Me.LblBkA05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBkA05.Location = New System.Drawing.Point(282, 218)
        Me.LblBkA05.Name = "LblBkA05"
        Me.LblBkA05.Size = New System.Drawing.Size(115, 28)
        Me.LblBkA05.TabIndex = 2884
        Me.LblBkA05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(282, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(3, 493)
        Me.Label3.TabIndex = 2887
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
        Me.Panel1.TabIndex = 2888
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
        'TabControl2
        '
        Me.TabControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(290, 2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(678, 492)
        Me.TabControl2.TabIndex = 2886
        Me.TabControl2.TabStop = False
        '
        'NendoLbl
        '
        Me.NendoLbl.BackColor = System.Drawing.Color.Red
        Me.NendoLbl.ForeColor = System.Drawing.Color.White
        Me.NendoLbl.Location = New System.Drawing.Point(903, 9)
        Me.NendoLbl.Name = "NendoLbl"
        Me.NendoLbl.Size = New System.Drawing.Size(93, 18)
        Me.NendoLbl.TabIndex = 2890
        Me.NendoLbl.Text = "年度更新済"
        Me.NendoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NendoBak
        '
        Me.NendoBak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NendoBak.Location = New System.Drawing.Point(900, 6)
        Me.NendoBak.Name = "NendoBak"
        Me.NendoBak.Size = New System.Drawing.Size(101, 23)
        Me.NendoBak.TabIndex = 2891
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Label6)
        Me.PnlTop.Controls.Add(Me.NendoLbl)
        Me.PnlTop.Controls.Add(Me.Label4)
        Me.PnlTop.Controls.Add(Me.NendoBak)
        Me.PnlTop.Controls.Add(Me.LblDsp01)
        Me.PnlTop.Controls.Add(Me.Label8)
        Me.PnlTop.Controls.Add(Me.LblDsp00)
        Me.PnlTop.Controls.Add(Me.LblDsp02)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 58)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1008, 34)
        Me.PnlTop.TabIndex = 2892
        '
        'PnlBody
        '
        Me.PnlBody.AutoSize = True
        Me.PnlBody.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlBody.Controls.Add(Me.RyoukinControl1)
        Me.PnlBody.Controls.Add(Me.Panel2)
        Me.PnlBody.Controls.Add(Me.Label3)
        Me.PnlBody.Controls.Add(Me.TabControl2)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 92)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Padding = New System.Windows.Forms.Padding(12, 1, 0, 0)
        Me.PnlBody.Size = New System.Drawing.Size(1008, 498)
        Me.PnlBody.TabIndex = 2893
        '
        'RyoukinControl1
        '
        Me.RyoukinControl1.AutoSize = True
        Me.RyoukinControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RyoukinControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyoukinControl1.Location = New System.Drawing.Point(12, 2)
        Me.RyoukinControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.RyoukinControl1.Name = "RyoukinControl1"
        Me.RyoukinControl1.Size = New System.Drawing.Size(265, 492)
        Me.RyoukinControl1.TabIndex = 2891
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "事件簿入力（資料調査等）"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'TOTJB02F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1008, 689)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.TxtStr)
        Me.Controls.Add(Me.TxtKak)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 728)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "TOTJB02F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.PnlBody.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
    Friend WithEvents TxtStr As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtA04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtB04 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblBkA00 As System.Windows.Forms.Label
    Friend WithEvents LblBkA01 As System.Windows.Forms.Label
    Friend WithEvents LblBkA02 As System.Windows.Forms.Label
    Friend WithEvents LblBkA03 As System.Windows.Forms.Label
    Friend WithEvents LblBkA04 As System.Windows.Forms.Label
    Friend WithEvents LblBkB00 As System.Windows.Forms.Label
    Friend WithEvents LblBkB01 As System.Windows.Forms.Label
    Friend WithEvents LblBkB02 As System.Windows.Forms.Label
    Friend WithEvents LblBkB03 As System.Windows.Forms.Label
    Friend WithEvents LblBkB04 As System.Windows.Forms.Label
    Friend WithEvents LblDpA00 As System.Windows.Forms.Label
    Friend WithEvents LblDpA01 As System.Windows.Forms.Label
    Friend WithEvents LblDpA02 As System.Windows.Forms.Label
    Friend WithEvents LblDsp00 As System.Windows.Forms.Label
    Friend WithEvents LblDsp01 As System.Windows.Forms.Label
    Friend WithEvents LblDsp02 As System.Windows.Forms.Label
    Friend WithEvents LblDtA00 As System.Windows.Forms.Label
    Friend WithEvents LblDtA01 As System.Windows.Forms.Label
    Friend WithEvents LblDtA02 As System.Windows.Forms.Label
    Friend WithEvents LblDtA03 As System.Windows.Forms.Label
    Friend WithEvents LblDtA04 As System.Windows.Forms.Label
    Friend WithEvents LblDtB00 As System.Windows.Forms.Label
    Friend WithEvents LblDtB01 As System.Windows.Forms.Label
    Friend WithEvents LblFky0 As System.Windows.Forms.Label
    Friend WithEvents LblFky1 As System.Windows.Forms.Label
    Friend WithEvents LblFky10 As System.Windows.Forms.Label
    Friend WithEvents LblFky11 As System.Windows.Forms.Label
    Friend WithEvents LblFky2 As System.Windows.Forms.Label
    Friend WithEvents LblFky3 As System.Windows.Forms.Label
    Friend WithEvents LblFky4 As System.Windows.Forms.Label
    Friend WithEvents LblFky5 As System.Windows.Forms.Label
    Friend WithEvents LblFky6 As System.Windows.Forms.Label
    Friend WithEvents LblFky7 As System.Windows.Forms.Label
    Friend WithEvents LblFky8 As System.Windows.Forms.Label
    Friend WithEvents LblFky9 As System.Windows.Forms.Label
End Class
