<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BSCPREF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BSCPREF))
        Me.TlbPrint = New System.Windows.Forms.ToolStrip
        Me.PrintOut = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.HeadPage = New System.Windows.Forms.ToolStripButton
        Me.PreviousPage = New System.Windows.Forms.ToolStripButton
        Me.TxtPageCount = New System.Windows.Forms.ToolStripTextBox
        Me.LblPageCount = New System.Windows.Forms.ToolStripLabel
        Me.NextPage = New System.Windows.Forms.ToolStripButton
        Me.LastPage = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ZoomIn = New System.Windows.Forms.ToolStripButton
        Me.ZoomOut = New System.Windows.Forms.ToolStripButton
        Me.ZoomCmb = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseF = New System.Windows.Forms.ToolStripButton
        Me.TxtCsr = New System.Windows.Forms.TextBox
        Me.AxWfrControl1 = New AxWfr2016c.AxWfrControl
        Me.TlbPrint.SuspendLayout()
        CType(Me.AxWfrControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbPrint
        '
        Me.TlbPrint.AutoSize = False
        Me.TlbPrint.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TlbPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TlbPrint.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintOut, Me.ToolStripSeparator1, Me.HeadPage, Me.PreviousPage, Me.TxtPageCount, Me.LblPageCount, Me.NextPage, Me.LastPage, Me.ToolStripSeparator2, Me.ZoomIn, Me.ZoomOut, Me.ZoomCmb, Me.ToolStripSeparator3, Me.CloseF})
        Me.TlbPrint.Location = New System.Drawing.Point(0, 0)
        Me.TlbPrint.Name = "TlbPrint"
        Me.TlbPrint.Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        Me.TlbPrint.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlbPrint.Size = New System.Drawing.Size(1008, 30)
        Me.TlbPrint.TabIndex = 2
        Me.TlbPrint.Text = "ToolStrip1"
        '
        'PrintOut
        '
        Me.PrintOut.AutoSize = False
        Me.PrintOut.Image = CType(resources.GetObject("PrintOut.Image"), System.Drawing.Image)
        Me.PrintOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintOut.Name = "PrintOut"
        Me.PrintOut.Size = New System.Drawing.Size(80, 23)
        Me.PrintOut.Text = "印刷(&P)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 26)
        '
        'HeadPage
        '
        Me.HeadPage.AutoSize = False
        Me.HeadPage.BackColor = System.Drawing.SystemColors.ControlLight
        Me.HeadPage.Image = CType(resources.GetObject("HeadPage.Image"), System.Drawing.Image)
        Me.HeadPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HeadPage.Name = "HeadPage"
        Me.HeadPage.Size = New System.Drawing.Size(90, 23)
        Me.HeadPage.Text = "先頭頁(&H)"
        '
        'PreviousPage
        '
        Me.PreviousPage.AutoSize = False
        Me.PreviousPage.Image = CType(resources.GetObject("PreviousPage.Image"), System.Drawing.Image)
        Me.PreviousPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PreviousPage.Name = "PreviousPage"
        Me.PreviousPage.Size = New System.Drawing.Size(80, 23)
        Me.PreviousPage.Text = "前頁(&V)"
        '
        'TxtPageCount
        '
        Me.TxtPageCount.AutoSize = False
        Me.TxtPageCount.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!)
        Me.TxtPageCount.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.TxtPageCount.Name = "TxtPageCount"
        Me.TxtPageCount.Size = New System.Drawing.Size(98, 30)
        '
        'LblPageCount
        '
        Me.LblPageCount.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LblPageCount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LblPageCount.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LblPageCount.Margin = New System.Windows.Forms.Padding(5, 1, 5, 2)
        Me.LblPageCount.Name = "LblPageCount"
        Me.LblPageCount.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.LblPageCount.Size = New System.Drawing.Size(108, 23)
        Me.LblPageCount.Text = "99999 / 99999"
        '
        'NextPage
        '
        Me.NextPage.AutoSize = False
        Me.NextPage.AutoToolTip = False
        Me.NextPage.Image = CType(resources.GetObject("NextPage.Image"), System.Drawing.Image)
        Me.NextPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NextPage.Name = "NextPage"
        Me.NextPage.Size = New System.Drawing.Size(80, 23)
        Me.NextPage.Text = "次頁(&N)"
        '
        'LastPage
        '
        Me.LastPage.AutoSize = False
        Me.LastPage.Image = CType(resources.GetObject("LastPage.Image"), System.Drawing.Image)
        Me.LastPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LastPage.Name = "LastPage"
        Me.LastPage.Size = New System.Drawing.Size(90, 23)
        Me.LastPage.Text = "最終頁(&L)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
        '
        'ZoomIn
        '
        Me.ZoomIn.AutoSize = False
        Me.ZoomIn.Image = CType(resources.GetObject("ZoomIn.Image"), System.Drawing.Image)
        Me.ZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ZoomIn.Name = "ZoomIn"
        Me.ZoomIn.Size = New System.Drawing.Size(85, 23)
        Me.ZoomIn.Text = "拡大(&I)"
        '
        'ZoomOut
        '
        Me.ZoomOut.AutoSize = False
        Me.ZoomOut.Image = CType(resources.GetObject("ZoomOut.Image"), System.Drawing.Image)
        Me.ZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ZoomOut.Name = "ZoomOut"
        Me.ZoomOut.Size = New System.Drawing.Size(85, 23)
        Me.ZoomOut.Text = "縮小(&O)"
        '
        'ZoomCmb
        '
        Me.ZoomCmb.AutoSize = False
        Me.ZoomCmb.BackColor = System.Drawing.Color.White
        Me.ZoomCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZoomCmb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZoomCmb.MaxDropDownItems = 10
        Me.ZoomCmb.Name = "ZoomCmb"
        Me.ZoomCmb.Size = New System.Drawing.Size(134, 21)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 26)
        '
        'CloseF
        '
        Me.CloseF.AutoSize = False
        Me.CloseF.Image = CType(resources.GetObject("CloseF.Image"), System.Drawing.Image)
        Me.CloseF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CloseF.Name = "CloseF"
        Me.CloseF.Size = New System.Drawing.Size(90, 23)
        Me.CloseF.Text = "閉じる(&C)"
        '
        'TxtCsr
        '
        Me.TxtCsr.Location = New System.Drawing.Point(-20, 75)
        Me.TxtCsr.Name = "TxtCsr"
        Me.TxtCsr.Size = New System.Drawing.Size(14, 23)
        Me.TxtCsr.TabIndex = 3
        '
        'AxWfrControl1
        '
        Me.AxWfrControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWfrControl1.Enabled = True
        Me.AxWfrControl1.Location = New System.Drawing.Point(0, 30)
        Me.AxWfrControl1.Name = "AxWfrControl1"
        Me.AxWfrControl1.OcxState = CType(resources.GetObject("AxWfrControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWfrControl1.Size = New System.Drawing.Size(1008, 670)
        Me.AxWfrControl1.TabIndex = 0
        '
        'BSCPREF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1008, 700)
        Me.Controls.Add(Me.TxtCsr)
        Me.Controls.Add(Me.AxWfrControl1)
        Me.Controls.Add(Me.TlbPrint)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "BSCPREF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BSCPREF"
        Me.TlbPrint.ResumeLayout(False)
        Me.TlbPrint.PerformLayout()
        CType(Me.AxWfrControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxWfrControl1 As AxWfr2016c.AxWfrControl
    Friend WithEvents TlbPrint As System.Windows.Forms.ToolStrip
    Friend WithEvents PrintOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HeadPage As System.Windows.Forms.ToolStripButton
    Friend WithEvents PreviousPage As System.Windows.Forms.ToolStripButton
    Friend WithEvents NextPage As System.Windows.Forms.ToolStripButton
    Friend WithEvents LastPage As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ZoomOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ZoomCmb As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseF As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtPageCount As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents LblPageCount As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TxtCsr As System.Windows.Forms.TextBox
End Class
