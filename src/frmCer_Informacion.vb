Option Strict Off
Option Explicit On

''' <summary>
''' Ayuda del cierre anual: qué hace el proceso y qué necesita antes de iniciarlo.
''' </summary>
Public Class frmCer_Informacion
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblInformacion As System.Windows.Forms.Label
    ''' <summary>
    ''' DialogResult OK, plus AcceptButton and CancelButton pointing here, lets Enter or Escape
    ''' close the dialog.
    ''' </summary>
    Friend WithEvents btnCerrar As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblInformacion = New System.Windows.Forms.Label
        Me.btnCerrar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblInformacion
        '
        Me.lblInformacion.Location = New System.Drawing.Point(12, 12)
        Me.lblInformacion.Name = "lblInformacion"
        Me.lblInformacion.Size = New System.Drawing.Size(416, 250)
        Me.lblInformacion.Text = "El cierre anual pasa la empresa al año siguiente:" + Chr(13) + Chr(10) + Chr(13) + Chr(10) + _
            "- Separa la base de datos del año actual y copia sus archivos con el nombre del año nuevo." + Chr(13) + Chr(10) + _
            "- Adjunta la copia como la base de datos del año nuevo y la anota en el vector de años." + Chr(13) + Chr(10) + _
            "- En el año nuevo borra los movimientos (cardex), las cuentas, las transacciones y la seguridad, " + _
            "limpia los días registrados de cada localización y toma como saldo anterior de cada certificado " + _
            "su saldo final del año que se cierra." + Chr(13) + Chr(10) + _
            "- Al terminar se cerrará la aplicación." + Chr(13) + Chr(10) + Chr(13) + Chr(10) + _
            "Antes de iniciarlo:" + Chr(13) + Chr(10) + _
            "- No debe haber usuarios conectados a la base de datos." + Chr(13) + Chr(10) + _
            "- Se recomienda tener un respaldo de la base de datos." + Chr(13) + Chr(10) + _
            "- El proceso sólo se permite en conexión LOCAL o RED y una sola vez por año."
        '
        'btnCerrar
        '
        Me.btnCerrar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCerrar.Location = New System.Drawing.Point(176, 270)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(88, 24)
        Me.btnCerrar.Text = "Cerrar"
        '
        'frmCer_Informacion
        '
        Me.AcceptButton = Me.btnCerrar
        Me.CancelButton = Me.btnCerrar
        Me.ClientSize = New System.Drawing.Size(440, 304)
        Me.Controls.Add(Me.lblInformacion)
        Me.Controls.Add(Me.btnCerrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCer_Informacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cierre anual - Información"
        Me.ResumeLayout(False)
    End Sub

End Class
