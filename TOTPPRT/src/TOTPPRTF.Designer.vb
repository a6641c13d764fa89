<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TOTPPRTF
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOTPPRTF))
        Me.TxtKak = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblFky4 = New System.Windows.Forms.Label()
        Me.LblFky3 = New System.Windows.Forms.Label()
        Me.LblFky2 = New System.Windows.Forms.Label()
        Me.LblFky1 = New System.Windows.Forms.Label()
        Me.LblFky0 = New System.Windows.Forms.Label()
        Me.CmdFky0 = New System.Windows.Forms.Button()
        Me.CmdFky1 = New System.Windows.Forms.Button()
        Me.CmdFky2 = New System.Windows.Forms.Button()
        Me.CmdFky3 = New System.Windows.Forms.Button()
        Me.CmdFky4 = New System.Windows.Forms.Button()
        Me.LblMsg0 = New System.Windows.Forms.Label()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        Me.TxtPre = New System.Windows.Forms.TextBox()
        Me.TxtNxt = New System.Windows.Forms.TextBox()
        Me.SETPRT = New System.Windows.Forms.Label()
        Me.CmbDat00 = New System.Windows.Forms.ComboBox()
        Me.LblDat00 = New System.Windows.Forms.Label()
        Me.TxtDat02 = New System.Windows.Forms.TextBox()
        Me.LblSyr = New System.Windows.Forms.Label()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.LblDat01 = New System.Windows.Forms.Label()
        Me.LblDat02 = New System.Windows.Forms.Label()
        Me.LblDat03 = New System.Windows.Forms.Label()
        Me.TxtDat03 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDat09 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDat08 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtDat11 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtDat10 = New System.Windows.Forms.TextBox()
        Me.CmbDat02 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbDat03 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtDat17 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtDat16 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtDat15 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtDat14 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtDat07 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtDat06 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtDat05 = New System.Windows.Forms.TextBox()
        Me.TxtDat04 = New System.Windows.Forms.TextBox()
        Me.TxtDat20 = New System.Windows.Forms.TextBox()
        Me.TxtDat21 = New System.Windows.Forms.TextBox()
        Me.TxtDat00 = New System.Windows.Forms.TextBox()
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
        Me.BtnDtA00 = New System.Windows.Forms.Button()
        Me.BtnDtA01 = New System.Windows.Forms.Button()
        Me.BtnDtA02 = New System.Windows.Forms.Button()
        Me.BtnDtA03 = New System.Windows.Forms.Button()
        Me.BtnDtA04 = New System.Windows.Forms.Button()
        Me.BtnDtA05 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtDat01 = New System.Windows.Forms.TextBox()
        Me.CmbDat01 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtDat19 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtDat18 = New System.Windows.Forms.TextBox()
        Me.BtnDtA07 = New System.Windows.Forms.Button()
        Me.BtnDtA06 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtDat13 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtDat12 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtKak
        '
        Me.TxtKak.Location = New System.Drawing.Point(600, 460)
        Me.TxtKak.Name = "TxtKak"
        Me.TxtKak.Size = New System.Drawing.Size(20, 23)
        Me.TxtKak.TabIndex = 1161
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.LblFky4)
        Me.Panel1.Controls.Add(Me.LblFky3)
        Me.Panel1.Controls.Add(Me.LblFky2)
        Me.Panel1.Controls.Add(Me.LblFky1)
        Me.Panel1.Controls.Add(Me.LblFky0)
        Me.Panel1.Controls.Add(Me.CmdFky0)
        Me.Panel1.Controls.Add(Me.CmdFky1)
        Me.Panel1.Controls.Add(Me.CmdFky2)
        Me.Panel1.Controls.Add(Me.CmdFky3)
        Me.Panel1.Controls.Add(Me.CmdFky4)
        Me.Panel1.Controls.Add(Me.LblMsg0)
        Me.Panel1.Controls.Add(Me.LblMsg1)
        Me.Panel1.Controls.Add(Me.TxtPre)
        Me.Panel1.Controls.Add(Me.TxtNxt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 412)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(684, 99)
        Me.Panel1.TabIndex = 1162
        '
        'LblFky4
        '
        Me.LblFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky4.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky4.Location = New System.Drawing.Point(599, 53)
        Me.LblFky4.Name = "LblFky4"
        Me.LblFky4.Size = New System.Drawing.Size(70, 13)
        Me.LblFky4.TabIndex = 1122
        Me.LblFky4.Text = "F12"
        Me.LblFky4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFky3
        '
        Me.LblFky3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LblFky3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblFky3.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblFky3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFky3.Location = New System.Drawing.Point(256, 53)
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
        Me.LblFky2.Location = New System.Drawing.Point(176, 53)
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
        Me.LblFky1.Location = New System.Drawing.Point(96, 53)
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
        Me.LblFky0.Location = New System.Drawing.Point(16, 53)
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
        Me.CmdFky0.Location = New System.Drawing.Point(11, 49)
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
        Me.CmdFky1.Location = New System.Drawing.Point(91, 49)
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
        Me.CmdFky2.Location = New System.Drawing.Point(171, 49)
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
        Me.CmdFky3.Location = New System.Drawing.Point(251, 49)
        Me.CmdFky3.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky3.Name = "CmdFky3"
        Me.CmdFky3.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky3.TabIndex = 1116
        Me.CmdFky3.TabStop = False
        Me.CmdFky3.UseVisualStyleBackColor = False
        '
        'CmdFky4
        '
        Me.CmdFky4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdFky4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFky4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdFky4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdFky4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFky4.Location = New System.Drawing.Point(594, 49)
        Me.CmdFky4.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdFky4.Name = "CmdFky4"
        Me.CmdFky4.Size = New System.Drawing.Size(80, 40)
        Me.CmdFky4.TabIndex = 1117
        Me.CmdFky4.TabStop = False
        Me.CmdFky4.UseVisualStyleBackColor = False
        '
        'LblMsg0
        '
        Me.LblMsg0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMsg0.Location = New System.Drawing.Point(11, 25)
        Me.LblMsg0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg0.Name = "LblMsg0"
        Me.LblMsg0.Size = New System.Drawing.Size(662, 20)
        Me.LblMsg0.TabIndex = 1095
        Me.LblMsg0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMsg1
        '
        Me.LblMsg1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblMsg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMsg1.ForeColor = System.Drawing.Color.Red
        Me.LblMsg1.Location = New System.Drawing.Point(11, 5)
        Me.LblMsg1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(662, 20)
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
        'TxtNxt
        '
        Me.TxtNxt.Location = New System.Drawing.Point(3, 120)
        Me.TxtNxt.Name = "TxtNxt"
        Me.TxtNxt.Size = New System.Drawing.Size(20, 23)
        Me.TxtNxt.TabIndex = 1081
        '
        'SETPRT
        '
        Me.SETPRT.Image = CType(resources.GetObject("SETPRT.Image"), System.Drawing.Image)
        Me.SETPRT.Location = New System.Drawing.Point(639, 61)
        Me.SETPRT.Name = "SETPRT"
        Me.SETPRT.Size = New System.Drawing.Size(32, 32)
        Me.SETPRT.TabIndex = 1192
        '
        'CmbDat00
        '
        Me.CmbDat00.BackColor = System.Drawing.Color.White
        Me.CmbDat00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbDat00.FormattingEnabled = True
        Me.CmbDat00.IntegralHeight = False
        Me.CmbDat00.Location = New System.Drawing.Point(185, 81)
        Me.CmbDat00.MaxDropDownItems = 10
        Me.CmbDat00.Name = "CmbDat00"
        Me.CmbDat00.Size = New System.Drawing.Size(175, 24)
        Me.CmbDat00.TabIndex = 1194
        Me.CmbDat00.TabStop = False
        '
        'LblDat00
        '
        Me.LblDat00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDat00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat00.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDat00.ForeColor = System.Drawing.Color.Blue
        Me.LblDat00.Location = New System.Drawing.Point(45, 81)
        Me.LblDat00.Name = "LblDat00"
        Me.LblDat00.Size = New System.Drawing.Size(119, 23)
        Me.LblDat00.TabIndex = 1193
        Me.LblDat00.Text = "印 刷 区 分"
        Me.LblDat00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat02
        '
        Me.TxtDat02.BackColor = System.Drawing.Color.White
        Me.TxtDat02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat02.Location = New System.Drawing.Point(182, 141)
        Me.TxtDat02.MaxLength = 4
        Me.TxtDat02.Name = "TxtDat02"
        Me.TxtDat02.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat02.TabIndex = 1196
        '
        'LblSyr
        '
        Me.LblSyr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSyr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSyr.Location = New System.Drawing.Point(559, 70)
        Me.LblSyr.Name = "LblSyr"
        Me.LblSyr.Size = New System.Drawing.Size(74, 23)
        Me.LblSyr.TabIndex = 1202
        Me.LblSyr.Text = "A4横"
        Me.LblSyr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "管 理 表 印 刷"
        Me.HeaderControl1.IsVisibleAccountBtn = False
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(684, 58)
        Me.HeaderControl1.TabIndex = 1261
        Me.HeaderControl1.TabStop = False
        '
        'LblDat01
        '
        Me.LblDat01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDat01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDat01.ForeColor = System.Drawing.Color.Blue
        Me.LblDat01.Location = New System.Drawing.Point(45, 195)
        Me.LblDat01.Name = "LblDat01"
        Me.LblDat01.Size = New System.Drawing.Size(84, 47)
        Me.LblDat01.TabIndex = 1201
        Me.LblDat01.Text = "受託日付"
        Me.LblDat01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDat02
        '
        Me.LblDat02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDat02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.LblDat02.ForeColor = System.Drawing.Color.Blue
        Me.LblDat02.Location = New System.Drawing.Point(131, 195)
        Me.LblDat02.Name = "LblDat02"
        Me.LblDat02.Size = New System.Drawing.Size(48, 23)
        Me.LblDat02.TabIndex = 1195
        Me.LblDat02.Text = "開始"
        Me.LblDat02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDat03
        '
        Me.LblDat03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDat03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDat03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.LblDat03.ForeColor = System.Drawing.Color.Blue
        Me.LblDat03.Location = New System.Drawing.Point(131, 219)
        Me.LblDat03.Name = "LblDat03"
        Me.LblDat03.Size = New System.Drawing.Size(48, 23)
        Me.LblDat03.TabIndex = 1198
        Me.LblDat03.Text = "終了"
        Me.LblDat03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat03
        '
        Me.TxtDat03.BackColor = System.Drawing.Color.White
        Me.TxtDat03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat03.Location = New System.Drawing.Point(244, 141)
        Me.TxtDat03.MaxLength = 5
        Me.TxtDat03.Name = "TxtDat03"
        Me.TxtDat03.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat03.TabIndex = 1199
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(45, 249)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 47)
        Me.Label1.TabIndex = 1208
        Me.Label1.Text = "申請日付"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat09
        '
        Me.TxtDat09.BackColor = System.Drawing.Color.White
        Me.TxtDat09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat09.Location = New System.Drawing.Point(182, 273)
        Me.TxtDat09.MaxLength = 8
        Me.TxtDat09.Name = "TxtDat09"
        Me.TxtDat09.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat09.TabIndex = 1207
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(131, 273)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 23)
        Me.Label2.TabIndex = 1206
        Me.Label2.Text = "終了"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(131, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 1204
        Me.Label3.Text = "開始"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat08
        '
        Me.TxtDat08.BackColor = System.Drawing.Color.White
        Me.TxtDat08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat08.Location = New System.Drawing.Point(182, 249)
        Me.TxtDat08.MaxLength = 8
        Me.TxtDat08.Name = "TxtDat08"
        Me.TxtDat08.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat08.TabIndex = 1205
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(45, 303)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 47)
        Me.Label4.TabIndex = 1213
        Me.Label4.Text = "請求日付"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat11
        '
        Me.TxtDat11.BackColor = System.Drawing.Color.White
        Me.TxtDat11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat11.Location = New System.Drawing.Point(182, 327)
        Me.TxtDat11.MaxLength = 8
        Me.TxtDat11.Name = "TxtDat11"
        Me.TxtDat11.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat11.TabIndex = 1212
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(131, 327)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 1211
        Me.Label5.Text = "終了"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(131, 303)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 23)
        Me.Label6.TabIndex = 1209
        Me.Label6.Text = "開始"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat10
        '
        Me.TxtDat10.BackColor = System.Drawing.Color.White
        Me.TxtDat10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat10.Location = New System.Drawing.Point(182, 303)
        Me.TxtDat10.MaxLength = 8
        Me.TxtDat10.Name = "TxtDat10"
        Me.TxtDat10.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat10.TabIndex = 1210
        '
        'CmbDat02
        '
        Me.CmbDat02.BackColor = System.Drawing.Color.White
        Me.CmbDat02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbDat02.FormattingEnabled = True
        Me.CmbDat02.IntegralHeight = False
        Me.CmbDat02.Location = New System.Drawing.Point(557, 357)
        Me.CmbDat02.MaxDropDownItems = 10
        Me.CmbDat02.Name = "CmbDat02"
        Me.CmbDat02.Size = New System.Drawing.Size(82, 24)
        Me.CmbDat02.TabIndex = 1215
        Me.CmbDat02.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(402, 357)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 23)
        Me.Label7.TabIndex = 1214
        Me.Label7.Text = "報 酬 区 分"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbDat03
        '
        Me.CmbDat03.BackColor = System.Drawing.Color.White
        Me.CmbDat03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbDat03.FormattingEnabled = True
        Me.CmbDat03.IntegralHeight = False
        Me.CmbDat03.Location = New System.Drawing.Point(557, 381)
        Me.CmbDat03.MaxDropDownItems = 10
        Me.CmbDat03.Name = "CmbDat03"
        Me.CmbDat03.Size = New System.Drawing.Size(82, 24)
        Me.CmbDat03.TabIndex = 1217
        Me.CmbDat03.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(402, 381)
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
        Me.Label9.Location = New System.Drawing.Point(402, 249)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 47)
        Me.Label9.TabIndex = 1222
        Me.Label9.Text = "紹介者 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 コード"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat17
        '
        Me.TxtDat17.BackColor = System.Drawing.Color.White
        Me.TxtDat17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat17.Location = New System.Drawing.Point(539, 273)
        Me.TxtDat17.MaxLength = 5
        Me.TxtDat17.Name = "TxtDat17"
        Me.TxtDat17.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat17.TabIndex = 1221
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(488, 273)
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
        Me.Label11.Location = New System.Drawing.Point(488, 249)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 23)
        Me.Label11.TabIndex = 1218
        Me.Label11.Text = "開始"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat16
        '
        Me.TxtDat16.BackColor = System.Drawing.Color.White
        Me.TxtDat16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat16.Location = New System.Drawing.Point(539, 249)
        Me.TxtDat16.MaxLength = 5
        Me.TxtDat16.Name = "TxtDat16"
        Me.TxtDat16.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat16.TabIndex = 1219
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(402, 195)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 47)
        Me.Label12.TabIndex = 1227
        Me.Label12.Text = "集計" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 コード"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat15
        '
        Me.TxtDat15.BackColor = System.Drawing.Color.White
        Me.TxtDat15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat15.Location = New System.Drawing.Point(539, 219)
        Me.TxtDat15.MaxLength = 2
        Me.TxtDat15.Name = "TxtDat15"
        Me.TxtDat15.Size = New System.Drawing.Size(24, 23)
        Me.TxtDat15.TabIndex = 1226
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(488, 219)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 23)
        Me.Label13.TabIndex = 1225
        Me.Label13.Text = "終了"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(488, 195)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 23)
        Me.Label14.TabIndex = 1223
        Me.Label14.Text = "開始"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat14
        '
        Me.TxtDat14.BackColor = System.Drawing.Color.White
        Me.TxtDat14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat14.Location = New System.Drawing.Point(539, 195)
        Me.TxtDat14.MaxLength = 2
        Me.TxtDat14.Name = "TxtDat14"
        Me.TxtDat14.Size = New System.Drawing.Size(24, 23)
        Me.TxtDat14.TabIndex = 1224
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(45, 141)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 47)
        Me.Label15.TabIndex = 1232
        Me.Label15.Text = "受付番号"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat07
        '
        Me.TxtDat07.BackColor = System.Drawing.Color.White
        Me.TxtDat07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat07.Location = New System.Drawing.Point(182, 219)
        Me.TxtDat07.MaxLength = 8
        Me.TxtDat07.Name = "TxtDat07"
        Me.TxtDat07.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat07.TabIndex = 1231
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(131, 165)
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
        Me.Label17.Location = New System.Drawing.Point(131, 141)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 23)
        Me.Label17.TabIndex = 1228
        Me.Label17.Text = "開始"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat06
        '
        Me.TxtDat06.BackColor = System.Drawing.Color.White
        Me.TxtDat06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat06.Location = New System.Drawing.Point(182, 195)
        Me.TxtDat06.MaxLength = 8
        Me.TxtDat06.Name = "TxtDat06"
        Me.TxtDat06.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat06.TabIndex = 1229
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(223, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 1233
        Me.Label18.Text = "－"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(223, 168)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 1236
        Me.Label19.Text = "－"
        '
        'TxtDat05
        '
        Me.TxtDat05.BackColor = System.Drawing.Color.White
        Me.TxtDat05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat05.Location = New System.Drawing.Point(244, 165)
        Me.TxtDat05.MaxLength = 5
        Me.TxtDat05.Name = "TxtDat05"
        Me.TxtDat05.Size = New System.Drawing.Size(48, 23)
        Me.TxtDat05.TabIndex = 1235
        '
        'TxtDat04
        '
        Me.TxtDat04.BackColor = System.Drawing.Color.White
        Me.TxtDat04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat04.Location = New System.Drawing.Point(182, 165)
        Me.TxtDat04.MaxLength = 4
        Me.TxtDat04.Name = "TxtDat04"
        Me.TxtDat04.Size = New System.Drawing.Size(40, 23)
        Me.TxtDat04.TabIndex = 1234
        '
        'TxtDat20
        '
        Me.TxtDat20.Location = New System.Drawing.Point(539, 357)
        Me.TxtDat20.MaxLength = 1
        Me.TxtDat20.Name = "TxtDat20"
        Me.TxtDat20.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat20.TabIndex = 1237
        '
        'TxtDat21
        '
        Me.TxtDat21.Location = New System.Drawing.Point(539, 381)
        Me.TxtDat21.MaxLength = 1
        Me.TxtDat21.Name = "TxtDat21"
        Me.TxtDat21.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat21.TabIndex = 1238
        '
        'TxtDat00
        '
        Me.TxtDat00.Location = New System.Drawing.Point(167, 81)
        Me.TxtDat00.MaxLength = 1
        Me.TxtDat00.Name = "TxtDat00"
        Me.TxtDat00.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat00.TabIndex = 1239
        '
        'LblDsp00
        '
        Me.LblDsp00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDsp00.Location = New System.Drawing.Point(402, 147)
        Me.LblDsp00.Name = "LblDsp00"
        Me.LblDsp00.Size = New System.Drawing.Size(194, 20)
        Me.LblDsp00.TabIndex = 1258
        '
        'BtnDat07
        '
        Me.BtnDat07.BackColor = System.Drawing.Color.White
        Me.BtnDat07.Location = New System.Drawing.Point(571, 117)
        Me.BtnDat07.Name = "BtnDat07"
        Me.BtnDat07.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat07.TabIndex = 1257
        Me.BtnDat07.TabStop = False
        Me.BtnDat07.UseVisualStyleBackColor = False
        '
        'BtnDat06
        '
        Me.BtnDat06.BackColor = System.Drawing.Color.Gainsboro
        Me.BtnDat06.Location = New System.Drawing.Point(547, 117)
        Me.BtnDat06.Name = "BtnDat06"
        Me.BtnDat06.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat06.TabIndex = 1256
        Me.BtnDat06.TabStop = False
        Me.BtnDat06.UseVisualStyleBackColor = False
        '
        'BtnDat05
        '
        Me.BtnDat05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.BtnDat05.Location = New System.Drawing.Point(523, 117)
        Me.BtnDat05.Name = "BtnDat05"
        Me.BtnDat05.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat05.TabIndex = 1255
        Me.BtnDat05.TabStop = False
        Me.BtnDat05.UseVisualStyleBackColor = False
        '
        'BtnDat04
        '
        Me.BtnDat04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDat04.Location = New System.Drawing.Point(499, 117)
        Me.BtnDat04.Name = "BtnDat04"
        Me.BtnDat04.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat04.TabIndex = 1254
        Me.BtnDat04.TabStop = False
        Me.BtnDat04.UseVisualStyleBackColor = False
        '
        'BtnDat03
        '
        Me.BtnDat03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnDat03.Location = New System.Drawing.Point(475, 117)
        Me.BtnDat03.Name = "BtnDat03"
        Me.BtnDat03.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat03.TabIndex = 1253
        Me.BtnDat03.TabStop = False
        Me.BtnDat03.UseVisualStyleBackColor = False
        '
        'BtnDat02
        '
        Me.BtnDat02.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnDat02.Location = New System.Drawing.Point(451, 117)
        Me.BtnDat02.Name = "BtnDat02"
        Me.BtnDat02.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat02.TabIndex = 1252
        Me.BtnDat02.TabStop = False
        Me.BtnDat02.UseVisualStyleBackColor = False
        '
        'BtnDat01
        '
        Me.BtnDat01.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDat01.Location = New System.Drawing.Point(427, 117)
        Me.BtnDat01.Name = "BtnDat01"
        Me.BtnDat01.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat01.TabIndex = 1251
        Me.BtnDat01.TabStop = False
        Me.BtnDat01.UseVisualStyleBackColor = False
        '
        'BtnDat00
        '
        Me.BtnDat00.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDat00.Location = New System.Drawing.Point(403, 117)
        Me.BtnDat00.Name = "BtnDat00"
        Me.BtnDat00.Size = New System.Drawing.Size(23, 23)
        Me.BtnDat00.TabIndex = 1250
        Me.BtnDat00.TabStop = False
        Me.BtnDat00.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(402, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(194, 47)
        Me.Label21.TabIndex = 1259
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(405, 95)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 16)
        Me.Label20.TabIndex = 1260
        Me.Label20.Text = "網掛け色指定"
        '
        'BtnDtA00
        '
        Me.BtnDtA00.AccessibleDescription = ""
        Me.BtnDtA00.Image = CType(resources.GetObject("BtnDtA00.Image"), System.Drawing.Image)
        Me.BtnDtA00.Location = New System.Drawing.Point(271, 195)
        Me.BtnDtA00.Name = "BtnDtA00"
        Me.BtnDtA00.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA00.TabIndex = 2825
        Me.BtnDtA00.TabStop = False
        Me.BtnDtA00.UseVisualStyleBackColor = True
        '
        'BtnDtA01
        '
        Me.BtnDtA01.AccessibleDescription = ""
        Me.BtnDtA01.Image = CType(resources.GetObject("BtnDtA01.Image"), System.Drawing.Image)
        Me.BtnDtA01.Location = New System.Drawing.Point(271, 219)
        Me.BtnDtA01.Name = "BtnDtA01"
        Me.BtnDtA01.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA01.TabIndex = 2826
        Me.BtnDtA01.TabStop = False
        Me.BtnDtA01.UseVisualStyleBackColor = True
        '
        'BtnDtA02
        '
        Me.BtnDtA02.AccessibleDescription = ""
        Me.BtnDtA02.Image = CType(resources.GetObject("BtnDtA02.Image"), System.Drawing.Image)
        Me.BtnDtA02.Location = New System.Drawing.Point(271, 249)
        Me.BtnDtA02.Name = "BtnDtA02"
        Me.BtnDtA02.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA02.TabIndex = 2827
        Me.BtnDtA02.TabStop = False
        Me.BtnDtA02.UseVisualStyleBackColor = True
        '
        'BtnDtA03
        '
        Me.BtnDtA03.AccessibleDescription = ""
        Me.BtnDtA03.Image = CType(resources.GetObject("BtnDtA03.Image"), System.Drawing.Image)
        Me.BtnDtA03.Location = New System.Drawing.Point(271, 273)
        Me.BtnDtA03.Name = "BtnDtA03"
        Me.BtnDtA03.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA03.TabIndex = 2828
        Me.BtnDtA03.TabStop = False
        Me.BtnDtA03.UseVisualStyleBackColor = True
        '
        'BtnDtA04
        '
        Me.BtnDtA04.AccessibleDescription = ""
        Me.BtnDtA04.Image = CType(resources.GetObject("BtnDtA04.Image"), System.Drawing.Image)
        Me.BtnDtA04.Location = New System.Drawing.Point(271, 303)
        Me.BtnDtA04.Name = "BtnDtA04"
        Me.BtnDtA04.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA04.TabIndex = 2829
        Me.BtnDtA04.TabStop = False
        Me.BtnDtA04.UseVisualStyleBackColor = True
        '
        'BtnDtA05
        '
        Me.BtnDtA05.AccessibleDescription = ""
        Me.BtnDtA05.Image = CType(resources.GetObject("BtnDtA05.Image"), System.Drawing.Image)
        Me.BtnDtA05.Location = New System.Drawing.Point(271, 327)
        Me.BtnDtA05.Name = "BtnDtA05"
        Me.BtnDtA05.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA05.TabIndex = 2830
        Me.BtnDtA05.TabStop = False
        Me.BtnDtA05.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        '
        'TxtDat01
        '
        Me.TxtDat01.Location = New System.Drawing.Point(167, 111)
        Me.TxtDat01.MaxLength = 1
        Me.TxtDat01.Name = "TxtDat01"
        Me.TxtDat01.Size = New System.Drawing.Size(16, 23)
        Me.TxtDat01.TabIndex = 2834
        '
        'CmbDat01
        '
        Me.CmbDat01.BackColor = System.Drawing.Color.White
        Me.CmbDat01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDat01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbDat01.FormattingEnabled = True
        Me.CmbDat01.IntegralHeight = False
        Me.CmbDat01.Location = New System.Drawing.Point(185, 111)
        Me.CmbDat01.MaxDropDownItems = 10
        Me.CmbDat01.Name = "CmbDat01"
        Me.CmbDat01.Size = New System.Drawing.Size(175, 24)
        Me.CmbDat01.TabIndex = 2833
        Me.CmbDat01.TabStop = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(45, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(119, 23)
        Me.Label22.TabIndex = 2832
        Me.Label22.Text = "印　刷　順"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(402, 303)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 47)
        Me.Label23.TabIndex = 2839
        Me.Label23.Text = "差出人 　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 コード"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDat19
        '
        Me.TxtDat19.BackColor = System.Drawing.Color.White
        Me.TxtDat19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat19.Location = New System.Drawing.Point(539, 327)
        Me.TxtDat19.MaxLength = 2
        Me.TxtDat19.Name = "TxtDat19"
        Me.TxtDat19.Size = New System.Drawing.Size(24, 23)
        Me.TxtDat19.TabIndex = 2838
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(488, 327)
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
        Me.Label25.Location = New System.Drawing.Point(488, 303)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 23)
        Me.Label25.TabIndex = 2835
        Me.Label25.Text = "開始"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat18
        '
        Me.TxtDat18.BackColor = System.Drawing.Color.White
        Me.TxtDat18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat18.Location = New System.Drawing.Point(539, 303)
        Me.TxtDat18.MaxLength = 2
        Me.TxtDat18.Name = "TxtDat18"
        Me.TxtDat18.Size = New System.Drawing.Size(24, 23)
        Me.TxtDat18.TabIndex = 2836
        '
        'BtnDtA07
        '
        Me.BtnDtA07.AccessibleDescription = ""
        Me.BtnDtA07.Image = CType(resources.GetObject("BtnDtA07.Image"), System.Drawing.Image)
        Me.BtnDtA07.Location = New System.Drawing.Point(271, 381)
        Me.BtnDtA07.Name = "BtnDtA07"
        Me.BtnDtA07.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA07.TabIndex = 2846
        Me.BtnDtA07.TabStop = False
        Me.BtnDtA07.UseVisualStyleBackColor = True
        '
        'BtnDtA06
        '
        Me.BtnDtA06.AccessibleDescription = ""
        Me.BtnDtA06.Image = CType(resources.GetObject("BtnDtA06.Image"), System.Drawing.Image)
        Me.BtnDtA06.Location = New System.Drawing.Point(271, 357)
        Me.BtnDtA06.Name = "BtnDtA06"
        Me.BtnDtA06.Size = New System.Drawing.Size(23, 23)
        Me.BtnDtA06.TabIndex = 2845
        Me.BtnDtA06.TabStop = False
        Me.BtnDtA06.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(45, 357)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 47)
        Me.Label26.TabIndex = 2844
        Me.Label26.Text = "代受日付"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat13
        '
        Me.TxtDat13.BackColor = System.Drawing.Color.White
        Me.TxtDat13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat13.Location = New System.Drawing.Point(182, 381)
        Me.TxtDat13.MaxLength = 8
        Me.TxtDat13.Name = "TxtDat13"
        Me.TxtDat13.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat13.TabIndex = 2843
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(131, 381)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 23)
        Me.Label27.TabIndex = 2842
        Me.Label27.Text = "終了"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(131, 357)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 23)
        Me.Label28.TabIndex = 2840
        Me.Label28.Text = "開始"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDat12
        '
        Me.TxtDat12.BackColor = System.Drawing.Color.White
        Me.TxtDat12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtDat12.Location = New System.Drawing.Point(182, 357)
        Me.TxtDat12.MaxLength = 8
        Me.TxtDat12.Name = "TxtDat12"
        Me.TxtDat12.Size = New System.Drawing.Size(88, 23)
        Me.TxtDat12.TabIndex = 2841
        '
        'TOTPPRTF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(684, 511)
        Me.Controls.Add(Me.BtnDtA07)
        Me.Controls.Add(Me.BtnDtA06)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TxtDat13)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TxtDat12)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TxtDat19)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TxtDat18)
        Me.Controls.Add(Me.TxtDat01)
        Me.Controls.Add(Me.CmbDat01)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.BtnDtA05)
        Me.Controls.Add(Me.BtnDtA04)
        Me.Controls.Add(Me.BtnDtA03)
        Me.Controls.Add(Me.BtnDtA02)
        Me.Controls.Add(Me.BtnDtA01)
        Me.Controls.Add(Me.BtnDtA00)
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
        Me.Controls.Add(Me.TxtDat00)
        Me.Controls.Add(Me.TxtDat21)
        Me.Controls.Add(Me.TxtDat20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TxtDat05)
        Me.Controls.Add(Me.TxtDat04)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtDat07)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TxtDat06)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtDat15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TxtDat14)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtDat17)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtDat16)
        Me.Controls.Add(Me.CmbDat03)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CmbDat02)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtDat11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtDat10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtDat09)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtDat08)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Controls.Add(Me.LblSyr)
        Me.Controls.Add(Me.LblDat01)
        Me.Controls.Add(Me.TxtDat03)
        Me.Controls.Add(Me.LblDat03)
        Me.Controls.Add(Me.LblDat02)
        Me.Controls.Add(Me.TxtDat02)
        Me.Controls.Add(Me.CmbDat00)
        Me.Controls.Add(Me.LblDat00)
        Me.Controls.Add(Me.SETPRT)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TxtKak)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 550)
        Me.MinimumSize = New System.Drawing.Size(700, 550)
        Me.Name = "TOTPPRTF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算｢福太郎NEO｣"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtKak As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblMsg0 As System.Windows.Forms.Label
    Friend WithEvents LblMsg1 As System.Windows.Forms.Label
    Friend WithEvents TxtPre As System.Windows.Forms.TextBox
    Friend WithEvents TxtNxt As System.Windows.Forms.TextBox
    Friend WithEvents SETPRT As System.Windows.Forms.Label
    Friend WithEvents CmbDat00 As System.Windows.Forms.ComboBox
    Friend WithEvents LblDat00 As System.Windows.Forms.Label
    Friend WithEvents TxtDat02 As System.Windows.Forms.TextBox
    Friend WithEvents LblSyr As System.Windows.Forms.Label
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
    Friend WithEvents LblDat01 As System.Windows.Forms.Label
    Friend WithEvents LblDat02 As System.Windows.Forms.Label
    Friend WithEvents LblDat03 As System.Windows.Forms.Label
    Friend WithEvents TxtDat03 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtDat09 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtDat08 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtDat11 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtDat10 As System.Windows.Forms.TextBox
    Friend WithEvents CmbDat02 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbDat03 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtDat17 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtDat16 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtDat15 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtDat14 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtDat07 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtDat06 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtDat05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat20 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat21 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat00 As System.Windows.Forms.TextBox
    Friend WithEvents LblDsp00 As System.Windows.Forms.Label
    Friend WithEvents BtnDat07 As System.Windows.Forms.Button
    Friend WithEvents BtnDat06 As System.Windows.Forms.Button
    Friend WithEvents BtnDat05 As System.Windows.Forms.Button
    Friend WithEvents BtnDat04 As System.Windows.Forms.Button
    Friend WithEvents BtnDat03 As System.Windows.Forms.Button
    Friend WithEvents BtnDat02 As System.Windows.Forms.Button
    Friend WithEvents BtnDat01 As System.Windows.Forms.Button
    Friend WithEvents BtnDat00 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblFky4 As System.Windows.Forms.Label
    Friend WithEvents LblFky3 As System.Windows.Forms.Label
    Friend WithEvents LblFky2 As System.Windows.Forms.Label
    Friend WithEvents LblFky1 As System.Windows.Forms.Label
    Friend WithEvents LblFky0 As System.Windows.Forms.Label
    Friend WithEvents CmdFky0 As System.Windows.Forms.Button
    Friend WithEvents CmdFky1 As System.Windows.Forms.Button
    Friend WithEvents CmdFky2 As System.Windows.Forms.Button
    Friend WithEvents CmdFky3 As System.Windows.Forms.Button
    Friend WithEvents CmdFky4 As System.Windows.Forms.Button
    Friend WithEvents BtnDtA00 As System.Windows.Forms.Button
    Friend WithEvents BtnDtA01 As System.Windows.Forms.Button
    Friend WithEvents BtnDtA02 As System.Windows.Forms.Button
    Friend WithEvents BtnDtA03 As System.Windows.Forms.Button
    Friend WithEvents BtnDtA04 As System.Windows.Forms.Button
    Friend WithEvents BtnDtA05 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TxtDat01 As System.Windows.Forms.TextBox
    Friend WithEvents CmbDat01 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtDat19 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtDat18 As System.Windows.Forms.TextBox
    Friend WithEvents BtnDtA07 As System.Windows.Forms.Button
    Friend WithEvents BtnDtA06 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtDat13 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TxtDat12 As System.Windows.Forms.TextBox

End Class
