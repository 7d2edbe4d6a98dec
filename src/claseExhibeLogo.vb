Option Strict Off
Option Explicit On
Imports System.IO

''' <summary>
''' Carga el logotipo chico (modLogoChico, bajo modPathImag) para los PictureBox de las pantallas.
''' Image.FromFile no toma las rutas con diagonal invertida, por eso se lee el archivo como flujo.
''' </summary>
Public Class claseExhibeLogo

    Public clase_imgLogo As Image

    Public Sub clase_ExhibeLogo()
        Dim bytLogo() As Byte
        Try
            bytLogo = File.ReadAllBytes(modLogoChico)
            clase_imgLogo = Image.FromStream(New MemoryStream(bytLogo))
        Catch ex As Exception
            clase_imgLogo = Nothing
        End Try
    End Sub

End Class
