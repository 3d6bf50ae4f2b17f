Public Class InPW
    Inherits System.Windows.Forms.Form
End Class
