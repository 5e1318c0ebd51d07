Public Class bbb_rmv
    Inherits System.Windows.Forms.Form
End Class
