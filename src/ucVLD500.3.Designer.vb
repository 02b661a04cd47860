Partial Class ucVLD500
    Inherits System.Windows.Forms.UserControl

End Class
