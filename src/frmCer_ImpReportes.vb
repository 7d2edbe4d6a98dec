Public Class frmCer_ImpReportes
    Inherits System.Windows.Forms.Form
End Class
