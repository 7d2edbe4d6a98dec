Option Strict Off
Option Explicit On
Imports RenbeVo

''' <summary>Catálogos: alta, cambio y baja por las pantallas, con su bitácora y sus negativas.</summary>
Public Class PruebaCatalogos

    ''' <summary>
    ''' Counts audit rows in CerSeguridad whose type matches strTipoMov and whose activity contains
    ''' strTexto. Both values go into LIKE patterns, so a type of "_" matches any one-character
    ''' type. That lets a single call count alta, cambio and baja together.
    ''' </summary>
    Private Function Bitacora(ByVal strTipoMov As String, ByVal strTexto As String) As Integer
        ' CInt turns the COUNT(*) result into an Integer so it compares with the numeric
        ' expectations. For example, after one insert, one change and one delete of city 009,
        ' Bitacora("_", "Ciudad, 009") yields 3.
        Return CInt(Consulta("SELECT COUNT(*) FROM CerSeguridad WHERE CerSeguridad_Tipo LIKE '" + strTipoMov + _
            "' AND CerSeguridad_Actividad LIKE '%" + strTexto + "%'"))
    End Function

    <Fact>
    Public Sub Estados_AltaCambioYBaja()
        ' Every test calls Preparar first. The later assertions rely on seeded rows, such as state
        ' 001 already being used by a city and certificates 1001 to 1003 existing.
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaEstados)()
        ' The key is typed before the name. The same key is typed again before each later step,
        ' and the check on cstrEstado shows that doing so reloads the stored row into the form.
        frm.txtClaveEstado.Text = "009"
        frm.cstrEstado.Text = "Chihuahua"
        Boton(frm.tbaPrincipal, 10)
        Assert.Equal("Chihuahua", Consulta("SELECT CerEstado_Estado FROM CerEstado WHERE CerEstado_ClaveEstado = '009'"))
        frm.txtClaveEstado.Text = "009"
        Assert.Equal("Chihuahua", frm.cstrEstado.Text)
        frm.cstrEstado.Text = "Chihuahua Norte"
        ' The same button that inserted the row now, with an existing key, updates its name. The
        ' query below checks the new value rather than a second row.
        Boton(frm.tbaPrincipal, 10)
        Assert.Equal("Chihuahua Norte", Consulta("SELECT CerEstado_Estado FROM CerEstado WHERE CerEstado_ClaveEstado = '009'"))
        frm.txtClaveEstado.Text = "009"
        ' The button at index 14 removes the row, which the zero count below confirms.
        Boton(frm.tbaPrincipal, 14)
        Assert.Equal(0, Consulta("SELECT COUNT(*) FROM CerEstado WHERE CerEstado_ClaveEstado = '009'"))
        ' Each of the three movements must leave exactly one audit row, typed A, M and B
        ' respectively. All three are found through the text "Estado, 009".
        Assert.Equal(1, Bitacora("A", "Estado, 009"))
        Assert.Equal(1, Bitacora("M", "Estado, 009"))
        Assert.Equal(1, Bitacora("B", "Estado, 009"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Estados_BajaNegadaSiUnaCiudadLoUsa()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaEstados)()
        frm.txtClaveEstado.Text = "001"
        ' State 001 is referenced by a city, so the deletion is refused: the first captured
        ' message names the reason and the row is still counted once.
        Boton(frm.tbaPrincipal, 14)
        Assert.Contains("Ya está asignado a una ciudad", colMensajes(0))
        Assert.Equal(1, Consulta("SELECT COUNT(*) FROM CerEstado WHERE CerEstado_ClaveEstado = '001'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Ciudades_AltaConEstadoDeLaConsultaCambioYBaja()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaCiudades)()
        frm.txtClaveCiudad.Text = "009"
        frm.cstrCiudad.Text = "Zapopan"
        ' AccionDialogo is set before the menu click so that, when the lookup opens, Elegir picks
        ' the grdEstado row whose CerEstado_ClaveEstado is 002. The picked key then appears in
        ' cstrClaveEstado.
        AccionDialogo = Elegir("grdEstado", "CerEstado_ClaveEstado", "002")
        frm.cmnConEdo.PerformClick()
        Assert.Equal("002", frm.cstrClaveEstado.Text)
        Boton(frm.tbaPrincipal, 10)
        ' Concatenating name and state key checks both columns with one query: "Zapopan" plus
        ' "002".
        Assert.Equal("Zapopan002", Consulta("SELECT CerCiudad_Ciudad || CerCiudad_ClaveEstado FROM CerCiudad WHERE CerCiudad_ClaveCiudad = '009'"))
        frm.txtClaveCiudad.Text = "009"
        frm.cstrCiudad.Text = "Zapopan Centro"
        Boton(frm.tbaPrincipal, 10)
        Assert.Equal("Zapopan Centro", Consulta("SELECT CerCiudad_Ciudad FROM CerCiudad WHERE CerCiudad_ClaveCiudad = '009'"))
        frm.txtClaveCiudad.Text = "009"
        Boton(frm.tbaPrincipal, 14)
        Assert.Equal(0, Consulta("SELECT COUNT(*) FROM CerCiudad WHERE CerCiudad_ClaveCiudad = '009'"))
        ' With "_" as the type, 3 means the alta, the cambio and the baja of city 009 were each
        ' logged once.
        Assert.Equal(3, Bitacora("_", "Ciudad, 009"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Ciudades_BajaNegadaSiUnCertificadoViveAhi()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaCiudades)()
        frm.txtClaveCiudad.Text = "001"
        Boton(frm.tbaPrincipal, 14)
        ' City 001 is referenced by a certificate, so its deletion is refused and the row remains.
        Assert.Contains("Ya está asignado a un certificado", colMensajes(0))
        Assert.Equal(1, Consulta("SELECT COUNT(*) FROM CerCiudad WHERE CerCiudad_ClaveCiudad = '001'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Grupos_AltaCambioYBaja()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaGrupos)()
        frm.txtClaveGrupo.Text = "C01"
        frm.cstrGrupo.Text = "Socios"
        Boton(frm.tbaPrincipal, 10)
        frm.txtClaveGrupo.Text = "C01"
        Assert.Equal("Socios", frm.cstrGrupo.Text)
        frm.cstrGrupo.Text = "Socios fundadores"
        Boton(frm.tbaPrincipal, 10)
        Assert.Equal("Socios fundadores", Consulta("SELECT CerGrupo_Grupo FROM CerGrupo WHERE CerGrupo_ClaveGrupo = 'C01'"))
        frm.txtClaveGrupo.Text = "C01"
        Boton(frm.tbaPrincipal, 14)
        Assert.Equal(0, Consulta("SELECT COUNT(*) FROM CerGrupo WHERE CerGrupo_ClaveGrupo = 'C01'"))
        ' The group's audit text carries "Grupo, C01", and all three movements must be present.
        Assert.Equal(3, Bitacora("_", "Grupo, C01"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Grupos_BajaNegadaSiUnCertificadoPertenece()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaGrupos)()
        frm.txtClaveGrupo.Text = "A01"
        Boton(frm.tbaPrincipal, 14)
        Assert.Contains("Ya está asignado a un certificado", colMensajes(0))
        Assert.Equal(1, Consulta("SELECT COUNT(*) FROM CerGrupo WHERE CerGrupo_ClaveGrupo = 'A01'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Localizaciones_ClaveDeTresDigitosAltaCambioYBaja()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaLoc)()
        frm.txtClave.Text = "7"
        ' Pressing Enter after "7" pads the key to three digits. All later queries therefore use
        ' "007".
        Tecla(frm.txtClave, Keys.Enter)
        Assert.Equal("007", frm.txtClave.Text)
        frm.cstrLoc.Text = "Sierra Sur"
        frm.cStrUrl.Text = "sur.sierra.local"
        Boton(frm.tbaPrincipal, 10)
        ' Only name and URL were entered, yet the new row must hold CerLoc_Sta '0' and a
        ' CerLoc_Vec of 372 '0' characters. The whole row is compared as one pipe-joined string.
        Assert.Equal("Sierra Sur|sur.sierra.local|0|" + StrDup(372, "0"), Consulta( _
            "SELECT CerLoc_Nombre || '|' || CerLoc_Url || '|' || CerLoc_Sta || '|' || CerLoc_Vec FROM CerLoc WHERE CerLoc_Clave = '007'"))
        frm.txtClave.Text = "007"
        frm.cstrLoc.Text = "Sierra Poniente"
        Boton(frm.tbaPrincipal, 10)
        Assert.Equal("Sierra Poniente", Consulta("SELECT CerLoc_Nombre FROM CerLoc WHERE CerLoc_Clave = '007'"))
        frm.txtClave.Text = "007"
        Boton(frm.tbaPrincipal, 14)
        Assert.Equal(0, Consulta("SELECT COUNT(*) FROM CerLoc WHERE CerLoc_Clave = '007'"))
        ' The location's audit rows are matched on the key "007" alone, and three are expected.
        Assert.Equal(3, Bitacora("_", "007"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Localizaciones_UnaSolaLocalYBajaNegadaConDiasRegistrados()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaLoc)()
        frm.txtClave.Text = "002"
        ' Checking chkSta while another location already holds the local flag is refused: a
        ' message is recorded and the box is unchecked again.
        frm.chkSta.Checked = True
        Assert.Equal("Ya existe otra localización (local)", colMensajes(0))
        Assert.False(frm.chkSta.Checked)
        ' After CerLoc_Sta is cleared on every row, the same check is accepted and fills cStrUrl
        ' with "(local)".
        Ejecutar_Sql("UPDATE CerLoc SET CerLoc_Sta = '0'")
        frm.chkSta.Checked = True
        Assert.Equal("(local)", frm.cStrUrl.Text)
        Boton(frm.tbaPrincipal, 12)
        frm.txtClave.Text = "001"
        Boton(frm.tbaPrincipal, 14)
        ' Index 1 is used because index 0 holds the earlier refusal. Location 001 has registered
        ' days, so its deletion is denied and the row stays.
        Assert.Contains("Ya tiene días registrados", colMensajes(1))
        Assert.Equal(1, Consulta("SELECT COUNT(*) FROM CerLoc WHERE CerLoc_Clave = '001'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ClaveVaciaONoNumerica_LaCajaDeClaveSigueAbierta()
        Preparar()
        Dim frmEstados = Abrir(Of frmCer_AltaEstados)()
        ' Enter on an empty key must leave the key box enabled, so the form does not move on to
        ' capture.
        Tecla(frmEstados.txtClaveEstado, Keys.Enter)
        Assert.True(frmEstados.txtClaveEstado.Enabled)
        frmEstados.Close()
        Dim frmCiudades = Abrir(Of frmCer_AltaCiudades)()
        Tecla(frmCiudades.txtClaveCiudad, Keys.Enter)
        Assert.True(frmCiudades.txtClaveCiudad.Enabled)
        frmCiudades.Close()
        Dim frmLoc = Abrir(Of frmCer_AltaLoc)()
        ' For locations, the "Sólo números" error appears as soon as the text changes, without
        ' pressing Enter, and the key box stays enabled.
        frmLoc.txtClave.Text = "abc"
        Assert.Equal("Sólo números", frmLoc.ErrorProv.GetError(frmLoc.txtClave))
        Assert.True(frmLoc.txtClave.Enabled)
        frmLoc.Close()
    End Sub

    <Fact>
    Public Sub AltaDeClaveQueOtroUsuarioYaGrabo_AvisaSinBitacoraYConservaLaCaptura()
        Preparar()
        Dim frmEstados = Abrir(Of frmCer_AltaEstados)()
        frmEstados.txtClaveEstado.Text = "009"
        ' The row for key 009 is inserted straight into the table after the form accepted the key
        ' as new. This makes the form's own insert collide.
        Ejecutar_Sql("INSERT INTO CerEstado VALUES ('009', 'Durango')")
        frmEstados.cstrEstado.Text = "Chihuahua"
        Boton(frmEstados.tbaPrincipal, 10)
        ' After the failed save the typed name must still be in the form, so the capture is not
        ' lost.
        Assert.Equal("Chihuahua", frmEstados.cstrEstado.Text)
        frmEstados.Close()
        Dim frmCiudades = Abrir(Of frmCer_AltaCiudades)()
        frmCiudades.txtClaveCiudad.Text = "009"
        Ejecutar_Sql("INSERT INTO CerCiudad VALUES ('009', 'Tepic', '002')")
        frmCiudades.cstrCiudad.Text = "Zapopan"
        frmCiudades.cstrClaveEstado.Text = "002"
        Boton(frmCiudades.tbaPrincipal, 10)
        Assert.Equal("Zapopan", frmCiudades.cstrCiudad.Text)
        frmCiudades.Close()
        Dim frmLoc = Abrir(Of frmCer_AltaLoc)()
        frmLoc.txtClave.Text = "007"
        Ejecutar_Sql("INSERT INTO CerLoc VALUES ('007', 'Otra', 'otra.local', '0', '" + StrDup(372, "0") + "', '1')")
        frmLoc.cstrLoc.Text = "Sierra Sur"
        frmLoc.cStrUrl.Text = "sur.sierra.local"
        Boton(frmLoc.tbaPrincipal, 10)
        Assert.Equal("Sierra Sur", frmLoc.cstrLoc.Text)
        frmLoc.Close()
        ' One warning per form gives three messages. Bitacora("_", "") counts audit rows of any
        ' one-character type, and none may exist.
        Assert.Equal(3, colMensajes.Count)
        Assert.Equal(0, Bitacora("_", ""))
        ' The rows inserted directly survive untouched: the three names concatenate to
        ' "DurangoTepicOtra".
        Assert.Equal("DurangoTepicOtra", Consulta("SELECT (SELECT CerEstado_Estado FROM CerEstado WHERE CerEstado_ClaveEstado = '009') || " + _
            "(SELECT CerCiudad_Ciudad FROM CerCiudad WHERE CerCiudad_ClaveCiudad = '009') || (SELECT CerLoc_Nombre FROM CerLoc WHERE CerLoc_Clave = '007')"))
    End Sub

End Class
