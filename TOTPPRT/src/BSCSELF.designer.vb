<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BSCSELF
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblDsp2 = New System.Windows.Forms.Label()
        Me.LblDsp1 = New System.Windows.Forms.Label()
        Me.CmdEsc = New System.Windows.Forms.Button()
        Me.LblDsp0 = New System.Windows.Forms.Label()
        Me.TxtStr = New System.Windows.Forms.TextBox()
        Me.Shape0 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblDsp2
        '
        Me.LblDsp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp2.Location = New System.Drawing.Point(67, 150)
        Me.LblDsp2.Name = "LblDsp2"
        Me.LblDsp2.Size = New System.Drawing.Size(260, 20)
        Me.LblDsp2.TabIndex = 4
        Me.LblDsp2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDsp1
        '
        Me.LblDsp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDsp1.Location = New System.Drawing.Point(67, 101)
        Me.LblDsp1.Name = "LblDsp1"
        Me.LblDsp1.Size = New System.Drawing.Size(260, 20)
        Me.LblDsp1.TabIndex = 3
        Me.LblDsp1.Text = "(Esc)キーで印刷を中止します。"
        Me.LblDsp1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdEsc
        '
        Me.CmdEsc.Location = New System.Drawing.Point(137, 60)
        Me.CmdEsc.Name = "CmdEsc"
        Me.CmdEsc.Size = New System.Drawing.Size(120, 30)
        Me.CmdEsc.TabIndex = 2
        Me.CmdEsc.Text = "印刷中止"
        Me.CmdEsc.UseVisualStyleBackColor = True
        '
        'LblDsp0
        '
        Me.LblDsp0.AutoSize = True
        Me.LblDsp0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDsp0.ForeColor = System.Drawing.Color.Fuchsia
        Me.LblDsp0.Location = New System.Drawing.Point(137, 8)
        Me.LblDsp0.Name = "LblDsp0"
        Me.LblDsp0.Size = New System.Drawing.Size(120, 16)
        Me.LblDsp0.TabIndex = 1
        Me.LblDsp0.Text = "　印刷中です。"
        Me.LblDsp0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtStr
        '
        Me.TxtStr.Location = New System.Drawing.Point(3, 230)
        Me.TxtStr.Name = "TxtStr"
        Me.TxtStr.Size = New System.Drawing.Size(13, 23)
        Me.TxtStr.TabIndex = 0
        '
        'Shape0
        '
        Me.Shape0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape0.Location = New System.Drawing.Point(10, 15)
        Me.Shape0.Name = "Shape0"
        Me.Shape0.Size = New System.Drawing.Size(373, 196)
        Me.Shape0.TabIndex = 5
        '
        'BSCSELF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(394, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtStr)
        Me.Controls.Add(Me.LblDsp2)
        Me.Controls.Add(Me.LblDsp1)
        Me.Controls.Add(Me.CmdEsc)
        Me.Controls.Add(Me.LblDsp0)
        Me.Controls.Add(Me.Shape0)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BSCSELF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BSCSEL"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblDsp2 As System.Windows.Forms.Label
    Friend WithEvents LblDsp1 As System.Windows.Forms.Label
    Friend WithEvents CmdEsc As System.Windows.Forms.Button
    Friend WithEvents LblDsp0 As System.Windows.Forms.Label
    Friend WithEvents TxtStr As System.Windows.Forms.TextBox
    Friend WithEvents Shape0 As System.Windows.Forms.Label
End Class
