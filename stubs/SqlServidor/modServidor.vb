Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports Npgsql

''' <summary>
''' Sustituto de SQL Server (stand-in): SQL Server no se puede tener en esta máquina. Es un servidor
''' TDS 7.4 mínimo en 127.0.0.1 que atiende al SqlClient del programa sin cambios y pasa cada
''' sentencia a PostgreSQL (Npgsql): una base de PostgreSQL por cada base de SQL Server.
''' Uso: SqlServidor puerto carpetaCer carpetaSql "Host=...;Username=...;Password=..."
''' Carga de un guión (datos de muestra): SqlServidor cargar carpetaCer carpetaSql cadenaPg BaseDatos archivo.sql
''' </summary>
Module modServidor

    Public strCnnPg As String
    Public strCarpetaCer As String
    Public strCarpetaSql As String
    Public colSesiones As New List(Of clsSesion)
    Public objCandado As New Object
    'Nombres como los escriben los esquemas (PostgreSQL los regresa en minúsculas)
    Public dicNombres As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private intSpid As Integer = 50

    Sub Main(ByVal args() As String)
        Dim lisServidor As TcpListener
        Dim cliente As TcpClient
        Dim sesion As clsSesion
        Dim hilo As Threading.Thread

        strCarpetaCer = args(1)
        strCarpetaSql = args(2)
        strCnnPg = args(3)
        Directory.CreateDirectory(strCarpetaCer)
        For Each strArchivo As String In Directory.GetFiles(strCarpetaSql, "*.sql")
            For Each mtcNombre As Match In Regex.Matches(File.ReadAllText(strArchivo), "[A-Za-z_][A-Za-z0-9_]*")
                If Not dicNombres.ContainsKey(mtcNombre.Value) Then dicNombres(mtcNombre.Value) = mtcNombre.Value
            Next
        Next

        If args(0) = "cargar" Then
            Preparar_BD(args(4))
            Ejecutar_Pg(args(4), File.ReadAllText(args(5)))
            Exit Sub
        End If

        lisServidor = New TcpListener(IPAddress.Loopback, CInt(args(0)))
        lisServidor.Start()
        Console.WriteLine("Sustituto de SQL Server escuchando en 127.0.0.1," + args(0))
        Do
            cliente = lisServidor.AcceptTcpClient()
            SyncLock objCandado
                intSpid += 1
                sesion = New clsSesion(cliente, intSpid)
                colSesiones.Add(sesion)
            End SyncLock
            hilo = New Threading.Thread(AddressOf sesion.Atender)
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

    Public Function Cadena_Pg(ByVal strBD As String) As String
        Return strCnnPg + ";Database=" + strBD.ToLowerInvariant + ";Pooling=false;Search Path=dbo"
    End Function

    Public Function Existe_BD(ByVal strBD As String) As Boolean
        Using cnnPg As New NpgsqlConnection(Cadena_Pg("postgres"))
            cnnPg.Open()
            Using cmdPg As New NpgsqlCommand("SELECT count(*) FROM pg_database WHERE datname = @BD", cnnPg)
                cmdPg.Parameters.AddWithValue("BD", strBD.ToLowerInvariant)
                Return CLng(cmdPg.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    Public Sub Ejecutar_Pg(ByVal strBD As String, ByVal strSql As String)
        Using cnnPg As New NpgsqlConnection(Cadena_Pg(strBD))
            cnnPg.Open()
            Using cmdPg As New NpgsqlCommand(strSql, cnnPg)
                cmdPg.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Archivo de la carpeta de bases de datos con el nombre dado sin importar mayúsculas; la ruta
    ''' puede venir con diagonales invertidas como la escribe el programa.
    ''' </summary>
    Public Function Archivo_BD(ByVal strNombre As String) As String
        strNombre = Path.GetFileName(strNombre.Replace("\", "/"))
        For Each strArchivo As String In Directory.GetFiles(strCarpetaCer)
            If String.Equals(Path.GetFileName(strArchivo), strNombre, StringComparison.OrdinalIgnoreCase) Then Return strArchivo
        Next
        Return Path.Combine(strCarpetaCer, strNombre)
    End Function

    ''' <summary>
    ''' Una base que no existe se crea con el esquema de sql/; una separada (sus archivos existen y
    ''' la base no) queda fuera de línea.
    ''' </summary>
    Public Sub Preparar_BD(ByVal strBD As String)
        SyncLock objCandado
            If strBD.ToLowerInvariant = "master" Or Existe_BD(strBD) Then Exit Sub
            If File.Exists(Archivo_BD(strBD + "_Data.MDF")) Then
                Throw New Exception("Cannot open database """ + strBD + """ requested by the login. The database is offline.")
            End If
            Ejecutar_Pg("postgres", "CREATE DATABASE """ + strBD.ToLowerInvariant + """")
            If strBD.StartsWith("BDSeg", StringComparison.OrdinalIgnoreCase) Then
                Ejecutar_Pg(strBD, File.ReadAllText(Path.Combine(strCarpetaSql, "BDSeg.sql")))
            Else
                Ejecutar_Pg(strBD, File.ReadAllText(Path.Combine(strCarpetaSql, "BDCer.sql")))
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' sp_detach_db: deja los datos en name_Data.MDF (volcado de pg_dump) y name_Log.LDF, y quita
    ''' la base de línea. Se niega mientras otra sesión la usa.
    ''' </summary>
    Public Sub Separar_BD(ByVal strBD As String, ByVal sesion As clsSesion)
        SyncLock objCandado
            For Each sesOtra As clsSesion In colSesiones
                If sesOtra IsNot sesion And String.Equals(sesOtra.BaseDatos, strBD, StringComparison.OrdinalIgnoreCase) And sesOtra.Conectada() Then
                    Throw New Exception("Cannot detach the database '" + strBD + "' because it is currently in use.")
                End If
            Next
            If Not Existe_BD(strBD) Then Throw New Exception("The database '" + strBD + "' does not exist.")
            Herramienta_Pg("pg_dump", "--no-owner --no-privileges -f """ + Path.Combine(strCarpetaCer, strBD + "_Data.MDF") + """", strBD)
            File.WriteAllText(Path.Combine(strCarpetaCer, strBD + "_Log.LDF"), "-- " + strBD + " " + Now.ToString("s") + vbLf)
            Ejecutar_Pg("postgres", "DROP DATABASE """ + strBD.ToLowerInvariant + """")
        End SyncLock
    End Sub

    ''' <summary>
    ''' sp_attach_db: pone en línea con el nombre dado la base cuyos datos están en el archivo dado.
    ''' </summary>
    Public Sub Adjuntar_BD(ByVal strBD As String, ByVal strDatos As String, ByVal strLog As String)
        SyncLock objCandado
            strDatos = Archivo_BD(strDatos)
            If Not File.Exists(strDatos) Or Not File.Exists(Archivo_BD(strLog)) Then
                Throw New Exception("Unable to open the physical file """ + strDatos + """.")
            End If
            If Existe_BD(strBD) Then Throw New Exception("Database '" + strBD + "' already exists.")
            Ejecutar_Pg("postgres", "CREATE DATABASE """ + strBD.ToLowerInvariant + """")
            Herramienta_Pg("psql", "-q -v ON_ERROR_STOP=1 -f """ + strDatos + """", strBD)
        End SyncLock
    End Sub

    Private Sub Herramienta_Pg(ByVal strPrograma As String, ByVal strArgumentos As String, ByVal strBD As String)
        Dim csb As New NpgsqlConnectionStringBuilder(strCnnPg)
        Dim psi As New ProcessStartInfo(strPrograma, strArgumentos + " -h " + csb.Host + " -p " + csb.Port.ToString + _
            " -U " + csb.Username + " -d " + strBD.ToLowerInvariant)
        psi.Environment("PGPASSWORD") = csb.Password
        psi.RedirectStandardError = True
        psi.RedirectStandardOutput = True
        Using proc As Process = Process.Start(psi)
            Dim strErr As String = proc.StandardError.ReadToEnd()
            proc.StandardOutput.ReadToEnd()
            proc.WaitForExit()
            If proc.ExitCode <> 0 Then Throw New Exception(strPrograma + ": " + strErr)
        End Using
    End Sub

End Module
