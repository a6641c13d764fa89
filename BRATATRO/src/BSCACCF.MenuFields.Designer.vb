Partial Class BSCACCF
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblPrg3 As System.Windows.Forms.Label
    Friend WithEvents LblPrg2 As System.Windows.Forms.Label
    Friend WithEvents LblAcc7 As System.Windows.Forms.Label
    Friend WithEvents LblAcc6 As System.Windows.Forms.Label
    Friend WithEvents LblPrg7 As System.Windows.Forms.Label
    Friend WithEvents LblPrg6 As System.Windows.Forms.Label
    Friend WithEvents LblAcc5 As System.Windows.Forms.Label
    Friend WithEvents LblAcc4 As System.Windows.Forms.Label
    Friend WithEvents LblPrg5 As System.Windows.Forms.Label
    Friend WithEvents LblPrg4 As System.Windows.Forms.Label
    Friend WithEvents LblAcc9 As System.Windows.Forms.Label
    Friend WithEvents LblAcc8 As System.Windows.Forms.Label
    Friend WithEvents LblPrg9 As System.Windows.Forms.Label
    Friend WithEvents LblPrg8 As System.Windows.Forms.Label
    Friend WithEvents LblAcc11 As System.Windows.Forms.Label
    Friend WithEvents LblAcc10 As System.Windows.Forms.Label
    Friend WithEvents LblPrg11 As System.Windows.Forms.Label
    Friend WithEvents LblPrg10 As System.Windows.Forms.Label
    Friend WithEvents LblTtl2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblMnu23 As System.Windows.Forms.Label
    Friend WithEvents LblMnu22 As System.Windows.Forms.Label
    Friend WithEvents LblMnu21 As System.Windows.Forms.Label
    Friend WithEvents LblMnu20 As System.Windows.Forms.Label
    Friend WithEvents LblMnu19 As System.Windows.Forms.Label
    Friend WithEvents LblMnu18 As System.Windows.Forms.Label
    Friend WithEvents LblMnu17 As System.Windows.Forms.Label
    Friend WithEvents LblMnu16 As System.Windows.Forms.Label
    Friend WithEvents LblMnu15 As System.Windows.Forms.Label
    Friend WithEvents LblMnu14 As System.Windows.Forms.Label
    Friend WithEvents LblMnu13 As System.Windows.Forms.Label
    Friend WithEvents LblMnu12 As System.Windows.Forms.Label
    Friend WithEvents LblMnu11 As System.Windows.Forms.Label
    Friend WithEvents LblMnu10 As System.Windows.Forms.Label
    Friend WithEvents LblMnu09 As System.Windows.Forms.Label
    Friend WithEvents LblMnu08 As System.Windows.Forms.Label
    Friend WithEvents LblMnu07 As System.Windows.Forms.Label
    Friend WithEvents LblMnu06 As System.Windows.Forms.Label
    Friend WithEvents LblMnu05 As System.Windows.Forms.Label
    Friend WithEvents LblMnu04 As System.Windows.Forms.Label
    Friend WithEvents LblMnu03 As System.Windows.Forms.Label
    Friend WithEvents LblMnu02 As System.Windows.Forms.Label
    Friend WithEvents LblMnu01 As System.Windows.Forms.Label
End Class
