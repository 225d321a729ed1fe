Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

End Class
