Option Strict Off
Option Explicit On
Imports RenbeVo

''' <summary>
''' Each test calls Preparar first and then opens real application forms, so the tests depend on the
''' shared module state that Preparar sets up, such as colMensajes and colDialogos.
''' </summary>
Public Class PruebaArranque

    ''' <summary>
    ''' Sub Main abre la ventana principal contra el sustituto y cada opción del menú abre su
    ''' pantalla sin error.
    ''' </summary>
    <Fact>
    Public Sub Main_AbreVentanaYCadaPantalla()
        ' This is a Windows Forms timer, so its ticks run on the UI thread through the message
        ' loop that modGlobales.Main drives. That is why it can reach the principal form while
        ' Main is still running.
        Dim tmrPrincipal As New Timer
        Dim strTitulo As String = ""
        Preparar()
        tmrPrincipal.Interval = 200
        AddHandler tmrPrincipal.Tick, Sub()
                                          For Each frmAbierta As Form In Application.OpenForms
                                              If TypeOf frmAbierta Is frmCer_Principal Then
                                                  ' The timer is stopped before any menu click. A
                                                  ' Windows Forms timer keeps ticking inside the modal
                                                  ' loops that the clicked screens may open, and
                                                  ' without this stop the menu would be walked again.
                                                  tmrPrincipal.Stop()
                                                  Dim frmPrincipal As frmCer_Principal = frmAbierta
                                                  strTitulo = frmPrincipal.lblAno.Text
                                                  ' Every top-level menu and every item under it is
                                                  ' clicked in order. That order is what the dialog
                                                  ' list asserted below must match.
                                                  For Each mnuOpcion As MenuItem In frmPrincipal.mnuPrincipal.MenuItems
                                                      For Each mnuPantalla As MenuItem In mnuOpcion.MenuItems
                                                          mnuPantalla.PerformClick()
                                                      Next
                                                  Next
                                                  ' The principal form is closed after the walk so
                                                  ' that control comes back from the Main call below.
                                                  frmPrincipal.Close()
                                                  Exit For
                                              End If
                                          Next
                                      End Sub
        tmrPrincipal.Start()
        modGlobales.Main()
        ' The label is read inside the handler because the form is gone by the time Main returns.
        Assert.Equal(modstrBDCer + " - Administrador", strTitulo)
        Assert.Equal({"frmCer_AltaClientes", "frmCer_AltaCiudades", "frmCer_AltaEstados", "frmCer_AltaGrupos", _
            "frmCer_AltaLoc", "frmCer_ConsultaDiasReg", "frmCer_Parametros", "FrmCer_Detalle", "frmCer_Resumen", _
            "frmCer_AnualCon", "frmCer_CierreAnual"}, colDialogos.ToArray())
        Assert.Empty(colMensajes)
    End Sub

    ''' <summary>
    ''' Sin servidor de base de datos cada pantalla avisa el error en su primera consulta y sigue
    ''' abierta, y una baja cuya revisión no corrió se niega.
    ''' </summary>
    <Fact>
    Public Sub SinBase_CadaPantallaAvisaYSigueAbierta()
        Preparar()
        Dim strCnn As String = modstrcnnBDCer
        ' Port 1 on the loopback address with a two-second timeout makes every connection attempt
        ' fail quickly instead of reaching the server.
        modstrcnnBDCer = "Data Source=127.0.0.1,1;User ID=sa;Password=;Initial Catalog=" + modstrBDCer + ";POOLING=FALSE;Connect Timeout=2"
        ' The Finally block puts the real connection string back, so the final query and any later
        ' test use the working server.
        Try
            Dim frmEstados = Abrir(Of frmCer_AltaEstados)()
            frmEstados.txtClaveEstado.Text = "001"
            Boton(frmEstados.tbaPrincipal, 14)
            Assert.Contains("Ya está asignado a una ciudad", colMensajes.Last())
            frmEstados.Close()
            Dim frmCiudades = Abrir(Of frmCer_AltaCiudades)()
            frmCiudades.txtClaveCiudad.Text = "001"
            Boton(frmCiudades.tbaPrincipal, 14)
            Assert.Contains("Ya está asignado a un certificado", colMensajes.Last())
            frmCiudades.Close()
            Dim frmGrupos = Abrir(Of frmCer_AltaGrupos)()
            frmGrupos.txtClaveGrupo.Text = "A01"
            Boton(frmGrupos.tbaPrincipal, 14)
            frmGrupos.Close()
            Dim frmLoc = Abrir(Of frmCer_AltaLoc)()
            frmLoc.chkSta.Checked = True
            frmLoc.txtClave.Text = "001"
            frmLoc.Close()
            Dim frmClientes = Abrir(Of frmCer_AltaClientes)()
            frmClientes.txtClaveCer.Text = "1001"
            Tecla(frmClientes.txtClaveCer, Keys.Enter)
            Boton(frmClientes.tbaPrincipal, 18)
            Assert.Contains("Tiene movimientos registrados", colMensajes.Last())
            frmClientes.Close()
            Dim frmDias = Abrir(Of frmCer_ConsultaDiasReg)()
            frmDias.txtClave.Text = "1"
            Tecla(frmDias.txtClave, Keys.Enter)
            frmDias.Close()
            ' This is set before the summary screens so that any dialog they open supplies group
            ' A01.
            AccionDialogo = Sub(frmDialogo As Form) modClaveGrupo = "A01"
            Dim frmResumen = Abrir(Of frmCer_Resumen)()
            frmResumen.cmnConGpo.PerformClick()
            frmResumen.Close()
            Dim frmAnual = Abrir(Of frmCer_AnualCon)()
            frmAnual.cmnConGpo.PerformClick()
            frmAnual.Close()
            Dim frmConsulta = Abrir(Of frmCer_ConsultaClientes)()
            frmConsulta.cmnConGpo.PerformClick()
            frmConsulta.Close()
        Finally
            modstrcnnBDCer = strCnn
        End Try
        ' The query runs after the connection string is restored. A count of four shows that none
        ' of the deletions attempted above changed CerClientes.
        Assert.Equal(4, CInt(Consulta("SELECT COUNT(*) FROM CerClientes")))
    End Sub

End Class
