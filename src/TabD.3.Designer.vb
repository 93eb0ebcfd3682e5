Partial Class TabD
    Inherits System.Windows.Forms.UserControl

End Class
