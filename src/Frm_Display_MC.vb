Public Class Frm_Display_MC
    Inherits System.Windows.Forms.Form
End Class
