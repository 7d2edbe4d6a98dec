Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports System.Text.RegularExpressions
Imports Npgsql
Imports NpgsqlTypes

''' <summary>
''' Una conexión TDS del sustituto de SQL Server: PRELOGIN, LOGIN7, SQLBatch y RPC sp_executesql;
''' cada sentencia pasa a PostgreSQL por la conexión Npgsql de la sesión.
''' </summary>
Public Class clsSesion

    Public Spid As Integer
    Public BaseDatos As String = "master"
    Public Usuario As String = ""
    Public Equipo As String = ""

    Private cliente As TcpClient
    Private flujo As NetworkStream
    Private cnnPg As NpgsqlConnection
    Private salida As New MemoryStream
    Private bytPaquete As Byte = 1
    Private Const TAM_PAQUETE As Integer = 4096
    'SQL_Latin1_General_CP1_CI_AS
    Private ReadOnly bytColacion() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New(ByVal cliTcp As TcpClient, ByVal intSpid As Integer)
        cliente = cliTcp
        Spid = intSpid
        flujo = cliTcp.GetStream()
    End Sub

    Public Sub Atender()
        Dim bytTipo As Byte
        Dim bytDatos() As Byte = Nothing
        Try
            Do While Leer_Mensaje(bytTipo, bytDatos)
                Select Case bytTipo
                    Case &H12
                        Proceso_Prelogin()
                    Case &H10
                        Proceso_Login(bytDatos)
                    Case &H1
                        Proceso_Lote(bytDatos)
                    Case &H3
                        Proceso_Rpc(bytDatos)
                    ' In this stub an attention only gets a DONE with the attention bit and
                    ' cancels nothing, since each request has already run to the end before the
                    ' next message is read. SQL Server stops the running request.
                    Case &H6
                        Escribir_Done(&HFD, &H20, 0, 0)
                    Case Else
                        Escribir_Done(&HFD, 0, 0, 0)
                End Select
                Enviar()
            Loop
        Catch ex As Exception
            Console.WriteLine("Sesión " + Spid.ToString + ": " + ex.Message)
        Finally
            SyncLock objCandado
                colSesiones.Remove(Me)
                BaseDatos = ""
            End SyncLock
            If cnnPg IsNot Nothing Then cnnPg.Dispose()
            cliente.Close()
        End Try
    End Sub

