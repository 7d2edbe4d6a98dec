Partial Class frmCer_ConsultaDiasReg
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuConLoc As System.Windows.Forms.MenuItem
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents lblUrl As System.Windows.Forms.Label
    Friend WithEvents ErrorProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
