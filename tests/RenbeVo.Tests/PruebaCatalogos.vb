Option Strict Off
Option Explicit On
Imports RenbeVo

''' <summary>Catálogos: alta, cambio y baja por las pantallas, con su bitácora y sus negativas.</summary>
Public Class PruebaCatalogos

    Private Function Bitacora(ByVal strTipoMov As String, ByVal strTexto As String) As Integer
        Return CInt(Consulta("SELECT COUNT(*) FROM CerSeguridad WHERE CerSeguridad_Tipo = '" + strTipoMov + _
            "' AND CerSeguridad_Actividad LIKE '%" + strTexto + "%'"))
    End Function

    <Fact>
    Public Sub Estados_AltaCambioYBaja()
        Preparar()
        Dim frm = Abrir(Of frmCer_AltaEstados)()
        frm.txtClaveEstado.Text = "009"
        frm.cstrEstado.Text = "Chihuahua"
        Boton(frm.tbaPrincipal, 10)
        Assert.Equal("Chihuahua", Consulta("SELECT CerEstado_Estado FROM CerEstado WHERE CerEstado_ClaveEstado = '009'"))
        frm.txtClaveEstado.Text = "009"
        Assert.Equal("Chihuahua", frm.cstrEstado.Text)
        frm.cstrEstado.Text = "Chihuahua Norte"
        Boton(frm.tbaPrincipal, 10)
        Assert.Equal("Chihuahua Norte", Consulta("SELECT CerEstado_Estado FROM CerEstado WHERE CerEstado_ClaveEstado = '009'"))
        frm.txtClaveEstado.Text = "009"
        Boton(frm.tbaPrincipal, 14)
        Assert.Equal(0, Consulta("SELECT COUNT(*) FROM CerEstado WHERE CerEstado_ClaveEstado = '009'"))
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
        Boton(frm.tbaPrincipal, 14)
        Assert.Contains("Ya está asignado a una ciudad", colMensajes(0))
        Assert.Equal(1, Consulta("SELECT COUNT(*) FROM CerEstado WHERE CerEstado_ClaveEstado = '001'"))
        frm.Close()
    End Sub

End Class
