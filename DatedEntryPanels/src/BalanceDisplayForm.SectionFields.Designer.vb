Partial Class BalanceDisplayForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtTa000 As System.Windows.Forms.TextBox
    Friend WithEvents HeaderLabel3 As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel22 As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel12 As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel02 As System.Windows.Forms.Label
    Friend WithEvents SectionA0Item4 As System.Windows.Forms.Label
    Friend WithEvents SectionA0Item3 As System.Windows.Forms.Label
    Friend WithEvents SectionA0Item2 As System.Windows.Forms.Label
    Friend WithEvents SectionA0Item1 As System.Windows.Forms.Label
    Friend WithEvents SectionA0Item0 As System.Windows.Forms.Label
    Friend WithEvents SectionA2Item4 As System.Windows.Forms.Label
    Friend WithEvents SectionA2Item3 As System.Windows.Forms.Label
    Friend WithEvents SectionA2Item2 As System.Windows.Forms.Label
    Friend WithEvents SectionA2Item1 As System.Windows.Forms.Label
    Friend WithEvents SectionA2Item0 As System.Windows.Forms.Label
    Friend WithEvents SectionB0Item4 As System.Windows.Forms.Label
    Friend WithEvents SectionB0Item3 As System.Windows.Forms.Label
    Friend WithEvents SectionB0Item2 As System.Windows.Forms.Label
    Friend WithEvents SectionB0Item1 As System.Windows.Forms.Label
    Friend WithEvents SectionB0Item0 As System.Windows.Forms.Label
    Friend WithEvents SectionB1Item4 As System.Windows.Forms.Label
    Friend WithEvents SectionB1Item3 As System.Windows.Forms.Label
    Friend WithEvents SectionB1Item2 As System.Windows.Forms.Label
    Friend WithEvents SectionB1Item1 As System.Windows.Forms.Label
    Friend WithEvents SectionB1Item0 As System.Windows.Forms.Label
    Friend WithEvents SectionB2Item4 As System.Windows.Forms.Label
    Friend WithEvents SectionB2Item3 As System.Windows.Forms.Label
    Friend WithEvents SectionB2Item2 As System.Windows.Forms.Label
    Friend WithEvents SectionB2Item1 As System.Windows.Forms.Label
    Friend WithEvents SectionB2Item0 As System.Windows.Forms.Label
    Friend WithEvents SectionC1Item4 As System.Windows.Forms.Label
    Friend WithEvents SectionC1Item3 As System.Windows.Forms.Label
    Friend WithEvents SectionC1Item2 As System.Windows.Forms.Label
    Friend WithEvents SectionC1Item1 As System.Windows.Forms.Label
    Friend WithEvents SectionC1Item0 As System.Windows.Forms.Label
    Friend WithEvents SectionC0Item4 As System.Windows.Forms.Label
    Friend WithEvents SectionC0Item3 As System.Windows.Forms.Label
    Friend WithEvents SectionC0Item2 As System.Windows.Forms.Label
    Friend WithEvents SectionC0Item1 As System.Windows.Forms.Label
    Friend WithEvents SectionC0Item0 As System.Windows.Forms.Label
    Friend WithEvents SectionC2Item4 As System.Windows.Forms.Label
    Friend WithEvents SectionC2Item3 As System.Windows.Forms.Label
    Friend WithEvents SectionC2Item2 As System.Windows.Forms.Label
    Friend WithEvents SectionC2Item1 As System.Windows.Forms.Label
    Friend WithEvents SectionC2Item0 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents DisplayLabel2 As System.Windows.Forms.Label
    Friend WithEvents DisplayLabel0 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DisplayLabel1 As System.Windows.Forms.Label

End Class
