Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListPerk3 As System.Windows.Forms.ComboBox
End Class
