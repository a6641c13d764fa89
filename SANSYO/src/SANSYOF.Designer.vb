<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SANSYOF
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SANSYOF))
        Me.PicDat00 = New System.Windows.Forms.PictureBox()
        Me.BtnDat00 = New System.Windows.Forms.Button()
        CType(Me.PicDat00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicDat00
        '
        Me.PicDat00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicDat00.Image = CType(resources.GetObject("PicDat00.Image"), System.Drawing.Image)
        Me.PicDat00.Location = New System.Drawing.Point(0, 0)
        Me.PicDat00.Name = "PicDat00"
        Me.PicDat00.Size = New System.Drawing.Size(600, 400)
        Me.PicDat00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDat00.TabStop = False
        '
        'BtnDat00
        '
        Me.BtnDat00.Location = New System.Drawing.Point(528, 400)
        Me.BtnDat00.Name = "BtnDat00"
        Me.BtnDat00.Size = New System.Drawing.Size(72, 30)
        Me.BtnDat00.TabIndex = 0
        Me.BtnDat00.Text = "閉じる"
        Me.BtnDat00.UseVisualStyleBackColor = True
        '
        'SANSYOF
        '
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnDat00
        Me.ClientSize = New System.Drawing.Size(600, 430)
        Me.Controls.Add(Me.PicDat00)
        Me.Controls.Add(Me.BtnDat00)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SANSYOF"
        Me.ShowInTaskbar = False
        Me.Text = "参照"
        CType(Me.PicDat00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PicDat00 As System.Windows.Forms.PictureBox
    Public WithEvents BtnDat00 As System.Windows.Forms.Button
End Class