#Region " Paquetes "

    Private Function Leer_Mensaje(ByRef bytTipo As Byte, ByRef bytDatos() As Byte) As Boolean
        Dim bytEncabezado(7) As Byte
        Dim msDatos As New MemoryStream
        Dim intLargo As Integer
        Do
            If Not Leer_Exacto(bytEncabezado, 8) Then Return False
            bytTipo = bytEncabezado(0)
            intLargo = bytEncabezado(2) * 256 + bytEncabezado(3) - 8
            Dim bytParte(intLargo - 1) As Byte
            If Not Leer_Exacto(bytParte, intLargo) Then Return False
            msDatos.Write(bytParte, 0, intLargo)
        Loop Until (bytEncabezado(1) And 1) = 1
        bytDatos = msDatos.ToArray()
        Return True
    End Function

    Private Function Leer_Exacto(ByVal bytBuffer() As Byte, ByVal intLargo As Integer) As Boolean
        Dim intLeido, intN As Integer
        Do While intLeido < intLargo
            intN = flujo.Read(bytBuffer, intLeido, intLargo - intLeido)
            If intN <= 0 Then Return False
            intLeido += intN
        Loop
        Return True
    End Function

    Private Sub Enviar()
        Dim bytTodo() As Byte = salida.ToArray()
        Dim intPos, intParte As Integer
        salida = New MemoryStream
        Do
            intParte = Math.Min(TAM_PAQUETE - 8, bytTodo.Length - intPos)
            Dim bytEncabezado() As Byte = {&H4, CByte(If(intPos + intParte >= bytTodo.Length, 1, 0)), _
                CByte((intParte + 8) >> 8), CByte((intParte + 8) And &HFF), CByte(Spid >> 8), CByte(Spid And &HFF), bytPaquete, 0}
            bytPaquete = CByte((bytPaquete + 1) And &HFF)
            flujo.Write(bytEncabezado, 0, 8)
            flujo.Write(bytTodo, intPos, intParte)
            intPos += intParte
        Loop While intPos < bytTodo.Length
        flujo.Flush()
    End Sub

    Private Sub Escribir(ByVal ParamArray bytDatos() As Byte)
        salida.Write(bytDatos, 0, bytDatos.Length)
    End Sub

    Private Sub Escribir_U16(ByVal intValor As Integer)
        Escribir(CByte(intValor And &HFF), CByte((intValor >> 8) And &HFF))
    End Sub

    Private Sub Escribir_I32(ByVal intValor As Integer)
        Escribir(BitConverter.GetBytes(intValor))
    End Sub

    ''' <summary>B_VARCHAR: largo en caracteres (1 byte) y UCS-2.</summary>
    Private Sub Escribir_BVarchar(ByVal strTexto As String)
        Escribir(CByte(strTexto.Length))
        Escribir(Encoding.Unicode.GetBytes(strTexto))
    End Sub

    Private Sub Escribir_Done(ByVal bytToken As Byte, ByVal intEstado As Integer, ByVal intComando As Integer, ByVal lngRenglones As Long)
        Escribir(bytToken)
        Escribir_U16(intEstado)
        Escribir_U16(intComando)
        Escribir(BitConverter.GetBytes(lngRenglones))
    End Sub

    Private Sub Escribir_Error(ByVal strMensaje As String, ByVal intNumero As Integer)
        Dim bytMensaje() As Byte = Encoding.Unicode.GetBytes(strMensaje)
        Dim bytServidor() As Byte = Encoding.Unicode.GetBytes("SqlServidor")
        Escribir(&HAA)
        Escribir_U16(4 + 1 + 1 + 2 + bytMensaje.Length + 1 + bytServidor.Length + 1 + 4)
        Escribir_I32(intNumero)
        Escribir(1, 16)
        Escribir_U16(strMensaje.Length)
        Escribir(bytMensaje)
        Escribir_BVarchar("SqlServidor")
        Escribir(0)
        Escribir_I32(1)
    End Sub

    Private Sub Escribir_EnvChange(ByVal bytTipo As Byte, ByVal strNuevo As String, ByVal strAnterior As String)
        Escribir(&HE3)
        Escribir_U16(1 + 1 + strNuevo.Length * 2 + 1 + strAnterior.Length * 2)
        Escribir(bytTipo)
        Escribir_BVarchar(strNuevo)
        Escribir_BVarchar(strAnterior)
    End Sub

#End Region

#Region " Prelogin y login "

    Private Sub Proceso_Prelogin()
        'VERSION 6 bytes, ENCRYPTION 1 (no soportado), INSTOPT 1, MARS 1
        Escribir(0, 0, 21, 0, 6)
        Escribir(1, 0, 27, 0, 1)
        Escribir(2, 0, 28, 0, 1)
        Escribir(4, 0, 29, 0, 1)
        Escribir(&HFF)
        Escribir(15, 0, 7, &HD0, 0, 0)
        Escribir(2)
        Escribir(0)
        Escribir(0)
    End Sub

    Private Function Texto_Login(ByVal bytDatos() As Byte, ByVal intPos As Integer) As String
        Dim intInicio As Integer = BitConverter.ToUInt16(bytDatos, intPos)
        Dim intLargo As Integer = BitConverter.ToUInt16(bytDatos, intPos + 2)
        Return Encoding.Unicode.GetString(bytDatos, intInicio, intLargo * 2)
    End Function

    ''' <summary>
    ''' The LOGIN7 password is never read in this stub, so any user and password are accepted once
    ''' the PostgreSQL database opens; SQL Server rejects bad credentials. "master" is mapped to the
    ''' PostgreSQL database "postgres".
    ''' </summary>
    Private Sub Proceso_Login(ByVal bytDatos() As Byte)
        Dim strBD As String
        Equipo = Texto_Login(bytDatos, 36)
        Usuario = Texto_Login(bytDatos, 40)
        strBD = Texto_Login(bytDatos, 68)
        If strBD = "" Then strBD = "master"
        Try
            Preparar_BD(strBD)
            If strBD.ToLowerInvariant = "master" Then
                cnnPg = New NpgsqlConnection(Cadena_Pg("postgres"))
            Else
                cnnPg = New NpgsqlConnection(Cadena_Pg(strBD))
            End If
            cnnPg.Open()
        Catch ex As Exception
            Escribir_Error(ex.Message, 4060)
            Escribir_Done(&HFD, 2, 0, 0)
            Exit Sub
        End Try
        SyncLock objCandado
            BaseDatos = strBD
        End SyncLock
        Escribir_EnvChange(1, strBD, "master")
        Escribir(&HE3)
        Escribir_U16(1 + 1 + 5 + 1)
        Escribir(7, 5)
        Escribir(bytColacion)
        Escribir(0)
        Escribir(&HAD)
        Escribir_U16(1 + 4 + 1 + "SqlServidor".Length * 2 + 4)
        Escribir(1, &H74, 0, 0, 4)
        Escribir_BVarchar("SqlServidor")
        Escribir(15, 0, 7, &HD0)
        ' The packet size is fixed at 4096 in this stub, whatever the client asked for in LOGIN7.
        ' SQL Server answers with the size it agreed to.
        Escribir_EnvChange(4, TAM_PAQUETE.ToString, TAM_PAQUETE.ToString)
        Escribir_Done(&HFD, 0, 0, 0)
    End Sub

