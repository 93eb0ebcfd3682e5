Partial Class Tab
    Inherits System.Windows.Forms.UserControl

End Class
