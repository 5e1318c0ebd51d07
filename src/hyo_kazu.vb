Public Class hyo_kazu
    Inherits System.Windows.Forms.Form
End Class
