<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeaderControl
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HeaderControl))
        Me.LblHed0 = New System.Windows.Forms.Label()
        Me.LblHed1 = New System.Windows.Forms.Label()
        Me.LblHed99 = New System.Windows.Forms.Label()
        Me.TitleImg = New System.Windows.Forms.PictureBox()
        Me.HardCopyBtn = New System.Windows.Forms.PictureBox()
        Me.HelpBtn = New System.Windows.Forms.PictureBox()
        Me.AccountBtn = New System.Windows.Forms.PictureBox()
        CType(Me.TitleImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HardCopyBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HelpBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblHed0
        '
        Me.LblHed0.BackColor = System.Drawing.Color.Transparent
        Me.LblHed0.Font = New System.Drawing.Font("BIZ UDPゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblHed0.ForeColor = System.Drawing.Color.Navy
        Me.LblHed0.Location = New System.Drawing.Point(9, 9)
        Me.LblHed0.Name = "LblHed0"
        Me.LblHed0.Size = New System.Drawing.Size(400, 24)
        Me.LblHed0.TabIndex = 1203
        Me.LblHed0.Text = "画面タイトル"
        '
        'LblHed1
        '
        Me.LblHed1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblHed1.BackColor = System.Drawing.Color.Transparent
        Me.LblHed1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblHed1.ForeColor = System.Drawing.Color.Black
        Me.LblHed1.Location = New System.Drawing.Point(228, 5)
        Me.LblHed1.Name = "LblHed1"
        Me.LblHed1.Size = New System.Drawing.Size(400, 16)
        Me.LblHed1.TabIndex = 1205
        Me.LblHed1.Text = "会社名"
        Me.LblHed1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblHed99
        '
        Me.LblHed99.BackColor = System.Drawing.Color.Navy
        Me.LblHed99.ForeColor = System.Drawing.Color.Navy
        Me.LblHed99.Location = New System.Drawing.Point(0, 42)
        Me.LblHed99.Name = "LblHed99"
        Me.LblHed99.Size = New System.Drawing.Size(640, 10)
        Me.LblHed99.TabIndex = 1206
        '
        'TitleImg
        '
        Me.TitleImg.BackgroundImage = My.Resources.Resources.福太郎文字
        Me.TitleImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TitleImg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TitleImg.Location = New System.Drawing.Point(5, 7)
        Me.TitleImg.Name = "TitleImg"
        Me.TitleImg.Size = New System.Drawing.Size(201, 35)
        Me.TitleImg.TabIndex = 1211
        Me.TitleImg.TabStop = False
        Me.TitleImg.Visible = False
        '
        'HardCopyBtn
        '
        Me.HardCopyBtn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.HardCopyBtn.BackColor = System.Drawing.Color.Transparent
        Me.HardCopyBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HardCopyBtn.Image = CType(resources.GetObject("HardCopyBtn.Image"), System.Drawing.Image)
        Me.HardCopyBtn.Location = New System.Drawing.Point(528, 23)
        Me.HardCopyBtn.Name = "HardCopyBtn"
        Me.HardCopyBtn.Size = New System.Drawing.Size(22, 22)
        Me.HardCopyBtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HardCopyBtn.TabIndex = 1210
        Me.HardCopyBtn.TabStop = False
        '
        'HelpBtn
        '
        Me.HelpBtn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.HelpBtn.BackColor = System.Drawing.Color.Transparent
        Me.HelpBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HelpBtn.Image = CType(resources.GetObject("HelpBtn.Image"), System.Drawing.Image)
        Me.HelpBtn.Location = New System.Drawing.Point(595, 23)
        Me.HelpBtn.Name = "HelpBtn"
        Me.HelpBtn.Size = New System.Drawing.Size(22, 22)
        Me.HelpBtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HelpBtn.TabIndex = 1209
        Me.HelpBtn.TabStop = False
        '
        'AccountBtn
        '
        Me.AccountBtn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.AccountBtn.BackColor = System.Drawing.Color.Transparent
        Me.AccountBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AccountBtn.Image = CType(resources.GetObject("AccountBtn.Image"), System.Drawing.Image)
        Me.AccountBtn.Location = New System.Drawing.Point(562, 23)
        Me.AccountBtn.Name = "AccountBtn"
        Me.AccountBtn.Size = New System.Drawing.Size(22, 22)
        Me.AccountBtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AccountBtn.TabIndex = 1212
        Me.AccountBtn.TabStop = False
        '
        'HeaderControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.AccountBtn)
        Me.Controls.Add(Me.TitleImg)
        Me.Controls.Add(Me.HardCopyBtn)
        Me.Controls.Add(Me.HelpBtn)
        Me.Controls.Add(Me.LblHed99)
        Me.Controls.Add(Me.LblHed0)
        Me.Controls.Add(Me.LblHed1)
        Me.DoubleBuffered = True
        Me.Name = "HeaderControl"
        Me.Size = New System.Drawing.Size(640, 58)
        CType(Me.TitleImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HardCopyBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HelpBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountBtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblHed0 As System.Windows.Forms.Label
    Friend WithEvents LblHed1 As System.Windows.Forms.Label
    Friend WithEvents LblHed99 As System.Windows.Forms.Label
    Friend WithEvents HelpBtn As System.Windows.Forms.PictureBox
    Friend WithEvents HardCopyBtn As System.Windows.Forms.PictureBox
    Friend WithEvents TitleImg As PictureBox
    Friend WithEvents AccountBtn As PictureBox
End Class
