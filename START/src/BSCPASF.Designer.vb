<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BSCPASF
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップする前にオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BSCPASF))
        Me.TxtDat1 = New System.Windows.Forms.TextBox()
        Me.TxtDat0 = New System.Windows.Forms.TextBox()
        Me.LblDat1 = New System.Windows.Forms.Label()
        Me.Lbldat0 = New System.Windows.Forms.Label()
        Me.TxtCsr = New System.Windows.Forms.TextBox()
        Me.TxtKak = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtDat1
        '
        Me.TxtDat1.Location = New System.Drawing.Point(189, 128)
        Me.TxtDat1.MaxLength = 10
        Me.TxtDat1.Name = "TxtDat1"
        Me.TxtDat1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtDat1.Size = New System.Drawing.Size(86, 23)
        Me.TxtDat1.TabIndex = 9
        Me.TxtDat1.Text = "XXXXXXXXXX"
        '
        'TxtDat0
        '
        Me.TxtDat0.Location = New System.Drawing.Point(189, 98)
        Me.TxtDat0.MaxLength = 10
        Me.TxtDat0.Name = "TxtDat0"
        Me.TxtDat0.Size = New System.Drawing.Size(86, 23)
        Me.TxtDat0.TabIndex = 8
        Me.TxtDat0.Text = "XXXXXXXXXX"
        '
        'LblDat1
        '
        Me.LblDat1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblDat1.Location = New System.Drawing.Point(85, 128)
        Me.LblDat1.Name = "LblDat1"
        Me.LblDat1.Size = New System.Drawing.Size(104, 23)
        Me.LblDat1.TabIndex = 7
        Me.LblDat1.Text = "パスワード："
        Me.LblDat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbldat0
        '
        Me.Lbldat0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbldat0.Location = New System.Drawing.Point(85, 98)
        Me.Lbldat0.Name = "Lbldat0"
        Me.Lbldat0.Size = New System.Drawing.Size(104, 23)
        Me.Lbldat0.TabIndex = 6
        Me.Lbldat0.Text = "利用者ＩＤ："
        Me.Lbldat0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCsr
        '
        Me.TxtCsr.Location = New System.Drawing.Point(-20, 10)
        Me.TxtCsr.Name = "TxtCsr"
        Me.TxtCsr.Size = New System.Drawing.Size(11, 23)
        Me.TxtCsr.TabIndex = 10
        '
        'TxtKak
        '
        Me.TxtKak.Location = New System.Drawing.Point(-20, 40)
        Me.TxtKak.Name = "TxtKak"
        Me.TxtKak.Size = New System.Drawing.Size(11, 23)
        Me.TxtKak.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(384, 82)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'BSCPASF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(384, 161)
        Me.Controls.Add(Me.TxtKak)
        Me.Controls.Add(Me.TxtCsr)
        Me.Controls.Add(Me.TxtDat1)
        Me.Controls.Add(Me.TxtDat0)
        Me.Controls.Add(Me.LblDat1)
        Me.Controls.Add(Me.Lbldat0)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(400, 200)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 200)
        Me.Name = "BSCPASF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "土地家屋調査士報酬額計算ソフト"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtDat1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDat0 As System.Windows.Forms.TextBox
    Friend WithEvents LblDat1 As System.Windows.Forms.Label
    Friend WithEvents Lbldat0 As System.Windows.Forms.Label
    Friend WithEvents TxtCsr As System.Windows.Forms.TextBox
    Friend WithEvents TxtKak As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
