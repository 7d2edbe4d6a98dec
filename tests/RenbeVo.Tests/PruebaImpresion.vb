Option Strict Off
Option Explicit On
Imports System.IO
Imports RenbeVo

''' <summary>Reportes impresos desde el botón Imprimir de las pantallas (impresora PDF de CUPS).</summary>
Public Class PruebaImpresion

    ''' <summary>Texto del primer PDF que la impresora deja después de la hora dada.</summary>
    Private Function Texto_Impreso(ByVal datDesde As Date) As String
        ' Polls up to 60 times, half a second apart, in two PDF folders. It returns the text of
        ' the first PDF written at or after datDesde, or "" if none shows up.
        For intIntento As Integer = 1 To 60
            For Each strCarpeta As String In {"/root/PDF", "/var/spool/cups-pdf/ANONYMOUS"}
                If Not Directory.Exists(strCarpeta) Then Continue For
                For Each strArchivo As String In Directory.GetFiles(strCarpeta, "*.pdf")
                    If File.GetLastWriteTime(strArchivo) >= datDesde Then
                        ' The pause before reading gives the printer time to finish writing the
                        ' file.
                        Threading.Thread.Sleep(500)
                        ' pdftotext with -layout writes the text to standard output ("-") and
                        ' keeps the columns. That keeps key and state name on one line, which the
                        ' regex assertions below need.
                        Dim prcTexto As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ + strArchivo + """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                        Return prcTexto.StandardOutput.ReadToEnd()
                    End If
                Next
            Next
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub CatalogoDeEstados_SeImprimeConSusRenglones()
        Preparar()
        ' The start time is taken a second early, so a PDF written in the same second still passes
        ' the >= check.
        Dim datInicio As Date = Now.AddSeconds(-1)
        Dim frm = Abrir(Of frmCer_ConsultaEstados)()
        ' When the report form opens, its Imprimir button is clicked at once.
        AccionDialogo = Sub(frmReporte As Form)
                            CType(frmReporte, frmCer_ImpReportes).btnImprimir.PerformClick()
                        End Sub
        Boton(frm.tbaPrincipal, 4)
        frm.Close()
        Dim strTexto As String = Texto_Impreso(datInicio)
        Assert.Contains("Catálogo de estados", strTexto)
        Assert.Matches("001\s+Sonora", strTexto)
        Assert.Matches("002\s+Jalisco", strTexto)
        ' Printing must log exactly one 'R' audit row naming the report.
        Assert.Equal(1, CInt(Consulta("SELECT COUNT(*) FROM CerSeguridad WHERE CerSeguridad_Tipo = 'R' AND CerSeguridad_Actividad = 'Reporte: Catálogo de estados'")))
    End Sub

End Class
