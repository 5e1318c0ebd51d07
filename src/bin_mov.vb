Public Class bin_mov
    Inherits System.Windows.Forms.Form
End Class
