<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WELDETIAF
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WELDETIAF))
        Me.CmdMnu0 = New System.Windows.Forms.Button()
        Me.PanelS = New System.Windows.Forms.Panel()
        Me.CmdQuit = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblZALBEFEN3 = New System.Windows.Forms.Label()
        Me.LblZALBEFEN2 = New System.Windows.Forms.Label()
        Me.LblZALBEFEN1 = New System.Windows.Forms.Label()
        Me.LblZALBEFEN0 = New System.Windows.Forms.Label()
        Me.CmdPrg0 = New System.Windows.Forms.Button()
        Me.CmdPrg1 = New System.Windows.Forms.Button()
        Me.CmdPrg2 = New System.Windows.Forms.Button()
        Me.CmdPrg3 = New System.Windows.Forms.Button()
        Me.CmdPrg4 = New System.Windows.Forms.Button()
        Me.CmdPrg5 = New System.Windows.Forms.Button()
        Me.CmdPrg6 = New System.Windows.Forms.Button()
        Me.PanelN = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.CmdPrg7 = New System.Windows.Forms.Button()
        Me.CmdPrg8 = New System.Windows.Forms.Button()
        Me.CmdPrg9 = New System.Windows.Forms.Button()
        Me.CmdPrg10 = New System.Windows.Forms.Button()
        Me.CmdPrg11 = New System.Windows.Forms.Button()
        Me.TxtStr = New System.Windows.Forms.TextBox()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.PanelP = New System.Windows.Forms.Panel()
        Me.PanelW = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HeaderControl1 = New PELROTEC.HeaderControl()
        Me.PanelS.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelN.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.PanelP.SuspendLayout()
        Me.PanelW.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdMnu0
        '
        Me.CmdMnu0.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CmdMnu0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdMnu0.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdMnu0.Location = New System.Drawing.Point(0, 0)
        Me.CmdMnu0.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.CmdMnu0.Name = "CmdMnu0"
        Me.CmdMnu0.Size = New System.Drawing.Size(190, 40)
        Me.CmdMnu0.TabIndex = 9
        Me.CmdMnu0.UseVisualStyleBackColor = True
        '
        'PanelS
        '
        Me.PanelS.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelS.Controls.Add(Me.CmdQuit)
        Me.PanelS.Controls.Add(Me.PictureBox1)
        Me.PanelS.Controls.Add(Me.LblZALBEFEN3)
        Me.PanelS.Controls.Add(Me.LblZALBEFEN2)
        Me.PanelS.Controls.Add(Me.LblZALBEFEN1)
        Me.PanelS.Controls.Add(Me.LblZALBEFEN0)
        Me.PanelS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelS.Location = New System.Drawing.Point(230, 611)
        Me.PanelS.Name = "PanelS"
        Me.PanelS.Padding = New System.Windows.Forms.Padding(8, 10, 12, 16)
        Me.PanelS.Size = New System.Drawing.Size(778, 80)
        Me.PanelS.TabIndex = 8
        '
        'CmdQuit
        '
        Me.CmdQuit.Enabled = False
        Me.CmdQuit.Location = New System.Drawing.Point(656, 18)
        Me.CmdQuit.Name = "CmdQuit"
        Me.CmdQuit.Size = New System.Drawing.Size(100, 50)
        Me.CmdQuit.TabIndex = 22
        Me.CmdQuit.Text = "処理終了(&ESC)"
        Me.CmdQuit.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.BSCMARK
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(40, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(93, 50)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'LblZALBEFEN3
        '
        Me.LblZALBEFEN3.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblZALBEFEN3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.LblZALBEFEN3.Location = New System.Drawing.Point(146, 55)
        Me.LblZALBEFEN3.Name = "LblZALBEFEN3"
        Me.LblZALBEFEN3.Size = New System.Drawing.Size(220, 15)
        Me.LblZALBEFEN3.TabIndex = 12
        Me.LblZALBEFEN3.Text = "TEL/012-345-6789　FAX/012-345-6790"
        Me.LblZALBEFEN3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblZALBEFEN2
        '
        Me.LblZALBEFEN2.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblZALBEFEN2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.LblZALBEFEN2.Location = New System.Drawing.Point(146, 40)
        Me.LblZALBEFEN2.Name = "LblZALBEFEN2"
        Me.LblZALBEFEN2.Size = New System.Drawing.Size(220, 15)
        Me.LblZALBEFEN2.TabIndex = 11
        Me.LblZALBEFEN2.Text = "000-0000　見本県見本市見本町1番1号"
        Me.LblZALBEFEN2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblZALBEFEN1
        '
        Me.LblZALBEFEN1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblZALBEFEN1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.LblZALBEFEN1.Location = New System.Drawing.Point(146, 20)
        Me.LblZALBEFEN1.Name = "LblZALBEFEN1"
        Me.LblZALBEFEN1.Size = New System.Drawing.Size(220, 20)
        Me.LblZALBEFEN1.TabIndex = 10
        Me.LblZALBEFEN1.Text = "見本システム有限会社"
        Me.LblZALBEFEN1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblZALBEFEN0
        '
        Me.LblZALBEFEN0.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblZALBEFEN0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.LblZALBEFEN0.Location = New System.Drawing.Point(40, 5)
        Me.LblZALBEFEN0.Name = "LblZALBEFEN0"
        Me.LblZALBEFEN0.Size = New System.Drawing.Size(326, 15)
        Me.LblZALBEFEN0.TabIndex = 1
        Me.LblZALBEFEN0.Text = "コンピュータに関するお問い合わせは、"
        Me.LblZALBEFEN0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdPrg0
        '
        Me.CmdPrg0.Enabled = False
        Me.CmdPrg0.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg0.ForeColor = System.Drawing.Color.Black
        Me.CmdPrg0.Image = My.Resources.Resources.Dsp2
        Me.CmdPrg0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdPrg0.Location = New System.Drawing.Point(0, 22)
        Me.CmdPrg0.Name = "CmdPrg0"
        Me.CmdPrg0.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg0.TabIndex = 9
        Me.CmdPrg0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdPrg0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdPrg0.UseVisualStyleBackColor = True
        '
        'CmdPrg1
        '
        Me.CmdPrg1.Enabled = False
        Me.CmdPrg1.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg1.Location = New System.Drawing.Point(0, 92)
        Me.CmdPrg1.Name = "CmdPrg1"
        Me.CmdPrg1.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg1.TabIndex = 10
        Me.CmdPrg1.UseVisualStyleBackColor = True
        '
        'CmdPrg2
        '
        Me.CmdPrg2.Enabled = False
        Me.CmdPrg2.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg2.Location = New System.Drawing.Point(0, 162)
        Me.CmdPrg2.Name = "CmdPrg2"
        Me.CmdPrg2.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg2.TabIndex = 11
        Me.CmdPrg2.UseVisualStyleBackColor = True
        '
        'CmdPrg3
        '
        Me.CmdPrg3.Enabled = False
        Me.CmdPrg3.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg3.Location = New System.Drawing.Point(0, 232)
        Me.CmdPrg3.Name = "CmdPrg3"
        Me.CmdPrg3.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg3.TabIndex = 12
        Me.CmdPrg3.UseVisualStyleBackColor = True
        '
        'CmdPrg4
        '
        Me.CmdPrg4.Enabled = False
        Me.CmdPrg4.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg4.Location = New System.Drawing.Point(0, 302)
        Me.CmdPrg4.Name = "CmdPrg4"
        Me.CmdPrg4.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg4.TabIndex = 13
        Me.CmdPrg4.UseVisualStyleBackColor = True
        '
        'CmdPrg5
        '
        Me.CmdPrg5.Enabled = False
        Me.CmdPrg5.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg5.Location = New System.Drawing.Point(0, 372)
        Me.CmdPrg5.Name = "CmdPrg5"
        Me.CmdPrg5.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg5.TabIndex = 14
        Me.CmdPrg5.UseVisualStyleBackColor = True
        '
        'CmdPrg6
        '
        Me.CmdPrg6.Enabled = False
        Me.CmdPrg6.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg6.Location = New System.Drawing.Point(382, 22)
        Me.CmdPrg6.Name = "CmdPrg6"
        Me.CmdPrg6.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg6.TabIndex = 15
        Me.CmdPrg6.UseVisualStyleBackColor = True
        '
        'PanelN
        '
        Me.PanelN.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelN.Controls.Add(Me.LblTitle)
        Me.PanelN.Location = New System.Drawing.Point(20, 15)
        Me.PanelN.Name = "PanelN"
        Me.PanelN.Size = New System.Drawing.Size(738, 60)
        Me.PanelN.TabIndex = 16
        '
        'LblTitle
        '
        Me.LblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTitle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(4, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(728, 50)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "ＮＮＮＮＮＮＮＮＮＮ"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdPrg7
        '
        Me.CmdPrg7.Enabled = False
        Me.CmdPrg7.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg7.Location = New System.Drawing.Point(382, 92)
        Me.CmdPrg7.Name = "CmdPrg7"
        Me.CmdPrg7.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg7.TabIndex = 17
        Me.CmdPrg7.UseVisualStyleBackColor = True
        '
        'CmdPrg8
        '
        Me.CmdPrg8.Enabled = False
        Me.CmdPrg8.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg8.Location = New System.Drawing.Point(382, 162)
        Me.CmdPrg8.Name = "CmdPrg8"
        Me.CmdPrg8.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg8.TabIndex = 18
        Me.CmdPrg8.UseVisualStyleBackColor = True
        '
        'CmdPrg9
        '
        Me.CmdPrg9.Enabled = False
        Me.CmdPrg9.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg9.Location = New System.Drawing.Point(382, 232)
        Me.CmdPrg9.Name = "CmdPrg9"
        Me.CmdPrg9.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg9.TabIndex = 19
        Me.CmdPrg9.UseVisualStyleBackColor = True
        '
        'CmdPrg10
        '
        Me.CmdPrg10.Enabled = False
        Me.CmdPrg10.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg10.Location = New System.Drawing.Point(382, 302)
        Me.CmdPrg10.Name = "CmdPrg10"
        Me.CmdPrg10.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg10.TabIndex = 20
        Me.CmdPrg10.UseVisualStyleBackColor = True
        '
        'CmdPrg11
        '
        Me.CmdPrg11.Enabled = False
        Me.CmdPrg11.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdPrg11.Location = New System.Drawing.Point(382, 372)
        Me.CmdPrg11.Name = "CmdPrg11"
        Me.CmdPrg11.Size = New System.Drawing.Size(350, 60)
        Me.CmdPrg11.TabIndex = 21
        Me.CmdPrg11.UseVisualStyleBackColor = True
        '
        'TxtStr
        '
        Me.TxtStr.Location = New System.Drawing.Point(-50, 50)
        Me.TxtStr.Name = "TxtStr"
        Me.TxtStr.Size = New System.Drawing.Size(15, 23)
        Me.TxtStr.TabIndex = 0
        '
        'PnlHeader
        '
        Me.PnlHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlHeader.Controls.Add(Me.PanelN)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(230, 58)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(778, 90)
        Me.PnlHeader.TabIndex = 1444
        '
        'PnlBody
        '
        Me.PnlBody.AutoScroll = True
        Me.PnlBody.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlBody.Controls.Add(Me.PanelP)
        Me.PnlBody.Location = New System.Drawing.Point(230, 148)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(778, 468)
        Me.PnlBody.TabIndex = 17
        '
        'PanelP
        '
        Me.PanelP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelP.Controls.Add(Me.CmdPrg0)
        Me.PanelP.Controls.Add(Me.CmdPrg8)
        Me.PanelP.Controls.Add(Me.CmdPrg1)
        Me.PanelP.Controls.Add(Me.CmdPrg7)
        Me.PanelP.Controls.Add(Me.CmdPrg2)
        Me.PanelP.Controls.Add(Me.CmdPrg9)
        Me.PanelP.Controls.Add(Me.CmdPrg3)
        Me.PanelP.Controls.Add(Me.CmdPrg6)
        Me.PanelP.Controls.Add(Me.CmdPrg4)
        Me.PanelP.Controls.Add(Me.CmdPrg10)
        Me.PanelP.Controls.Add(Me.CmdPrg11)
        Me.PanelP.Controls.Add(Me.CmdPrg5)
        Me.PanelP.Location = New System.Drawing.Point(24, 0)
        Me.PanelP.Name = "PanelP"
        Me.PanelP.Size = New System.Drawing.Size(731, 468)
        Me.PanelP.TabIndex = 22
        '
        'PanelW
        '
        Me.PanelW.AutoSize = True
        Me.PanelW.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelW.BackColor = System.Drawing.Color.LightGreen
        Me.PanelW.Controls.Add(Me.CmdMnu0)
        Me.PanelW.Location = New System.Drawing.Point(10, 10)
        Me.PanelW.Name = "PanelW"
        Me.PanelW.Size = New System.Drawing.Size(193, 50)
        Me.PanelW.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.LightGreen
        Me.Panel1.Controls.Add(Me.PanelW)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8, 10, 12, 16)
        Me.Panel1.Size = New System.Drawing.Size(230, 633)
        Me.Panel1.TabIndex = 22
        '
        'HeaderControl1
        '
        Me.HeaderControl1.BackColor = System.Drawing.Color.White
        Me.HeaderControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderControl1.FormTitle = "福太郎NEO"
        Me.HeaderControl1.IsVisibleAccountBtn = True
        Me.HeaderControl1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderControl1.Name = "HeaderControl1"
        Me.HeaderControl1.PictureVisible = False
        Me.HeaderControl1.Size = New System.Drawing.Size(1008, 58)
        Me.HeaderControl1.TabIndex = 1445
        '
        'WELDETIAF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 691)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.TxtStr)
        Me.Controls.Add(Me.PanelS)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.HeaderControl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 730)
        Me.MinimumSize = New System.Drawing.Size(1024, 300)
        Me.Name = "WELDETIAF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XXXXXXX"
        Me.PanelS.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelN.ResumeLayout(False)
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.PanelP.ResumeLayout(False)
        Me.PanelW.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelS As Panel
    Friend WithEvents CmdMnu0 As Button
    Friend WithEvents LblZALBEFEN0 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LblZALBEFEN3 As Label
    Friend WithEvents LblZALBEFEN2 As Label
    Friend WithEvents LblZALBEFEN1 As Label
    Friend WithEvents CmdPrg1 As Button
    Friend WithEvents CmdPrg2 As Button
    Friend WithEvents CmdPrg3 As Button
    Friend WithEvents CmdPrg4 As Button
    Friend WithEvents CmdPrg5 As Button
    Friend WithEvents CmdPrg6 As Button
    Friend WithEvents PanelN As Panel
    Friend WithEvents CmdQuit As Button
    Friend WithEvents CmdPrg7 As Button
    Friend WithEvents CmdPrg8 As Button
    Friend WithEvents CmdPrg9 As Button
    Friend WithEvents CmdPrg10 As Button
    Friend WithEvents CmdPrg11 As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents TxtStr As TextBox
    Friend WithEvents CmdPrg0 As Button
    Friend WithEvents PnlHeader As Panel
    Friend WithEvents PnlBody As Panel
    Friend WithEvents PanelW As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PanelP As Panel
    Friend WithEvents HeaderControl1 As PELROTEC.HeaderControl
End Class
