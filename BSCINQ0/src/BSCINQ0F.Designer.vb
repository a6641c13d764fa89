<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BSCINQ0F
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
        Me.LstCas = New System.Windows.Forms.ListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdSel = New System.Windows.Forms.Button()
        Me.CmdCan = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstCas
        '
        Me.LstCas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstCas.FullRowSelect = True
        Me.LstCas.GridLines = True
        Me.LstCas.HideSelection = False
        Me.LstCas.Location = New System.Drawing.Point(0, 0)
        Me.LstCas.MultiSelect = False
        Me.LstCas.Name = "LstCas"
        Me.LstCas.Size = New System.Drawing.Size(680, 432)
        Me.LstCas.TabIndex = 0
        Me.LstCas.View = System.Windows.Forms.View.Details
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CmdSel)
        Me.Panel1.Controls.Add(Me.CmdCan)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 432)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(680, 48)
        Me.Panel1.TabIndex = 1
        '
        'CmdSel
        '
        Me.CmdSel.Location = New System.Drawing.Point(420, 8)
        Me.CmdSel.Name = "CmdSel"
        Me.CmdSel.Size = New System.Drawing.Size(110, 32)
        Me.CmdSel.TabIndex = 0
        Me.CmdSel.Text = "選択(Enter)"
        Me.CmdSel.UseVisualStyleBackColor = True
        '
        'CmdCan
        '
        Me.CmdCan.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCan.Location = New System.Drawing.Point(540, 8)
        Me.CmdCan.Name = "CmdCan"
        Me.CmdCan.Size = New System.Drawing.Size(110, 32)
        Me.CmdCan.TabIndex = 1
        Me.CmdCan.Text = "取消(Esc)"
        Me.CmdCan.UseVisualStyleBackColor = True
        '
        'BSCINQ0F
        '
        Me.AcceptButton = Me.CmdSel
        Me.CancelButton = Me.CmdCan
        Me.ClientSize = New System.Drawing.Size(680, 480)
        Me.Controls.Add(Me.LstCas)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BSCINQ0F"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "事件簿照会"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LstCas As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdSel As System.Windows.Forms.Button
    Friend WithEvents CmdCan As System.Windows.Forms.Button
End Class
