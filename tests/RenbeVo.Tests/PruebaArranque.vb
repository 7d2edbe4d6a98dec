Option Strict Off
Option Explicit On
Imports RenbeVo

Public Class PruebaArranque

    ''' <summary>
    ''' Sub Main abre la ventana principal contra el sustituto y cada opción del menú abre su
    ''' pantalla sin error.
    ''' </summary>
    <Fact>
    Public Sub Main_AbreVentanaYCadaPantalla()
        Dim tmrPrincipal As New Timer
        Dim strTitulo As String = ""
        Preparar()
        tmrPrincipal.Interval = 200
        AddHandler tmrPrincipal.Tick, Sub()
                                          For Each frmAbierta As Form In Application.OpenForms
                                              If TypeOf frmAbierta Is frmCer_Principal Then
                                                  tmrPrincipal.Stop()
                                                  Dim frmPrincipal As frmCer_Principal = frmAbierta
                                                  strTitulo = frmPrincipal.lblAno.Text
                                                  For Each mnuOpcion As MenuItem In frmPrincipal.mnuPrincipal.MenuItems
                                                      For Each mnuPantalla As MenuItem In mnuOpcion.MenuItems
                                                          mnuPantalla.PerformClick()
                                                      Next
                                                  Next
                                                  frmPrincipal.Close()
                                                  Exit For
                                              End If
                                          Next
                                      End Sub
        tmrPrincipal.Start()
        modGlobales.Main()
        Assert.Equal(modstrBDCer + " - Administrador", strTitulo)
        Assert.Equal({"frmCer_AltaClientes", "frmCer_AltaCiudades", "frmCer_AltaEstados", "frmCer_AltaGrupos", _
            "frmCer_AltaLoc", "frmCer_ConsultaDiasReg", "frmCer_Parametros", "FrmCer_Detalle", "frmCer_Resumen", _
            "frmCer_AnualCon", "frmCer_CierreAnual"}, colDialogos.ToArray())
        Assert.Empty(colMensajes)
    End Sub

End Class
