Public Class hyo_txt
    Inherits System.Windows.Forms.Form
End Class
