Option Strict Off
Option Explicit On
Imports RenbeVo

''' <summary>Parámetros del módulo y días registrados por localización.</summary>
Public Class PruebaParametros

    <Fact>
    Public Sub Parametros_MuestraYGrabaElRenglon0001()
        Preparar()
        ' Known values are written directly. The assertion below shows a VecPrm starting with '1'
        ' appears as a checked chkIva, and Iva appears with four decimals.
        Ejecutar_Sql("UPDATE CerPrm SET CerPrm_VecPrm = '10000000', CerPrm_Iva = 16, CerPrm_Cargo = '9001', CerPrm_Abono = '9002'")
        Dim frm = Abrir(Of frmCer_Parametros)()
        Assert.Equal("9001|9002|16.0000|True", String.Join("|", frm.ctxtCerCon.Text, frm.ctxtCerDep.Text, frm.ctxtIva.Text, frm.chkIva.Checked))
        frm.ctxtCerCon.Text = "8001"
        frm.ctxtCerDep.Text = "8002"
        frm.ctxtIva.Text = "8.5"
        frm.chkIva.Checked = False
        ' The button at index 2 saves the parameters into row 0001.
        Boton(frm.tbaPrincipal, 2)
        ' Unchecking chkIva turns VecPrm into "00000000", and Iva 8.5 is stored as 8.5000.
        Assert.Equal("8001|8002|8.5000|00000000", Consulta("SELECT CerPrm_Cargo || '|' || CerPrm_Abono || '|' || CerPrm_Iva || '|' || CerPrm_VecPrm FROM CerPrm WHERE CerPrm_Clave = '0001'"))
        ' The module values modCon, modDep and modIvaInc follow the save too, without reopening
        ' the form.
        Assert.Equal("8001|8002|0|8.5000", String.Join("|", modCon, modDep, modIvaInc, frm.ctxtIva.Text))
        Assert.Equal(1, CInt(Consulta("SELECT COUNT(*) FROM CerSeguridad WHERE CerSeguridad_Tipo = 'M' AND CerSeguridad_Actividad = 'Modificación: Parámetros'")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DiasRegistrados_ClaveTecleadaYDeLaConsulta()
        Preparar()
        Dim frm = Abrir(Of frmCer_ConsultaDiasReg)()
        frm.txtClave.Text = "1"
        ' "1" plus Enter is padded to "001", and that location's name and URL are loaded.
        Tecla(frm.txtClave, Keys.Enter)
        Assert.Equal("001|Sierra Centro|(local)", String.Join("|", frm.txtClave.Text, frm.lblNombre.Text, frm.lblUrl.Text))
        Dim colMarcados As New List(Of String)
        ' Collects the names of the checked boxes in GroupBox2. Sorting them as strings puts
        ' CheckBox170 before CheckBox45, so the expected list is in text order.
        For Each ctlCaja As Control In frm.GroupBox2.Controls
            If TypeOf ctlCaja Is CheckBox AndAlso CType(ctlCaja, CheckBox).Checked Then colMarcados.Add(ctlCaja.Name)
        Next
        colMarcados.Sort()
        Assert.Equal("CheckBox170,CheckBox365,CheckBox45,CheckBox5,CheckBox6,CheckBox63", String.Join(",", colMarcados))
        ' Picking location 002 through the lookup replaces name and days, and CheckBox5 is no
        ' longer checked.
        AccionDialogo = Elegir("grdLoc", "aLoc", "002")
        frm.mnuConLoc.PerformClick()
        Assert.Equal("Sierra Norte", frm.lblNombre.Text)
        Assert.False(frm.CheckBox5.Checked)
        frm.Close()
    End Sub

    <Fact>
    Public Sub DiasRegistrados_ClaveVaciaNoNumericaOInexistente()
        Preparar()
        Dim frm = Abrir(Of frmCer_ConsultaDiasReg)()
        ' Empty, non-numeric and unknown keys each leave their own ErrorProvider text, and the
        ' unknown key clears lblNombre.
        Tecla(frm.txtClave, Keys.Enter)
        Assert.Equal("Este campo requiere información", frm.ErrorProv.GetError(frm.txtClave))
        frm.txtClave.Text = "A1"
        Tecla(frm.txtClave, Keys.Enter)
        Assert.Equal("Sólo números", frm.ErrorProv.GetError(frm.txtClave))
        frm.txtClave.Text = "9"
        Tecla(frm.txtClave, Keys.Enter)
        Assert.Equal("No existe la clave de Localización", frm.ErrorProv.GetError(frm.txtClave))
        Assert.Equal("", frm.lblNombre.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Parametros_PluSoloDigitosIvaUnSoloPunto()
        Preparar()
        Dim frm = Abrir(Of frmCer_Parametros)()
        ' Rechaza raises OnKeyPress on the box through Invocar. It returns Handled, which is true
        ' when the box rejects the keystroke.
        Dim Rechaza = Function(ctlCaja As TextBox, chrTecla As Char) As Boolean
                          Dim kpeTecla As New KeyPressEventArgs(chrTecla)
                          Invocar(ctlCaja, "OnKeyPress", kpeTecla)
                          Return kpeTecla.Handled
                      End Function
        Assert.False(Rechaza(frm.ctxtCerCon, "7"c))
        Assert.True(Rechaza(frm.ctxtCerCon, "A"c))
        Assert.True(Rechaza(frm.ctxtCerCon, "."c))
        frm.ctxtIva.Text = "16"
        ' A first dot is accepted in Iva, a second one after "16.5" is rejected, and letters
        ' always are.
        Assert.False(Rechaza(frm.ctxtIva, "."c))
        frm.ctxtIva.Text = "16.5"
        Assert.True(Rechaza(frm.ctxtIva, "."c))
        Assert.True(Rechaza(frm.ctxtIva, "x"c))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Parametros_IvaVacioOFueraDeRangoAvisaYNoRegistra()
        Preparar()
        ' The stored Iva is read as text first, so the final check can prove it was not changed.
        Dim strIva As String = Consulta("SELECT CAST(CerPrm_Iva AS text) FROM CerPrm WHERE CerPrm_Clave = '0001'")
        Dim frm = Abrir(Of frmCer_Parametros)()
        frm.ctxtIva.Text = ""
        Boton(frm.tbaPrincipal, 2)
        ' An empty Iva gives one message and 1000000 gives a second. Nothing is saved, modIva is
        ' not changed and no audit row is written.
        Assert.Single(colMensajes)
        frm.ctxtIva.Text = "1000000"
        Boton(frm.tbaPrincipal, 2)
        Assert.Equal(2, colMensajes.Count)
        Assert.Equal(strIva, Consulta("SELECT CAST(CerPrm_Iva AS text) FROM CerPrm WHERE CerPrm_Clave = '0001'"))
        Assert.NotEqual("1000000", modIva)
        Assert.Equal(0, CInt(Consulta("SELECT COUNT(*) FROM CerSeguridad")))
        frm.Close()
    End Sub

End Class
