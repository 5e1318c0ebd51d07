Public Class main5
    Inherits System.Windows.Forms.Form
End Class
