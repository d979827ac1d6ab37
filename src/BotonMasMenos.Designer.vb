Partial Class BotonMasMenos
    Inherits System.Windows.Forms.UserControl

End Class
