Partial Class BoundaryFeeForm
    Inherits System.Windows.Forms.Form

End Class