#End Region

#Region " Lotes y RPC "

    Private Function Saltar_Encabezados(ByVal bytDatos() As Byte) As Integer
        Return BitConverter.ToInt32(bytDatos, 0)
    End Function

    Private Sub Proceso_Lote(ByVal bytDatos() As Byte)
        Dim intPos As Integer = Saltar_Encabezados(bytDatos)
        Dim strSql As String = Encoding.Unicode.GetString(bytDatos, intPos, bytDatos.Length - intPos)
        Ejecutar(strSql, New List(Of NpgsqlParameter), False)
    End Sub

    Private Sub Proceso_Rpc(ByVal bytDatos() As Byte)
        Dim intPos As Integer = Saltar_Encabezados(bytDatos)
        Dim intLargo As Integer = BitConverter.ToUInt16(bytDatos, intPos)
        Dim strSql As String = Nothing
        Dim colParametros As New List(Of NpgsqlParameter)
        Dim strNombre As String
        Dim objValor As Object
        Dim intNumero As Integer
        intPos += 2
        If intLargo = &HFFFF Then
            intPos += 2
        Else
            intPos += intLargo * 2
        End If
        intPos += 2
        Do While intPos < bytDatos.Length
            If bytDatos(intPos) = &H80 Or bytDatos(intPos) = &HFF Then Exit Do
            intLargo = bytDatos(intPos)
            strNombre = Encoding.Unicode.GetString(bytDatos, intPos + 1, intLargo * 2).TrimStart("@"c)
            intPos += 1 + intLargo * 2 + 1
            objValor = Leer_Valor(bytDatos, intPos)
            intNumero += 1
            If intNumero = 1 Then
                strSql = objValor
            ElseIf intNumero > 2 Then
                Dim parPg As New NpgsqlParameter(strNombre, If(objValor, DBNull.Value))
                If TypeOf objValor Is String Or objValor Is Nothing Then parPg.NpgsqlDbType = NpgsqlDbType.Unknown
                colParametros.Add(parPg)
            End If
        Loop
        Ejecutar(strSql, colParametros, True)
    End Sub

    ''' <summary>TYPE_INFO y valor de un parámetro RPC.</summary>
    Private Function Leer_Valor(ByVal bytDatos() As Byte, ByRef intPos As Integer) As Object
        Dim bytTipo As Byte = bytDatos(intPos)
        Dim intLargo, intEscala As Integer
        intPos += 1
        Select Case bytTipo
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim intMax As Integer = BitConverter.ToUInt16(bytDatos, intPos)
                Dim bytValor() As Byte
                intPos += 2
                If bytTipo <> &HA5 And bytTipo <> &HAD Then intPos += 5
                If intMax = &HFFFF Then
                    Dim lngTotal As Long = BitConverter.ToInt64(bytDatos, intPos)
                    Dim msValor As New MemoryStream
                    intPos += 8
                    If lngTotal = -1 Then Return Nothing
                    Do
                        intLargo = BitConverter.ToInt32(bytDatos, intPos)
                        intPos += 4
                        msValor.Write(bytDatos, intPos, intLargo)
                        intPos += intLargo
                    Loop While intLargo > 0
                    bytValor = msValor.ToArray()
                Else
                    intLargo = BitConverter.ToUInt16(bytDatos, intPos)
                    intPos += 2
                    If intLargo = &HFFFF Then Return Nothing
                    bytValor = New Byte(intLargo - 1) {}
                    Array.Copy(bytDatos, intPos, bytValor, 0, intLargo)
                    intPos += intLargo
                End If
                Select Case bytTipo
                    Case &HE7, &HEF
                        Return Encoding.Unicode.GetString(bytValor)
                    Case &HA7, &HAF
                        Return Encoding.Latin1.GetString(bytValor)
                    Case Else
                        Return bytValor
                End Select
            Case &H6A, &H6C
                intEscala = bytDatos(intPos + 2)
                intPos += 3
                intLargo = bytDatos(intPos)
                intPos += 1
                If intLargo = 0 Then Return Nothing
                Dim bytMagnitud(intLargo - 1) As Byte
                Array.Copy(bytDatos, intPos + 1, bytMagnitud, 0, intLargo - 1)
                Dim decValor As Decimal = CDec(New BigInteger(bytMagnitud)) / CDec(Math.Pow(10, intEscala))
                If bytDatos(intPos) = 0 Then decValor = -decValor
                intPos += intLargo
                Return decValor
            Case Else
                'Tipos de largo variable de un byte: INTN, BITN, FLTN, MONEYN, DATETIMN, GUID
                intPos += 1
                intLargo = bytDatos(intPos)
                intPos += 1
                If intLargo = 0 Then Return Nothing
                Dim intInicio As Integer = intPos
                intPos += intLargo
                Select Case bytTipo
                    Case &H26
                        Select Case intLargo
                            Case 1 : Return CInt(bytDatos(intInicio))
                            Case 2 : Return CInt(BitConverter.ToInt16(bytDatos, intInicio))
                            Case 4 : Return BitConverter.ToInt32(bytDatos, intInicio)
                            Case Else : Return BitConverter.ToInt64(bytDatos, intInicio)
                        End Select
                    Case &H68
                        Return bytDatos(intInicio) <> 0
                    Case &H6D
                        If intLargo = 4 Then Return CDbl(BitConverter.ToSingle(bytDatos, intInicio))
                        Return BitConverter.ToDouble(bytDatos, intInicio)
                    Case &H6E
                        If intLargo = 4 Then Return CDec(BitConverter.ToInt32(bytDatos, intInicio)) / 10000D
                        Return CDec((CLng(BitConverter.ToInt32(bytDatos, intInicio)) << 32) Or BitConverter.ToUInt32(bytDatos, intInicio + 4)) / 10000D
                    Case &H6F
                        If intLargo = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(bytDatos, intInicio)).AddMinutes(BitConverter.ToUInt16(bytDatos, intInicio + 2))
                        Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(bytDatos, intInicio)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(bytDatos, intInicio + 4) * 10 / 3.0))
                    Case Else
                        Return New Guid(bytDatos.Skip(intInicio).Take(16).ToArray())
                End Select
        End Select
    End Function

#End Region

#Region " Ejecución "

    ''' <summary>
    ''' Lo que T-SQL tiene y PostgreSQL no: DELETE sin FROM, TRUNCATE con reinicio de identidad,
    ''' DBCC, sp_detach_db/sp_attach_db y master..sysprocesses.
    ''' </summary>
    Private Sub Ejecutar(ByVal strSql As String, ByVal colParametros As List(Of NpgsqlParameter), ByVal bolRpc As Boolean)
        Dim bytDone As Byte = If(bolRpc, CByte(&HFF), CByte(&HFD))
        Dim mtc As Match
        Try
            mtc = Regex.Match(strSql, "^\s*EXEC\s+sp_detach_db\s+'([^']*)'", RegexOptions.IgnoreCase)
            If mtc.Success Then
                Separar_BD(mtc.Groups(1).Value, Me)
                strSql = Nothing
            End If
            mtc = Regex.Match(strSql & "", "^\s*EXEC\s+sp_attach_db\s+'([^']*)'\s*,\s*'([^']*)'\s*,\s*'([^']*)'", RegexOptions.IgnoreCase)
            If mtc.Success Then
                Adjuntar_BD(mtc.Groups(1).Value, mtc.Groups(2).Value, mtc.Groups(3).Value)
                strSql = Nothing
            End If
            ' DBCC SHRINKDATABASE is accepted and does nothing in this stub, unlike SQL Server,
            ' which shrinks the database files.
            If Regex.IsMatch(strSql & "", "^\s*DBCC\s+SHRINKDATABASE", RegexOptions.IgnoreCase) Then strSql = Nothing
            mtc = Regex.Match(strSql & "", "^\s*DBCC\s+CHECKIDENT\s*\(\s*(\w+)\s*,\s*RESEED\s*,\s*(\d+)\s*\)", RegexOptions.IgnoreCase)
            If mtc.Success Then
                strSql = "DO $$ DECLARE c text; BEGIN SELECT column_name INTO c FROM information_schema.columns " + _
                    "WHERE table_schema = 'dbo' AND lower(table_name) = lower('" + mtc.Groups(1).Value + "') AND is_identity = 'YES'; " + _
                    "EXECUTE format('ALTER TABLE dbo.%I ALTER COLUMN %I RESTART WITH " + (CLng(mtc.Groups(2).Value) + 1).ToString + _
                    "', lower('" + mtc.Groups(1).Value + "'), c); END $$"
            End If
            If strSql IsNot Nothing Then
                ' Any statement naming master..sysprocesses is answered from this process's own
                ' sessions. It gives only spid, loginame, hostname and a fixed cmd of AWAITING
                ' COMMAND, filtered solely by the @BD parameter. The rest of the query text is
                ' ignored and the caller's own session is left out. SQL Server's view has many
                ' more columns and applies the query's own conditions.
                If Regex.IsMatch(strSql, "master\.\.sysprocesses", RegexOptions.IgnoreCase) Then
                    Procesos(colParametros)
                Else
                    strSql = Regex.Replace(strSql, "^\s*DELETE\s+(?!FROM\b)", "DELETE FROM ", RegexOptions.IgnoreCase)
                    strSql = Regex.Replace(strSql, "^\s*(TRUNCATE\s+TABLE\s+\w+)\s*$", "$1 RESTART IDENTITY", RegexOptions.IgnoreCase)
                    Ejecutar_Pg(strSql, colParametros, bytDone)
                End If
            End If
            Escribir_Done(bytDone, &H10, 0, 0)
        Catch ex As Exception
            ' Every failure comes back with the same error number, 50000, whereas SQL Server gives
            ' each error its own number.
            Escribir_Error(If(TypeOf ex Is PostgresException, CType(ex, PostgresException).MessageText, ex.Message), 50000)
            Escribir_Done(bytDone, 2, 0, 0)
        End Try
        If bolRpc Then
            Escribir(&H79)
            Escribir_I32(0)
            Escribir_Done(&HFE, 0, 0, 0)
        End If
    End Sub

    Private Sub Ejecutar_Pg(ByVal strSql As String, ByVal colParametros As List(Of NpgsqlParameter), ByVal bytDone As Byte)
        Dim colTokens As New List(Of String)
        For Each mtc As Match In Regex.Matches(strSql, "[A-Za-z_][A-Za-z0-9_]*")
            colTokens.Add(mtc.Value)
        Next
        Using cmdPg As New NpgsqlCommand(strSql, cnnPg)
            cmdPg.Parameters.AddRange(colParametros.ToArray())
            Using darPg As NpgsqlDataReader = cmdPg.ExecuteReader()
                Do
                    If darPg.FieldCount > 0 Then
                        Escribir_Done(bytDone, &H11, &HC1, Escribir_Resultado(darPg, colTokens))
                    End If
                Loop While darPg.NextResult()
                If darPg.RecordsAffected >= 0 Then
                    Escribir_Done(bytDone, &H11, 0, darPg.RecordsAffected)
                End If
            End Using
        End Using
    End Sub

    ''' <summary>Nombre de columna como lo escriben la sentencia o el esquema.</summary>
    Private Function Nombre_Columna(ByVal strNombre As String, ByVal colTokens As List(Of String)) As String
        If strNombre = "?column?" Then Return ""
        For Each strToken As String In colTokens
            If String.Equals(strToken, strNombre, StringComparison.OrdinalIgnoreCase) Then Return strToken
        Next
        If dicNombres.ContainsKey(strNombre) Then Return dicNombres(strNombre)
        Return strNombre
    End Function

    ''' <summary>COLMETADATA y ROW de un resultado; regresa cuántos renglones mandó.</summary>
    Private Function Escribir_Resultado(ByVal darPg As NpgsqlDataReader, ByVal colTokens As List(Of String)) As Long
        Dim intColumnas As Integer = darPg.FieldCount
        Dim colRenglones As New List(Of Object())
        Dim typColumna(intColumnas - 1) As Type
        Dim intEscala(intColumnas - 1) As Integer
        Dim i As Integer
        Do While darPg.Read()
            Dim objValores(intColumnas - 1) As Object
            darPg.GetValues(objValores)
            colRenglones.Add(objValores)
        Loop
        Dim colEsquema = darPg.GetColumnSchema()
        Escribir(&H81)
        Escribir_U16(intColumnas)
        For i = 0 To intColumnas - 1
            typColumna(i) = darPg.GetFieldType(i)
            Escribir(0, 0, 0, 0, 1, 0)
            ' Column types are narrowed in this stub. Smallint and int both go out as 4-byte int,
            ' single as 8-byte float, every decimal with precision 38, and every date or timestamp
            ' as datetime. Anything else is sent as NVARCHAR(8000) text, where SQL Server would
            ' describe each column by its declared type.
            Select Case Type.GetTypeCode(typColumna(i))
                Case TypeCode.Int16, TypeCode.Int32
                    Escribir(&H26, 4)
                Case TypeCode.Int64
                    Escribir(&H26, 8)
                Case TypeCode.Boolean
                    Escribir(&H68, 1)
                Case TypeCode.Single, TypeCode.Double
                    Escribir(&H6D, 8)
                Case TypeCode.DateTime
                    Escribir(&H6F, 8)
                Case TypeCode.Decimal
                    If colEsquema(i).NumericScale.HasValue AndAlso colEsquema(i).NumericScale.Value > 0 Then
                        intEscala(i) = colEsquema(i).NumericScale.Value
                    Else
                        For Each objValores As Object() In colRenglones
                            If TypeOf objValores(i) Is Decimal Then
                                intEscala(i) = Math.Max(intEscala(i), (Decimal.GetBits(objValores(i))(3) >> 16) And &HFF)
                            End If
                        Next
                    End If
                    Escribir(&H6A, 17, 38, CByte(intEscala(i)))
                Case Else
                    typColumna(i) = GetType(String)
                    Escribir(&HE7)
                    Escribir_U16(8000)
                    Escribir(bytColacion)
            End Select
            Escribir_BVarchar(Nombre_Columna(darPg.GetName(i), colTokens))
        Next
        For Each objValores As Object() In colRenglones
            Escribir(&HD1)
            For i = 0 To intColumnas - 1
                Escribir_Valor(objValores(i), typColumna(i), intEscala(i))
            Next
        Next
        Return colRenglones.Count
    End Function

    Private Sub Escribir_Valor(ByVal objValor As Object, ByVal typColumna As Type, ByVal intEscala As Integer)
        Dim bolNulo As Boolean = objValor Is Nothing OrElse IsDBNull(objValor)
        Select Case Type.GetTypeCode(typColumna)
            Case TypeCode.Int16, TypeCode.Int32
                If bolNulo Then Escribir(0) Else Escribir(4) : Escribir_I32(CInt(objValor))
            Case TypeCode.Int64
                If bolNulo Then Escribir(0) Else Escribir(8) : Escribir(BitConverter.GetBytes(CLng(objValor)))
            Case TypeCode.Boolean
                If bolNulo Then Escribir(0) Else Escribir(1, CByte(If(CBool(objValor), 1, 0)))
            Case TypeCode.Single, TypeCode.Double
                If bolNulo Then Escribir(0) Else Escribir(8) : Escribir(BitConverter.GetBytes(CDbl(objValor)))
            Case TypeCode.DateTime
                If bolNulo Then
                    Escribir(0)
                Else
                    Dim datValor As Date = CDate(objValor)
                    Escribir(8)
                    Escribir_I32(CInt((datValor.Date - New Date(1900, 1, 1)).TotalDays))
                    Escribir(BitConverter.GetBytes(CUInt(Math.Round(datValor.TimeOfDay.TotalMilliseconds * 3 / 10))))
                End If
            Case TypeCode.Decimal
                If bolNulo Then
                    Escribir(0)
                Else
                    Dim decValor As Decimal = Math.Round(CDec(objValor), intEscala)
                    Dim bigValor As BigInteger = BigInteger.Abs(New BigInteger(decValor * CDec(Math.Pow(10, intEscala))))
                    Dim bytMagnitud(15) As Byte
                    Dim bytValor() As Byte = bigValor.ToByteArray()
                    Array.Copy(bytValor, bytMagnitud, Math.Min(16, bytValor.Length))
                    Escribir(17, CByte(If(decValor < 0, 0, 1)))
                    Escribir(bytMagnitud)
                End If
            Case Else
                If bolNulo Then
                    Escribir_U16(&HFFFF)
                Else
                    Dim bytTexto() As Byte = Encoding.Unicode.GetBytes(objValor.ToString)
                    Escribir_U16(bytTexto.Length)
                    Escribir(bytTexto)
                End If
        End Select
    End Sub

    ''' <summary>Falso cuando el cliente ya cerró la conexión y su hilo aún no la quita.</summary>
    Public Function Conectada() As Boolean
        Try
            Return Not (cliente.Client.Poll(0, SelectMode.SelectRead) And cliente.Client.Available = 0)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>master..sysprocesses: las sesiones de este servidor en la base dada (@BD).</summary>
    Private Sub Procesos(ByVal colParametros As List(Of NpgsqlParameter))
        Dim strBD As String = ""
        Dim colFilas As New List(Of clsSesion)
        For Each parPg As NpgsqlParameter In colParametros
            If parPg.ParameterName.ToLowerInvariant = "bd" Then strBD = parPg.Value.ToString
        Next
        SyncLock objCandado
            For Each sesion As clsSesion In colSesiones
                If sesion IsNot Me And String.Equals(sesion.BaseDatos, strBD, StringComparison.OrdinalIgnoreCase) _
                    And sesion.Conectada() Then colFilas.Add(sesion)
            Next
        End SyncLock
        Escribir(&H81)
        Escribir_U16(4)
        Escribir(0, 0, 0, 0, 1, 0, &H26, 4)
        Escribir_BVarchar("spid")
        For Each strColumna As String In {"loginame", "hostname", "cmd"}
            Escribir(0, 0, 0, 0, 1, 0, &HE7)
            Escribir_U16(8000)
            Escribir(bytColacion)
            Escribir_BVarchar(strColumna)
        Next
        For Each sesion As clsSesion In colFilas
            Escribir(&HD1)
            Escribir_Valor(sesion.Spid, GetType(Integer), 0)
            Escribir_Valor(sesion.Usuario, GetType(String), 0)
            Escribir_Valor(sesion.Equipo, GetType(String), 0)
            Escribir_Valor("AWAITING COMMAND", GetType(String), 0)
        Next
        Escribir_Done(&HFF, &H11, &HC1, colFilas.Count)
    End Sub

#End Region

End Class
