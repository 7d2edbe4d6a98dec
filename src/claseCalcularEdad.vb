Option Strict Off
Option Explicit On

''' <summary>
''' Años cumplidos de mdatFecIni a mdatFecFin; el resultado queda en mintAnos.
''' </summary>
Public Class claseCalcularEdad

    Public Sub Calcular_Edad()
        mintAnos = mdatFecFin.Year - mdatFecIni.Year
        If mdatFecFin.Month < mdatFecIni.Month Or _
            (mdatFecFin.Month = mdatFecIni.Month And mdatFecFin.Day < mdatFecIni.Day) Then
            mintAnos = mintAnos - 1
        End If
    End Sub

End Class
