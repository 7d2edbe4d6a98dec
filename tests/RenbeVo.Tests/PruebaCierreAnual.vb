Option Strict Off
Option Explicit On
Imports System.IO
Imports RenbeVo

''' <summary>Cierre anual por el botón Iniciar de la pantalla, y sus negativas.</summary>
Public Class PruebaCierreAnual

    ''' <summary>
    ''' The Cer folder under modPathBD is where the year databases' data and log files are looked
    ''' for, attached from and copied to.
    ''' </summary>
    Private Function Carpeta_Cer() As String
        Return Path.Combine(modPathBD, "Cer")
    End Function

    Private Function Cnn_Master() As String
        ' This connection is to master, because sp_detach_db and sp_attach_db run there. Pooling
        ' is off, so each connection opened with it is closed rather than kept in a pool.
        Return "Data Source=" + modSvrSql + ";User ID=sa;Password=" + modPswSql + ";Initial Catalog=master;POOLING=FALSE"
    End Function

    ''' <summary>Deja el año anterior en línea y el vector de años como estaba, sin archivos sueltos.</summary>
    Private Sub Regresar_Ano(ByVal strAno As String, ByVal strVector As String, ByVal strBDAnt As String, ByVal strBDNva As String)
        ' The year vector is restored in the security database first, whatever state the closing
        ' left it in.
        Ejecutar_Sql("UPDATE SegAnos SET SegAnos_VectorAnos = '" + strVector + "'", modstrCnnBDSEG)
        Try
            ' Detaching the new-year database may fail when the closing never created it. The
            ' error is swallowed so the restore continues.
            Ejecutar_Sql("EXEC sp_detach_db '" + strBDNva + "', 'true'", Cnn_Master())
        Catch ex As Exception
        End Try
        Try
            ' The previous year's data and log files are reattached from the Cer folder. A
            ' failure, for instance when it is still attached, is ignored.
            Ejecutar_Sql("EXEC sp_attach_db '" + strBDAnt + "', '" + Carpeta_Cer() + "\" + strBDAnt + "_Data.mdf', '" + _
                Carpeta_Cer() + "\" + strBDAnt + "_Log.ldf'", Cnn_Master())
        Catch ex As Exception
        End Try
        ' Every file left in Cer is deleted, so the next test starts without leftover copies.
        For Each strArchivo As String In Directory.GetFiles(Carpeta_Cer())
            File.Delete(strArchivo)
        Next
        ' Reloading the configuration makes modstrBDCer and the related module values point at the
        ' restored year again.
        Carga_Configuracion()
    End Sub

    <Fact>
    Public Sub Cierre_LlevaSaldosAlAnoNuevoYVaciaTablas()
        Preparar()
        Dim strVector As String = modVectorAnos
        Dim strBDAnt As String = modstrBDCer
        ' For example, a modAno of "2024" gives "2025". The new database name is the first 13
        ' characters of the current name followed by that year.
        Dim strNuevo As String = Format(CInt(modAno) + 1, "0000")
        Dim strBDNva As String = Mid(modstrBDCer, 1, 13) + strNuevo
        Try
            Dim frm = Abrir(Of frmCer_CierreAnual)()
            ' The button at index 3 starts the closing, and mCieAnu must end at 1.
            Boton(frm.tbaPrincipal, 3)
            Assert.Equal(1, mCieAnu)
            Assert.Contains("Listo para trabajar con el año " + strNuevo, colMensajes.Last())
            Assert.Equal(strBDNva, modstrBDCer)
            Assert.Equal(strNuevo, Mid(CStr(Consulta("SELECT SegAnos_VectorAnos FROM SegAnos", modstrCnnBDSEG)), 1, 4))
            ' Each certificate's SaldAnt becomes its closing balance, in key order. For 1001 that
            ' is 100 + 500 − 200.50 = 399.50. The four values add up to the 1,199.50 shown on the
            ' Resumen form below.
            Assert.Equal("399.5000|100.0000|700.0000|0.0000", Consulta("SELECT string_agg(CAST(CerClientes_SaldAnt AS text), '|' ORDER BY CerClientes_ClaveCer) FROM CerClientes"))
            Assert.Equal(0, CInt(Consulta("SELECT COUNT(*) FROM CerCdx")))
            ' After the closing the movements are empty and location 001's CerLoc_Vec is back to
            ' 372 zeros.
            Assert.Equal(StrDup(372, "0"), Consulta("SELECT CerLoc_Vec FROM CerLoc WHERE CerLoc_Clave = '001'"))
            Assert.Equal("Proceso automático: Cierre anual. Se creó el " + strNuevo + ".", Consulta("SELECT string_agg(CerSeguridad_Actividad, '|') FROM CerSeguridad"))
            ' The old year's data file must remain in Cer after the closing.
            Assert.True(File.Exists(Path.Combine(Carpeta_Cer(), strBDAnt + "_Data.MDF")))
            Carga_Configuracion()
            Assert.Equal(strBDNva, modstrBDCer)
            Dim frmResumen = Abrir(Of frmCer_Resumen)()
            Assert.Equal("1,199.50", frmResumen.lblAnterior.Text)
            frmResumen.Close()
        Finally
            ' The Finally block puts the old year back even when an assertion fails. The count of
            ' 8 movements afterwards proves the old year is in use again.
            Regresar_Ano(Mid(strVector, 1, 4), strVector, strBDAnt, strBDNva)
        End Try
        Assert.Equal(8, CInt(Consulta("SELECT COUNT(*) FROM CerCdx")))
    End Sub

    <Fact>
    Public Sub Cierre_NegadoConUsuariosConectados()
        Preparar()
        ' Keeping an extra connection open on the certificate database makes the form refuse at
        ' open. It reports 1 connected user and stays hidden.
        Using cnnOtro As New SqlClient.SqlConnection(modstrcnnBDCer)
            cnnOtro.Open()
            Dim frm = Abrir(Of frmCer_CierreAnual)()
            Assert.Equal("No se puede hacer el cierre Hay 1 usuarios conectados ", colMensajes(0))
            Assert.False(frm.Visible)
        End Using
        Assert.Equal(8, CInt(Consulta("SELECT COUNT(*) FROM CerCdx")))
    End Sub

    <Fact>
    Public Sub Cierre_NegadoSiElAnoYaSeCerro()
        Preparar()
        ' An empty file under the next year's data-file name is enough for the form to report that
        ' the closing was already done.
        Dim strArchivo As String = Path.Combine(Carpeta_Cer(), Mid(modstrBDCer, 1, 13) + Format(CInt(modAno) + 1, "0000") + "_Data.MDF")
        Directory.CreateDirectory(Carpeta_Cer())
        File.WriteAllText(strArchivo, "")
        Try
            Dim frm = Abrir(Of frmCer_CierreAnual)()
            ' The button at index 1 opens frmCer_Informacion, which appears as the first recorded
            ' dialog.
            Boton(frm.tbaPrincipal, 1)
            Assert.Equal("frmCer_Informacion", colDialogos(0))
            Boton(frm.tbaPrincipal, 3)
            Assert.Contains("El cierre ya fué realizado", colMensajes.Last())
            Assert.Equal("Proceso abortado.", frm.lblFinProceso.Text)
            Assert.Equal(0, mCieAnu)
            frm.Close()
        Finally
            File.Delete(strArchivo)
        End Try
        Assert.Equal(8, CInt(Consulta("SELECT COUNT(*) FROM CerCdx")))
    End Sub

    <Fact>
    Public Sub Cierre_CopiaOAdjuntoFallidoAbortaYDejaElAnoEnUso()
        Preparar()
        Dim strVector As String = modVectorAnos
        Dim strBDAnt As String = modstrBDCer
        Dim strBDNva As String = Mid(modstrBDCer, 1, 13) + Format(CInt(modAno) + 1, "0000")
        Dim strLogNuevo As String = Path.Combine(Carpeta_Cer(), strBDNva + "_Log.LDF")
        'Una carpeta donde iría la copia del log hace fallar la copia
        Directory.CreateDirectory(Path.Combine(strLogNuevo, strBDAnt + "_Log.LDF"))
        Try
            Dim frm = Abrir(Of frmCer_CierreAnual)()
            Boton(frm.tbaPrincipal, 3)
            ' The copy fails, so no new data file exists and the 8 movements are intact.
            Assert.Equal("Proceso abortado.", frm.lblFinProceso.Text)
            Assert.False(File.Exists(Path.Combine(Carpeta_Cer(), strBDNva + "_Data.MDF")))
            Assert.Equal(8, CInt(Consulta("SELECT COUNT(*) FROM CerCdx")))
            frm.Close()
            Directory.Delete(strLogNuevo, True)
            Consulta("SELECT 1", Replace(modstrcnnBDCer, strBDAnt, strBDNva))
            frm = Abrir(Of frmCer_CierreAnual)()
            Boton(frm.tbaPrincipal, 3)
            ' With the blocking folder gone, the second run aborts when attaching the database,
            ' and SegAnos still holds the original vector.
            Assert.Contains("Error al adjuntar la Base de Datos", colMensajes.Last())
            Assert.Equal("Proceso abortado.", frm.lblFinProceso.Text)
            Assert.Equal(strVector, Consulta("SELECT SegAnos_VectorAnos FROM SegAnos", modstrCnnBDSEG))
            frm.Close()
        Finally
            ' The blocking folder is removed here too, in case an assertion failed before the
            ' earlier delete.
            If Directory.Exists(strLogNuevo) Then Directory.Delete(strLogNuevo, True)
            Regresar_Ano(Mid(strVector, 1, 4), strVector, strBDAnt, strBDNva)
        End Try
        Assert.Equal(8, CInt(Consulta("SELECT COUNT(*) FROM CerCdx")))
    End Sub

End Class
