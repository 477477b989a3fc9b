Partial Public Class fAccise
    Inherits System.Windows.Forms.Form

End Class
