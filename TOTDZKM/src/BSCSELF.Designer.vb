<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BSCSELF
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
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.EscHintLabel = New System.Windows.Forms.Label()
        Me.CmdEsc = New System.Windows.Forms.Button()
        Me.PrintingLabel = New System.Windows.Forms.Label()
        Me.TxtStr = New System.Windows.Forms.TextBox()
        Me.Shape0 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'StatusLabel
        '
        Me.StatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusLabel.Location = New System.Drawing.Point(67, 150)
        Me.StatusLabel.Name = "LblDsp2"
        Me.StatusLabel.Size = New System.Drawing.Size(260, 20)
        Me.StatusLabel.TabIndex = 4
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EscHintLabel
        '
        Me.EscHintLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EscHintLabel.Location = New System.Drawing.Point(67, 101)
        Me.EscHintLabel.Name = "LblDsp1"
        Me.EscHintLabel.Size = New System.Drawing.Size(260, 20)
        Me.EscHintLabel.TabIndex = 3
        Me.EscHintLabel.Text = "(Esc)キーで印刷を中止します。"
        Me.EscHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'PrintingLabel
        '
        Me.PrintingLabel.AutoSize = True
        Me.PrintingLabel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PrintingLabel.ForeColor = System.Drawing.Color.Fuchsia
        Me.PrintingLabel.Location = New System.Drawing.Point(137, 8)
        Me.PrintingLabel.Name = "LblDsp0"
        Me.PrintingLabel.Size = New System.Drawing.Size(120, 16)
        Me.PrintingLabel.TabIndex = 1
        Me.PrintingLabel.Text = "　印刷中です。"
        Me.PrintingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.EscHintLabel)
        Me.Controls.Add(Me.CmdEsc)
        Me.Controls.Add(Me.PrintingLabel)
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

    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents EscHintLabel As System.Windows.Forms.Label
    Friend WithEvents CmdEsc As System.Windows.Forms.Button
    Friend WithEvents PrintingLabel As System.Windows.Forms.Label
    Friend WithEvents TxtStr As System.Windows.Forms.TextBox
    Friend WithEvents Shape0 As System.Windows.Forms.Label
End Class
