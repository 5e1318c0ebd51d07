Public Class bbb_upfrm
    Inherits System.Windows.Forms.Form
End Class
