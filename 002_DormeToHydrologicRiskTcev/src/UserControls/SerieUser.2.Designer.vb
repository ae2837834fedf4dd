Namespace UserControls
Partial Class SerieUser
    Inherits System.Windows.Forms.UserControl

End Class
End Namespace
