Public Class downman
    Inherits System.Windows.Forms.Form
End Class
