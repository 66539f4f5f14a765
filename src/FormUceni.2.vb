Partial Public Class FormUceni
    Inherits System.Windows.Forms.Form

End Class
