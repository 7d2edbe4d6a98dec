Option Strict Off
Option Explicit On
Imports RenbeVo

''' <summary>Detalle, Resumen y Anual de consumos sobre los movimientos de muestra.</summary>
Public Class PruebaReportes

    ''' <summary>
    ''' Returns the distinct trimmed aCer values of the grid's view, sorted and comma-joined.
    ''' Several movements of one certificate count once, so the result reads like "1002,1003".
    ''' </summary>
    Private Function Claves(ByVal grdReporte As DataGrid) As String
        Dim davReporte As DataView = grdReporte.DataSource
        Dim colClaves As New List(Of String)
        For intFila As Integer = 0 To davReporte.Count - 1
            If Not colClaves.Contains(davReporte(intFila)("aCer").ToString.Trim) Then colClaves.Add(davReporte(intFila)("aCer").ToString.Trim)
        Next
        colClaves.Sort()
        Return String.Join(",", colClaves)
    End Function

    <Fact>
    Public Sub Detalle_MovimientosPorClaveYTotales()
        Preparar()
        Dim frm = Abrir(Of FrmCer_Detalle)()
        ' With no filter the detail shows 8 movements, deposits of 1,800.00 and consumos of
        ' 750.50.
        Assert.Equal("8|1,800.00|750.50", frm.lblTotal.Text + "|" + frm.lblDepositos.Text + "|" + frm.lblConsumos.Text)
        frm.txtClaveCer.Text = "1"
        ' A partial key such as "1" yields no rows even though 1001 exists, so the key filter
        ' needs the whole key.
        Assert.Equal("0", frm.lblTotal.Text)
        frm.txtClaveCer.Text = "1001"
        Assert.Equal("3|500.00|200.50", frm.lblTotal.Text + "|" + frm.lblDepositos.Text + "|" + frm.lblConsumos.Text)
        Dim davDetalle As DataView = frm.grdCdx.DataSource
        ' Two of 1001's three movements are consumos at Sierra Centro.
        Assert.Equal(2, davDetalle.ToTable().Select("aDes = 'Consumo' AND aLcc = 'Sierra Centro'").Length)
        ' The button at index 2 clears the key and brings back all 8 movements.
        Boton(frm.tbaPrincipal, 2)
        Assert.Equal("", frm.txtClaveCer.Text)
        Assert.Equal("8", frm.lblTotal.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Detalle_RangoDeFechasDeAlta()
        Preparar()
        Dim frm = Abrir(Of FrmCer_Detalle)()
        frm.dtpFecha1.Value = New Date(2022, 1, 1)
        frm.dtpFecha2.Value = New Date(2023, 9, 1)
        ' An alta date range from 2022-01-01 to 2023-09-01 keeps only 1002 and 1003, with 5 of the
        ' movements.
        Assert.Equal("1002,1003", Claves(frm.grdCdx))
        Assert.Equal("5|1,300.00|550.00", frm.lblTotal.Text + "|" + frm.lblDepositos.Text + "|" + frm.lblConsumos.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Resumen_SaldosPorCertificadoYTotales()
        Preparar()
        Dim frm = Abrir(Of frmCer_Resumen)()
        ' The totals hold together: 150.00 anterior + 1,800.00 deposits − 750.50 consumos =
        ' 1,199.50, over 4 certificates and 8 visits.
        Assert.Equal("4|150.00|1,800.00|750.50|1,199.50|8", frm.lblTotal.Text + "|" + frm.lblAnterior.Text + "|" + _
            frm.lblDepositos.Text + "|" + frm.lblConsumos.Text + "|" + frm.lblSaldo.Text + "|" + frm.lblVisitas.Text)
        frm.txtClaveCer.Text = "1"
        Assert.Equal("0", frm.lblTotal.Text)
        frm.txtClaveCer.Text = "1001"
        Dim davResumen As DataView = frm.grdCdx.DataSource
        ' Certificate 1001: 100 + 500 − 200.50 = 399.50 across 3 visits.
        Assert.Equal("100.0000|500.0000|200.5000|399.5000|3", String.Join("|", davResumen(0)("aAnt"), davResumen(0)("aImp"), _
            davResumen(0)("aTot"), davResumen(0)("aSal"), davResumen(0)("aNum")))
        frm.txtNombre.Text = "A*a"
        ' A name filter of "A*a" matches no certificate.
        Assert.Equal("0", frm.lblTotal.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Resumen_ComparacionDeSaldoYRangoDeEdad()
        Preparar()
        Dim frm = Abrir(Of frmCer_Resumen)()
        ' Sign index 1 with 399.5 keeps only 1003, while index 0 also keeps 1001. 1001's balance
        ' is exactly 399.50, so index 0 includes the equal case.
        frm.cmbSigno.SelectedIndex = 1
        frm.ctxtSaldo.Text = "399.5"
        Assert.Equal("1003", Claves(frm.grdCdx))
        frm.cmbSigno.SelectedIndex = 0
        Assert.Equal("1001,1003", Claves(frm.grdCdx))
        frm.ctxtSaldo.Text = "0"
        ' Saldo 0 with ages 30 to 50 keeps 1001 and 1002. Their totals are 100 + 800 − 400.50 =
        ' 499.50 over 5 visits.
        frm.nupMin.Value = 30
        frm.nupMax.Value = 50
        Assert.Equal("1001,1002", Claves(frm.grdCdx))
        Assert.Equal("2|100.00|800.00|400.50|499.50|5", frm.lblTotal.Text + "|" + frm.lblAnterior.Text + "|" + _
            frm.lblDepositos.Text + "|" + frm.lblConsumos.Text + "|" + frm.lblSaldo.Text + "|" + frm.lblVisitas.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AnualDeConsumos_PorMesYGrupo()
        Preparar()
        Dim frm = Abrir(Of frmCer_AnualCon)()
        ' Without filters, 4 certificates and the monthly totals for January, February, March,
        ' June and December are shown.
        Assert.Equal("4|121|200|80|250|100", String.Join("|", frm.lblTotal.Text, frm.lbl01.Text, frm.lbl02.Text, frm.lbl03.Text, frm.lbl06.Text, frm.lbl12.Text))
        frm.txtClaveCer.Text = "9"
        Assert.Equal("0", frm.lblTotal.Text)
        frm.txtClaveCer.Text = ""
        frm.txtNombre.Text = "A*a"
        Assert.Equal("0", frm.lblTotal.Text)
        frm.txtNombre.Text = ""
        ' Group A01 keeps 1001 and 1003, and February drops to 0 while the other months keep their
        ' totals.
        frm.ctxtClaveGrupo.Text = "A01"
        Assert.Equal("1001,1003", Claves(frm.grdCdx))
        Assert.Equal("2|121|0|80|250|100", String.Join("|", frm.lblTotal.Text, frm.lbl01.Text, frm.lbl02.Text, frm.lbl03.Text, frm.lbl06.Text, frm.lbl12.Text))
        Dim davAnual As DataView = frm.grdCdx.DataSource
        ' Adds the second row's yearly total to the first row's January amount; the sum must be
        ' 470.5.
        Assert.Equal(470.5D, CDec(davAnual(1)("aTot")) + CDec(davAnual(0)("aEne")))
        frm.Close()
    End Sub

End Class
