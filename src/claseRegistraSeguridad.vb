Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

''' <summary>
''' Bitácora de seguridad: cada alta, cambio, baja, impresión o proceso deja un renglón en
''' CerSeguridad de la base de datos de certificados en uso (modstrcnnBDCer).
''' </summary>
Public Class claseRegistraSeguridad

    ''' <summary>
    ''' The caller sets these before Registra_Seguridad; modGlobales.Registra_seguridad fills them
    ''' from the configured user and from strTipo/strActividad. A Nothing value is stored as an
    ''' empty string.
    ''' </summary>
    Public NumeroUsuario As String
    Public NombreUsuario As String
    Public Tipo As String
    Public Actividad As String

    Public Sub Registra_Seguridad()
        ' Each record opens its own connection and closes it. The connection string carries
        ' POOLING=FALSE, so every entry makes a fresh physical connection.
        Dim cnnBDCer As New SqlConnection
        Dim cmdSeguridad As New SqlCommand
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            cmdSeguridad = New SqlCommand("INSERT INTO CerSeguridad (CerSeguridad_NumUsuario, CerSeguridad_NomUsuario, " + _
                "CerSeguridad_Tipo, CerSeguridad_Actividad, CerSeguridad_Fecha, CerSeguridad_Hora) " + _
                "VALUES (@Num, @Nom, @Tipo, @Act, @Fecha, @Hora)", cnnBDCer)
            cmdSeguridad.Parameters.AddWithValue("@Num", If(NumeroUsuario, ""))
            cmdSeguridad.Parameters.AddWithValue("@Nom", If(NombreUsuario, ""))
            cmdSeguridad.Parameters.AddWithValue("@Tipo", If(Tipo, ""))
            cmdSeguridad.Parameters.AddWithValue("@Act", If(Actividad, ""))
            ' Date and time go into separate columns: Today has no time part, and the time is text
            ' such as "14:05:09".
            cmdSeguridad.Parameters.AddWithValue("@Fecha", Today)
            cmdSeguridad.Parameters.AddWithValue("@Hora", Format(Now, "HH:mm:ss"))
            cmdSeguridad.ExecuteNonQuery()
        Catch ex As Exception
            ' A failure is only shown to the user. The caller is not told, and the activity goes
            ' unrecorded.
            MessageBox.Show("Error al registrar la seguridad: " + ex.Message, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Both objects are created before the Try, so neither is Nothing here, even when Open
            ' failed.
            cmdSeguridad.Dispose()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try
    End Sub

End Class
