Public Class OperateSet
    Inherits System.Windows.Forms.Form
End Class
