Option Strict Off
Option Explicit On

''' <summary>
''' Ventana principal del sistema de Certificados: su menú abre cada pantalla con ShowDialog.
''' </summary>
Public Class frmCer_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu tree has three top items with their leaves. Each leaf's Click handler opens exactly
    ''' one screen through Abrir_Pantalla.
    ''' </summary>
    Friend WithEvents mnuPrincipal As System.Windows.Forms.MainMenu
    Friend WithEvents mnuCatalogos As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCertificados As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCiudades As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEstados As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGrupos As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLocalizaciones As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDiasReg As System.Windows.Forms.MenuItem
    Friend WithEvents mnuParametros As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReportes As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDetalle As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResumen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAnualCon As System.Windows.Forms.MenuItem
    Friend WithEvents mnuProcesos As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCierreAnual As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Fills the client area and shows the certificates database name, whose last part is the year,
    ''' plus the user.
    ''' </summary>
    Friend WithEvents lblAno As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.mnuPrincipal = New System.Windows.Forms.MainMenu
        Me.mnuCatalogos = New System.Windows.Forms.MenuItem("Catálogos")
        Me.mnuCertificados = New System.Windows.Forms.MenuItem("Certificados")
        Me.mnuCiudades = New System.Windows.Forms.MenuItem("Ciudades")
        Me.mnuEstados = New System.Windows.Forms.MenuItem("Estados")
        Me.mnuGrupos = New System.Windows.Forms.MenuItem("Grupos")
        Me.mnuLocalizaciones = New System.Windows.Forms.MenuItem("Localizaciones")
        Me.mnuDiasReg = New System.Windows.Forms.MenuItem("Días registrados")
        Me.mnuParametros = New System.Windows.Forms.MenuItem("Parámetros")
        Me.mnuReportes = New System.Windows.Forms.MenuItem("Reportes")
        Me.mnuDetalle = New System.Windows.Forms.MenuItem("Detalle")
        Me.mnuResumen = New System.Windows.Forms.MenuItem("Resumen")
        Me.mnuAnualCon = New System.Windows.Forms.MenuItem("Anual de consumos")
        Me.mnuProcesos = New System.Windows.Forms.MenuItem("Procesos")
        Me.mnuCierreAnual = New System.Windows.Forms.MenuItem("Cierre anual")
        Me.lblAno = New System.Windows.Forms.Label
        Me.mnuCatalogos.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCertificados, _
            Me.mnuCiudades, Me.mnuEstados, Me.mnuGrupos, Me.mnuLocalizaciones, Me.mnuDiasReg, Me.mnuParametros})
        Me.mnuReportes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDetalle, _
            Me.mnuResumen, Me.mnuAnualCon})
        Me.mnuProcesos.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCierreAnual})
        Me.mnuPrincipal.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCatalogos, _
            Me.mnuReportes, Me.mnuProcesos})
        '
        'lblAno
        '
        Me.lblAno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAno.Name = "lblAno"
        '
        'frmCer_Principal
        '
        Me.ClientSize = New System.Drawing.Size(480, 120)
        Me.Controls.Add(Me.lblAno)
        Me.Menu = Me.mnuPrincipal
        Me.Name = "frmCer_Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Certificados"
    End Sub

    Private Sub frmCer_Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both values come from Carga_Configuracion, which Main runs before this form is created.
        lblAno.Text = modstrBDCer + " - " + modNombreUsuarioAcceso
    End Sub

    ''' <summary>
    ''' Every menu click builds a new form, shows it modally and disposes it in Finally, so no
    ''' screen state survives between openings. An exception that reaches ShowDialog is shown in a
    ''' message box instead of ending the application.
    ''' </summary>
    Private Sub Abrir_Pantalla(ByVal frmPantalla As Form)
        Try
            frmPantalla.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            frmPantalla.Dispose()
        End Try
    End Sub

    Private Sub mnuCertificados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCertificados.Click
        Abrir_Pantalla(New frmCer_AltaClientes)
    End Sub

    Private Sub mnuCiudades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCiudades.Click
        Abrir_Pantalla(New frmCer_AltaCiudades)
    End Sub

    Private Sub mnuEstados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEstados.Click
        Abrir_Pantalla(New frmCer_AltaEstados)
    End Sub

    Private Sub mnuGrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrupos.Click
        Abrir_Pantalla(New frmCer_AltaGrupos)
    End Sub

    Private Sub mnuLocalizaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLocalizaciones.Click
        Abrir_Pantalla(New frmCer_AltaLoc)
    End Sub

    Private Sub mnuDiasReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDiasReg.Click
        Abrir_Pantalla(New frmCer_ConsultaDiasReg)
    End Sub

    Private Sub mnuParametros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuParametros.Click
        Abrir_Pantalla(New frmCer_Parametros)
    End Sub

    Private Sub mnuDetalle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDetalle.Click
        Abrir_Pantalla(New FrmCer_Detalle)
    End Sub

    Private Sub mnuResumen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResumen.Click
        Abrir_Pantalla(New frmCer_Resumen)
    End Sub

    Private Sub mnuAnualCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAnualCon.Click
        Abrir_Pantalla(New frmCer_AnualCon)
    End Sub

    Private Sub mnuCierreAnual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCierreAnual.Click
        ' Abrir_Pantalla returns only after the screen has closed, so mCieAnu already holds what
        ' the year-end closing left there. Carga_Configuracion starts it at 0. Closing this form
        ' ends Application.Run, and with it Main.
        Abrir_Pantalla(New frmCer_CierreAnual)
        'Terminado el cierre anual se cierra la aplicación
        If mCieAnu = 1 Then
            Me.Close()
        End If
    End Sub

End Class
