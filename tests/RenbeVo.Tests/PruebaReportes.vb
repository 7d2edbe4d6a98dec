Option Strict Off
Option Explicit On
Imports RenbeVo

Public Class PruebaReportes

    <Fact>
    Public Sub Sonda()
        Preparar()
        Dim frmD = Abrir(Of FrmCer_Detalle)()
        Console.WriteLine("D " & CType(frmD.grdCdx.DataSource, DataView).Count & " " & frmD.lblTotal.Text & " " & frmD.lblDepositos.Text & " " & frmD.lblConsumos.Text)
        frmD.Close()
        Dim frmR = Abrir(Of frmCer_Resumen)()
        Console.WriteLine("R " & CType(frmR.grdCdx.DataSource, DataView).Count & " " & frmR.lblTotal.Text & " " & frmR.lblAnterior.Text & " " & frmR.lblDepositos.Text & " " & frmR.lblConsumos.Text & " " & frmR.lblSaldo.Text & " " & frmR.lblVisitas.Text)
        frmR.Close()
        Dim frmA = Abrir(Of frmCer_AnualCon)()
        Console.WriteLine("A " & CType(frmA.grdCdx.DataSource, DataView).Count & " " & frmA.lblTotal.Text & " " & frmA.lbl01.Text & " " & frmA.lbl02.Text & " " & frmA.lbl06.Text & " " & frmA.lbl12.Text)
        frmA.Close()
        Dim frmC = Abrir(Of frmCer_ConsultaClientes)()
        Console.WriteLine("C " & CType(frmC.grdCliente.DataSource, DataView).Count)
        frmC.Close()
    End Sub

End Class
