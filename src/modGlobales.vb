Option Strict Off
Option Explicit On
Imports System.Configuration
Imports System.Data.SqlClient

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("RenbeVo.Tests")>

''' <summary>
''' Variables globales del sistema de Certificados y su arranque (Sub Main). La configuración
''' (servidor, bases de datos, carpetas, usuario) se lee de appSettings del archivo .config.
''' </summary>
Public Module modGlobales

#Region " Variables globales "

    'Conexión
    Public modSvrSql As String
    Public modNomSvrSql As String
    Public modPswSql As String
    Public modPathBD As String
    Public modPathImag As String
    Public modCnx As Integer
    Public modSistema As Integer
    Public modAno As String
    Public modVectorAnos As String
    Public modstrBDCer As String
    Public modstrcnnBDCer As String
    Public modstrCnnBDSEG As String

    'Usuario (de la configuración, no hay acceso al sistema de seguridad de la suite)
    Public modClaveUsuarioAcceso As String
    Public modNombreUsuarioAcceso As String

    'Logotipos
    Public modLogoChico As String
    Public modLogoGrande As String
    Public modLogoSolo As String
    Public modLogoSierra As String

    'Claves que regresan las consultas
    Public modClave As String
    Public modClaveCer As String
    Public modClaveCiudad As String
    Public modClaveEstado As String
    Public modClaveGrupo As String

    'Reportes
    Public modRep As Integer
    Public modDataView As DataView
    Public modMensaje As String
    Public modFec1 As String
    Public modFec2 As String
    Public modStrSort As String
    Public modStrFiltro As String

    'Parámetros
    Public modVecRep As String
    Public modVecPrm As String
    Public modIva As String
    Public modIvaInc As String
    Public modCon As String
    Public modDep As String

    'Seguridad
    Public strTipo As String
    Public strActividad As String

    'Cálculo de edad
    Public mdatFecIni As Date
    Public mdatFecFin As Date
    Public mintAnos As Integer

    'Cierre anual: 1 = terminó el cierre y se cierra la aplicación
    Public mCieAnu As Integer

    Private claRegSeg As New claseRegistraSeguridad

#End Region

    Public Sub Main()
        Try
            Carga_Configuracion()
        Catch ex As Exception
            MessageBox.Show("Error al iniciar el sistema: " + ex.Message, "Sistema de Certificados", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Application.Run(New frmCer_Principal)
    End Sub

    ''' <summary>
    ''' Lee la configuración, toma el año del sistema del vector de años de la base de seguridad y
    ''' arma las conexiones.
    ''' </summary>
    Public Sub Carga_Configuracion()
        Dim cnnBDSEG As New SqlConnection
        Dim cmdAnos As SqlCommand

        modSvrSql = ConfigurationManager.AppSettings("Servidor")
        modNomSvrSql = Split(modSvrSql, ",")(0)
        modPswSql = ConfigurationManager.AppSettings("PswSql")
        modPathBD = ConfigurationManager.AppSettings("PathBD")
        modPathImag = ConfigurationManager.AppSettings("PathImag")
        modCnx = CInt(ConfigurationManager.AppSettings("Cnx"))
        modSistema = CInt(ConfigurationManager.AppSettings("Sistema"))
        modClaveUsuarioAcceso = ConfigurationManager.AppSettings("NumUsuario")
        modNombreUsuarioAcceso = ConfigurationManager.AppSettings("NomUsuario")

        modstrCnnBDSEG = "Data Source=" + modSvrSql + ";User ID=sa;Password=" + modPswSql + _
            ";Initial Catalog=" + ConfigurationManager.AppSettings("BDSeg") + ";POOLING=FALSE"

        Try
            cnnBDSEG.ConnectionString = modstrCnnBDSEG
            cnnBDSEG.Open()
            cmdAnos = New SqlCommand("SELECT SegAnos_VectorAnos FROM SegAnos", cnnBDSEG)
            modVectorAnos = cmdAnos.ExecuteScalar().ToString
        Finally
            cnnBDSEG.Close()
            cnnBDSEG.Dispose()
        End Try

        modAno = Mid(modVectorAnos, 4 * (modSistema - 1) + 1, 4)
        modstrBDCer = ConfigurationManager.AppSettings("PrefijoBDCer") + modAno
        modstrcnnBDCer = "Data Source=" + modSvrSql + ";User ID=sa;Password=" + modPswSql + _
            ";Initial Catalog=" + modstrBDCer + ";POOLING=FALSE"

        modLogoChico = modPathImag + "\Sierra1x.png"
        modLogoGrande = modPathImag + "\Sierra1.png"
        modLogoSolo = modPathImag + "\Sierra6.jpg"
        modLogoSierra = modPathImag + "\Sierra4.jpg"
        mCieAnu = 0
    End Sub

    ''' <summary>
    ''' Registra en la bitácora (CerSeguridad) el tipo y la actividad que dejó la pantalla en
    ''' strTipo y strActividad.
    ''' </summary>
    Public Sub Registra_seguridad()
        claRegSeg.NumeroUsuario = modClaveUsuarioAcceso
        claRegSeg.NombreUsuario = modNombreUsuarioAcceso
        claRegSeg.Tipo = strTipo
        claRegSeg.Actividad = strActividad
        claRegSeg.Registra_Seguridad()
    End Sub

    ''' <summary>
    ''' Texto tecleado para un LIKE de RowFilter: comodines y corchetes van entre corchetes para
    ''' compararse tal cual, así "a*b" da "a[*]b".
    ''' </summary>
    Public Function Texto_Like(ByVal strValor As String) As String
        Return Text.RegularExpressions.Regex.Replace(strValor, "[\[\]*%]", "[$0]")
    End Function

End Module
