Option Strict Off
Option Explicit On
Imports RenbeVo

''' <summary>Certificados (clientes): alta, lectura, cambio y baja, y sus negativas de baja.</summary>
Public Class PruebaCertificados

    ''' <summary>
    ''' Builds one pipe-joined string per certificate so a single assertion checks the whole row. It
    ''' holds name, city, group, the four one-character codes run together, birth date as YYYY-MM-DD
    ''' and SaldAnt. For example: "Elena Mora|002|B01|1211|date|0.0000".
    ''' </summary>
    Private Function Cliente(ByVal strClave As String) As String
        Return Consulta("SELECT CerClientes_Nombre || '|' || CerClientes_ClaveCiudad || '|' || CerClientes_Grupo || '|' || " + _
            "CerClientes_Sexo || CerClientes_EdoCivil || CerClientes_Tipo || CerClientes_Status || '|' || " + _
            "TO_CHAR(CerClientes_FecNac, 'YYYY-MM-DD') || '|' || CerClientes_SaldAnt FROM CerClientes WHERE CerClientes_ClaveCer = '" + strClave + "'")
    End Function

    <Fact>
    Public Sub AltaLecturaCambioYBaja()
        Preparar()
        ' The birth date is one day past the thirtieth birthday, so lblEdad must read exactly 30
        ' whatever the run date.
        Dim datNac As Date = Today.AddYears(-30).AddDays(-1)
        Dim frm = Abrir(Of frmCer_AltaClientes)()
        frm.txtClaveCer.Text = "2001"
        Tecla(frm.txtClaveCer, Keys.Enter)
        frm.ctxtNombre.Text = "Elena Mora"
        frm.ctxtDomicilio.Text = "Morelos 3"
        ' The city is picked through grdCiudad column aCcd. The group is picked by double click
        ' (bolDobleClic), so both ways of choosing a lookup row are exercised.
        AccionDialogo = Elegir("grdCiudad", "aCcd", "002")
        frm.cmnConCiu.PerformClick()
        AccionDialogo = Elegir("grdGrupo", "CerGrupo_ClaveGrupo", "B01", bolDobleClic:=True)
        frm.cmnConGrupo.PerformClick()
        Assert.Equal("Guadalajara", frm.lblCiudad.Text)
        Assert.Equal("Familias", frm.lblGrupo.Text)
        frm.cmbSexo.SelectedIndex = 1
        frm.CmbEdoCivil.SelectedIndex = 2
        frm.dtpFechaNac.Value = datNac
        frm.dtpFechaAlta.Value = Today.AddDays(-10)
        ' The age 30 comes from datNac. The days 10 come from dtpFechaAlta, set to today minus ten
        ' days.
        Assert.Equal("30", frm.lblEdad.Text)
        Assert.Equal("10", frm.lblDias.Text)
        frm.cmbTipo.SelectedIndex = 1
        frm.chkStatus.Checked = True
        ' On this form the save is the button at index 14, not 10 as on the catalog forms.
        Boton(frm.tbaPrincipal, 14)
        ' "1211" pairs with the choices made above: sex index 1, marital status index 2, type
        ' index 1 and status checked. SaldAnt starts at 0.0000.
        Assert.Equal("Elena Mora|002|B01|1211|" + Format(datNac, "yyyy-MM-dd") + "|0.0000", Cliente("2001"))

        ' The certificate is reloaded through the grdCliente lookup instead of the key box. The
        ' check on lblEstado shows that the city's state is resolved on load.
        AccionDialogo = Elegir("grdCliente", "aCer", "2001", 4)
        frm.mnuCer.PerformClick()
        Assert.Equal("Elena Mora", frm.ctxtNombre.Text)
        Assert.Equal("Estado: Jalisco", "Estado: " + frm.lblEstado.Text)
        frm.ctxtNombre.Text = "Elena Mora Ruiz"
        Boton(frm.tbaPrincipal, 14)
        Assert.StartsWith("Elena Mora Ruiz|002", Cliente("2001"))

        frm.txtClaveCer.Text = "2001"
        Tecla(frm.txtClaveCer, Keys.Enter)
        Boton(frm.tbaPrincipal, 18)
        ' Once the row is gone the query returns no value, so Consulta gives Nothing.
        Assert.Null(Consulta("SELECT CerClientes_Nombre FROM CerClientes WHERE CerClientes_ClaveCer = '2001'"))
        ' The alta, cambio and baja of certificate 2001 each leave one audit row, three in all.
        Assert.Equal(3, CInt(Consulta("SELECT COUNT(*) FROM CerSeguridad WHERE CerSeguridad_Actividad LIKE '%Certificado, 2001%'")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub BajaNegadaConMovimientosOSaldoInicial()
        Preparar()
        ' Removing 1003's movements leaves its saldo inicial as the only thing blocking its
        ' deletion, while 1001 keeps its movements.
        Ejecutar_Sql("DELETE FROM CerCdx WHERE CerCdx_Cer = '1003'")
        Dim frm = Abrir(Of frmCer_AltaClientes)()
        frm.txtClaveCer.Text = "1001"
        Tecla(frm.txtClaveCer, Keys.Enter)
        Boton(frm.tbaPrincipal, 18)
        Boton(frm.tbaPrincipal, 16)
        frm.txtClaveCer.Text = "1003"
        Tecla(frm.txtClaveCer, Keys.Enter)
        Boton(frm.tbaPrincipal, 18)
        ' The messages arrive in the order of the attempts: 1001 for movements, then 1003 for
        ' saldo inicial. Both rows still exist afterwards.
        Assert.Contains("Tiene movimientos registrados", colMensajes(0))
        Assert.Contains("Tiene saldo inicial", colMensajes(1))
        Assert.Equal(2, CInt(Consulta("SELECT COUNT(*) FROM CerClientes WHERE CerClientes_ClaveCer IN ('1001', '1003')")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Consulta_FiltrosPorSexoEstadoCivilYNombre()
        Preparar()
        Dim frm = Abrir(Of frmCer_ConsultaClientes)()
        ' The grid's DataView is kept, and each filter change on the form is seen through this
        ' same view's Count.
        Dim davConsulta As DataView = frm.grdCliente.DataSource
        Assert.Equal(4, davConsulta.Count)
        frm.cmbSexo.SelectedIndex = 2
        Assert.Equal(2, davConsulta.Count)
        frm.cmbEdoCivil.SelectedIndex = 3
        ' Sex index 2 together with marital status index 3 leaves only certificate 1003. Its
        ' joined columns are checked in one string.
        Assert.Equal("1003|Viudo|Femenino|Guadalajara|Jalisco", String.Join("|", davConsulta(0)("aCer"), davConsulta(0)("Eci"), _
            davConsulta(0)("aSex"), davConsulta(0)("aCiu"), davConsulta(0)("aEdo")))
        frm.cmbSexo.SelectedIndex = 0
        frm.cmbEdoCivil.SelectedIndex = 0
        frm.txtNombre.Text = "Zz"
        Assert.Equal(0, davConsulta.Count)
        frm.txtNombre.Text = "Bru"
        Assert.Equal("1002", davConsulta(0)("aCer"))
        Assert.Equal(1, davConsulta.Count)
        ' The text "B[u" matches no name, so the view is empty.
        frm.txtNombre.Text = "B[u"
        Assert.Equal(0, davConsulta.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ClaveVaciaGrupoInexistenteYAltaQueOtroUsuarioYaGrabo()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaClientes)()
        Tecla(frm.txtClaveCer, Keys.Enter)
        Assert.True(frm.txtClaveCer.Enabled)
        frm.txtClaveCer.Text = "1002"
        Tecla(frm.txtClaveCer, Keys.Enter)
        frm.ctxtClaveGrupo.Text = "A01"
        ' Changing the group to the unknown Z99 clears lblGrupo. The save that follows still
        ' leaves the stored group at B01.
        frm.ctxtClaveGrupo.Text = "Z99"
        Assert.Equal("", frm.lblGrupo.Text)
        Boton(frm.tbaPrincipal, 14)
        Assert.Equal("B01", Consulta("SELECT CerClientes_Grupo FROM CerClientes WHERE CerClientes_ClaveCer = '1002'"))
        Boton(frm.tbaPrincipal, 16)
        frm.txtClaveCer.Text = "2001"
        Tecla(frm.txtClaveCer, Keys.Enter)
        frm.ctxtNombre.Text = "Elena Mora"
        frm.ctxtClaveCiudad.Text = "002"
        frm.ctxtClaveGrupo.Text = "B01"
        ' Key 2001 is inserted directly after the form accepted it as new. The save then fails
        ' with "Error al grabar cliente", keeps the typed name and writes no audit row.
        Ejecutar_Sql("INSERT INTO CerClientes (CerClientes_ClaveCer, CerClientes_Nombre) VALUES ('2001', 'Otro')")
        Boton(frm.tbaPrincipal, 14)
        Assert.Contains("Error al grabar cliente", colMensajes.Last())
        Assert.Equal("Elena Mora", frm.ctxtNombre.Text)
        Assert.Equal(0, CInt(Consulta("SELECT COUNT(*) FROM CerSeguridad")))
        frm.Close()
    End Sub

End Class
