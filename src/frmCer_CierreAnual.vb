Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.IO
Public Class frmCer_CierreAnual

    Private claExhibeLogo As New claseExhibeLogo

    Private cnnBDCer As New SqlConnection
    Private cnnBDCer2 As New SqlConnection
    Private cnnBDCerLoc As New SqlConnection
    Private cnnBDCerCli As New SqlConnection
    Private cnnBDCerCli2 As New SqlConnection
    Private cnnBDCerCli3 As New SqlConnection
    Private cnnBDSEG As New SqlConnection

    Private dapLoc As New SqlDataAdapter
    Private dapLocLoc As New SqlDataAdapter
    Private darLoc As SqlDataReader
    Private cmdLoc As New SqlCommand
    Private strLoc As String

    Private dapCli As New SqlDataAdapter
    Private dasCli As New DataSet
    Private darCli As SqlDataReader
    Private cmdCli As New SqlCommand
    Private strCli As String

    Private dapCli2 As New SqlDataAdapter
    Private dasCli2 As New DataSet
    Private darCli2 As SqlDataReader
    Private cmdCli2 As New SqlCommand
    Private strCli2 As String

    Private dapCli3 As New SqlDataAdapter
    Private dasCli3 As New DataSet
    Private darCli3 As SqlDataReader
    Private cmdCli3 As New SqlCommand
    Private strCli3 As String

    Private dapSeguridad As New SqlDataAdapter
    Private cmdSeguridad As New SqlCommand
    Private strSeguridad As String

    Private dapParametros As New SqlDataAdapter
    Private strParametros As String

    Private dapCardex As New SqlDataAdapter
    Private strCardex As String

    Private dapFacturas As New SqlDataAdapter
    Private strFacturas As String

    Private dapPlu As New SqlDataAdapter
    Private dapMro As New SqlDataAdapter
    Private strPlu As String
    Private strMro As String

    Private dapTabla As New SqlDataAdapter
    Private strTabla As String
    Private datTabla As DataTable

    Private strAnos As String
    Private strVectorAnos As String
    Private dapAnos As New SqlDataAdapter

    Private strBD As String
    Private strServer As String
    Private strCnnBD As String
    Private strCnnBDm As String

    Private strConecBD As String
    Private strDesconecBD As String

    Private strSistema As String
    Private strPath As String

    Private cnnBD As New SqlConnection
    Private cmdDatos As New SqlCommand
    Private strDatos As String

    Private Respuesta As Object
    Private strClaveParametros As String = "0001"
    Private intMax As Integer
    Private intRep As Integer
    Private strRep As Integer
    Private intLoc As Integer

    Private strBDAnt As String
    Private strBDNva As String
    Private strNuevoAno As String
    Private strRepLoc As String
    ''' <summary>
    ''' Shared result flag. Steps set it False when they fail, and Proceso_CierreAnual stops when it
    ''' is False after the user check, the detach and the copy. Later steps still set it, but nobody
    ''' checks it after them.
    ''' </summary>
    Private bolCierreAnual As Boolean
    ''' <summary>
    ''' Set in Load to 372 zeros. Modificar_Loc writes it to CerLoc_Vec for every active locality,
    ''' so each one starts the new year with an all-zero vector.
    ''' </summary>
    Private strVec As String
    Private strClave As String
    Private decSaldo As Decimal
    Private frmInformacion As New frmCer_Informacion
    Private strPathBDNueva As String

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private Sub frmCer_CierreAnual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Carga_ParametrosImagenes()  'Paquete Sierra_CC_imagenes.msi
        Call claExhibeLogo.clase_ExhibeLogo()       'Exhibe logotipo
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        strVectorAnos = modVectorAnos
        lblFinProceso.Text = ""
        bolCierreAnual = False

        'Vector para ubicar los años que tiene la empresa

        strVec = StrDup(372, "0")

        'VERIFICA QUE NO HAYA USUARIOS

        Call Usuarios_conectados()

        ' If users are connected or the check failed, the form closes before the process can
        ' start.
        If bolCierreAnual = False Then
            Me.Close()
        End If
        ' Only modCnx 0 (local) and 1 (network) have file paths in Proceso_CierreAnual; 2 is
        ' refused here.
        Select Case modCnx
            Case 2
                MessageBox.Show("No es válido en conexión INTERNET." + Chr(13) + _
                    "Este proceso sólo se permite en" + Chr(13) + "tipo de conexión LOCAL o RED.", _
                    "Cierre anual no autorizado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Copies each active client's vwCerRes column 5 into CerClientes_SaldAnt, using the same loop
    ''' as the client block in Borrar_InfoBD.
    ''' </summary>
    Private Sub Grabar_SaldosClientes()

        'Actualiza el saldo inicial de todos los clientes existentes

        'Abre conexiones para procesos

        Try

            cnnBDCerCli.ConnectionString = modstrcnnBDCer
            cnnBDCerCli.Open()

            cnnBDCerCli2.ConnectionString = modstrcnnBDCer
            cnnBDCerCli2.Open()

            cnnBDCerCli3.ConnectionString = modstrcnnBDCer
            cnnBDCerCli3.Open()

            strCli = "SELECT * FROM CerClientes WHERE CerClientes_Alta = " + PreparaStr("1")
            cmdCli = New SqlCommand(strCli, cnnBDCerCli)
            dapCli.SelectCommand = New SqlCommand(strCli, cnnBDCerCli)
            darCli = cmdCli.ExecuteReader()
            If darCli.HasRows Then
                While darCli.Read

                    strClave = Trim(darCli.GetString(0))
                    Grabar_SaldoInicial()

                End While

            End If


        Catch ExecCli As Exception
            MessageBox.Show(ExecCli.Message.ToString)
        Finally
            cmdCli.Dispose()
            dapCli.Dispose()
            If Not darCli Is Nothing Then darCli.Close()
            cnnBDCerCli.Close()
            cnnBDCerCli.Dispose()

            cnnBDCerCli2.Close()
            cnnBDCerCli2.Dispose()

            cnnBDCerCli3.Close()
            cnnBDCerCli3.Dispose()

        End Try


    End Sub
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles _
        tbaPrincipal.ButtonClick

        ' The button order is separator, Ayuda, separator, Iniciar, so only indexes 1 and 3 act.
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)
            Case 1
                'botón Ayuda
                Try
                    frmInformacion.ShowDialog()
                Catch ex As Exception
                End Try
            Case 3
                'botón Iniciar
                Respuesta = MessageBox.Show("Desea hacer el Cierre Anual?" + Chr(13) + "Se recomienda tener un respaldo.", "Confirmar proceso!", MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If Respuesta = MsgBoxResult.Yes Then
                    bolCierreAnual = True
                    ' Eight PerformStep calls happen before the bar is reset further down. Keep
                    ' this number in step with them.
                    intMax = 8
                    Call Parametros_ProgressBar()
                    Call Proceso_CierreAnual()    'Proceso de cierre anual
                    pbar1.Dispose()
                    ' Disabled whatever the outcome, so the process can run only once each time
                    ' the form is opened.
                    tbaPrincipal.Buttons(3).Enabled = False
                    If bolCierreAnual = False Then
                        lblFinProceso.Text = "Proceso abortado."
                        mCieAnu = 0
                    Else
                        mCieAnu = 1
                        Me.Close()
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Steps: check the new file is absent, check users again, log, detach, copy files, attach the
    ''' new database, update the years vector, clear data and the security table, shrink. A failed
    ''' user check, detach, copy, attach or years vector update stops the run.
    ''' </summary>
    Private Sub Proceso_CierreAnual()

        strSistema = "Certificados"

        strBD = "BDCer"
        strPath = modPathBD + "\Cer"

        pbar1.PerformStep()

        strNuevoAno = Format(Val(modAno) + 1, "0000")
        ' The new name is the first 13 characters of the current name plus the 4-digit year. With
        ' modAno "2023", Val gives 2023, plus 1 is 2024, formatted "2024". A non-numeric modAno
        ' gives Val 0 and the year "0001".
        strBDNva = Mid(modstrBDCer, 1, 13) + strNuevoAno

        'Cambiar directorio de trabajo de la base de datos nueva

        Select Case modCnx
            Case 0
                'BD Local
                ChDir(modPathBD + "\Cer")
                strPathBDNueva = strPath + "\" + strBDNva + "_Data.MDF"
            Case 1
                'BD Red
                ChDir("\\" + modNomSvrSql + "\c\SierraBD\Cer")
                strPathBDNueva = "\\" + modNomSvrSql + "\c\SierraBD\Cer\" + strBDNva + "_Data.MDF"

        End Select


        ' Checked before anything is detached, so a repeated run stops while the old database is
        ' still attached. Copiar_BaseDatos checks again after the detach.
        If File.Exists(strPathBDNueva) = True Then

            MessageBox.Show("El cierre ya fué realizado " + Chr(13) + "La Base de Datos " + strBDNva + ", ya existe", _
                "Proceso no autorizado... ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bolCierreAnual = False      'Deshabilita al Cierre_Anual
            Exit Sub

        End If

        pbar1.PerformStep()

        'Asignar conexión y revisar usuarios conectados

        Call Asignar_conexion()

        'Verifica que no haya usuarios conectados

        Call Usuarios_conectados()

        ' The user check above is repeated right before the detach because users may have
        ' connected since the form loaded.
        If bolCierreAnual = False Then
            Exit Sub
        End If

        'Registrar la accion en la seguridad

        pbar1.PerformStep()

        strTipo = "P"
        strActividad = "Proceso automático: Cierre anual. Se creó el " + strNuevoAno + "."

        Call Registra_seguridad()       'Paquete Certificados_Seguridad.exe

        pbar1.PerformStep()

        'SEPARAR LA BAE DE DATOS

        Call Separar_BD()

        If bolCierreAnual = False Then
            Exit Sub
        End If

        pbar1.PerformStep()

        'Copia la Base de Datos

        Call Copiar_BaseDatos()

        If bolCierreAnual = False Then
            Exit Sub
        End If

        ' Asignar_conexion below runs a second time on purpose. Copiar_BaseDatos has changed
        ' modstrBDCer, so the attach command is rebuilt for the new name and files. The first call
        ' built the detach command for the old name.
        pbar1.PerformStep()

        'Asignar Conexión

        Call Asignar_conexion()

        'Adjuntar la nueva Base de Datos

        Call Adjuntar_BD()

        ' An attach error clears the flag and stops the run before anything is changed in it.
        If bolCierreAnual = False Then
            Exit Sub
        End If

        pbar1.PerformStep()

        'Cambia el Vector de Años, pues ya fué agregado en BD de Seguridad

        Mid(strVectorAnos, 4 * (modSistema - 1) + 1, 4) = strNuevoAno.ToString
        modAno = strNuevoAno
        modVectorAnos = strVectorAnos

        'Actualiza el Vector de Años en tabla de la Base de Seguridad, seguridad.SegAnos

        Call Grabar_VectorAnos()

        ' Without the new vector the next start would not open the new year, so the run stops.
        If bolCierreAnual = False Then
            Exit Sub
        End If

        'Ya se abre conexión con la nueva Base de Datos

        pbar1.PerformStep()

        'BORRAR SALDOS LIBRES DE LA BAE DE DATOS NUEVA

        intMax = 7
        ' Seven steps follow: five inside Borrar_InfoBD and two more in this method.
        Call Parametros_ProgressBar()
        Call Borrar_InfoBD()

        pbar1.PerformStep()

        'Borra seguridad

        Call Borrar_seguridad()

        'Compactar Base de Datos

        pbar1.PerformStep()

        ' A target percent of 0 asks the server to shrink the files as far as it can. This runs on
        ' modstrcnnBDCer, the new database.
        strDatos = "DBCC SHRINKDATABASE (" + strBDNva + ", 0)"

        Call Actualiza_Datos2()

        Beep()

        lblFinProceso.Text = "Fin de proceso..."
        MessageBox.Show("Listo para trabajar con el año " + modAno + Chr(13) + "Se cerrará la aplicación...", "Fin de proceso...", _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Forced to True at the end, so once the new database is attached and named in the years
        ' vector the form reports success and closes even if a later statement failed. Those
        ' failures only show a message.
        bolCierreAnual = True

    End Sub
    Private Sub Borrar_seguridad()
        ' Al cambiar de año hay que borrar la BD de seguridad tabla CerSeguridad
        Try
            ' Runs through Actualiza_DatosCer on modstrcnnBDCer, which already names the new
            ' database, so only the new year's CerSeguridad is emptied.
            strSeguridad = "TRUNCATE TABLE CerSeguridad"
            dapSeguridad.DeleteCommand = New SqlCommand(strSeguridad, cnnBDCer)
            strDatos = strSeguridad
            Call Actualiza_DatosCer()       'actualiza datos

            'Inicializa consecutivo
            strTabla = "DBCC CHECKIDENT(CerSeguridad,RESEED,0)"
            Call Inicializar_consecutivo()

            'Registrar la accion en la seguridad
            strTipo = "P"
            ' modAno already holds the new year here, so this entry names the same year as the one
            ' logged before the detach.
            strActividad = "Proceso automático: Cierre anual. Se creó el " + modAno + "."

            Call Registra_seguridad()       'Paquete Certificados_Seguridad.exe

        Catch ExSeg As Exception
            MessageBox.Show(ExSeg.Message.ToString, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dapSeguridad.Dispose()
            Beep()
        End Try

    End Sub
    Private Sub Inicializar_consecutivo()
        Try
            dapTabla.DeleteCommand = New SqlCommand(strTabla, cnnBDCer)
            strDatos = strTabla
            Call Actualiza_DatosCer()       'actualiza datos
        Catch ExIni As Exception
            MessageBox.Show(ExIni.Message.ToString, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dapTabla.Dispose()
        End Try
    End Sub
    Private Sub Usuarios_conectados()

        ' Revisa si hay usuarios  conectados
        Dim cnnEmpresas As SqlConnection
        Dim cnnRegistro As String
        Dim strConsulta, strConsulta1 As String
        Dim dapUsuarios As New SqlDataAdapter
        Dim dasUsuarios As New DataSet

        cnnEmpresas = New SqlConnection

        cnnRegistro = "Data Source=" + modSvrSql + ";User ID=sa;Password=" + modPswSql + ";Initial Catalog=master"

        Try
            ' Each call starts from True and replaces whatever the caller left. An error during
            ' the check blocks the close just as connected users do.
            Me.bolCierreAnual = True
            cnnEmpresas.ConnectionString = cnnRegistro
            cnnEmpresas.Open()

            ' Counts every session whose current database is modstrBDCer. This query runs from
            ' master on its own connection, so it does not count itself.
            strConsulta = "select spid, loginame, hostname, cmd from master..sysprocesses where db_name(dbid)=@BD"
            dapUsuarios = New SqlDataAdapter(strConsulta, cnnEmpresas)
            dapUsuarios.SelectCommand.Parameters.AddWithValue("@BD", If(modstrBDCer, ""))
            dasUsuarios = New DataSet()

            dapUsuarios.Fill(dasUsuarios, "tblUsuario")

            strConsulta1 = dasUsuarios.Tables(0).Rows.Count.ToString()

            If CInt(strConsulta1) > 0 Then
                MessageBox.Show("No se puede hacer el cierre Hay " + strConsulta1 + " usuarios conectados ")
                Me.bolCierreAnual = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Me.bolCierreAnual = False
        Finally
            cmdDatos.Dispose()
        End Try

        dapUsuarios.Dispose()
        dasUsuarios.Dispose()
        cnnEmpresas.Close()
        cnnEmpresas.Dispose()

    End Sub
    Private Sub Asignar_conexion()

        'Procedimiento para crear los strings de conexion y desconexion

        strConecBD = "EXEC sp_attach_db '" + modstrBDCer + "', '" + strPath + "\" + modstrBDCer + "_Data.mdf', '" + strPath + "\" + modstrBDCer + "_Log.ldf'"
        ' The second argument of sp_detach_db is skipchecks; 'true' skips updating statistics
        ' before the detach.
        strDesconecBD = "EXEC sp_detach_db '" + modstrBDCer + "', 'true'"

        strServer = modSvrSql

        ' POOLING=FALSE makes Close really end the session. A pooled connection would stay open on
        ' the server, keep the database in use and show up in the user check.
        strCnnBD = "Data Source=" + modSvrSql + ";User ID=sa;Password=" + modPswSql + ";Initial Catalog=" + modstrBDCer + ";POOLING=FALSE"
        strCnnBDm = "Data Source=" + modSvrSql + ";User ID=sa;Password=" + modPswSql + ";Initial Catalog=master"


    End Sub
    Private Sub Adjuntar_BD()
        'Procedimiento para adjuntar(abrir) una Base de Datos

        cnnBD.ConnectionString = strCnnBDm

        Try
            cnnBD.Open()

            cmdDatos.Connection = cnnBD
            cmdDatos.CommandText = strConecBD
            cmdDatos.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Error al adjuntar la Base de Datos: " + _
                Chr(13) + ex.Message.ToString, strSistema, MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
            bolCierreAnual = False
        Finally
            cmdDatos.Dispose()
        End Try

        cmdDatos.Dispose()
        cnnBD.Close()
        cnnBD.Dispose()


    End Sub
    Private Sub Separar_BD()

        'Procedimiento para separar(cerrar) la Base de Datos
        cnnBD.ConnectionString = strCnnBDm

        Try

            ' Connects to master because a database cannot be detached by a session that is using
            ' it.
            cnnBD.Open()

            cmdDatos.Connection = cnnBD
            cmdDatos.CommandText = strDesconecBD
            cmdDatos.ExecuteNonQuery()

            bolCierreAnual = True
        Catch ex As Exception
            MessageBox.Show("Error al separar la Base de Datos" + Chr(13) + _
                ex.Message.ToString, strSistema, MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
            bolCierreAnual = False
        Finally
            cmdDatos.Dispose()
        End Try

        cmdDatos.Dispose()
        cnnBD.Close()
        cnnBD.Dispose()

    End Sub
    Private Sub Copiar_BaseDatos()

        strBDAnt = modstrBDCer
        strNuevoAno = Format(Val(modAno) + 1, "0000")
        strBDNva = Mid(modstrBDCer, 1, 13) + strNuevoAno

        'Cambiar directorio de trabajo de la base de datos nueva

        Select Case modCnx
            Case 0
                'BD Local
                ChDir(modPathBD + "\Cer")
                strPathBDNueva = strPath + "\" + strBDNva + "_Data.MDF"
            Case 1
                'BD Red
                ChDir("\\" + modNomSvrSql + "\c\SierraBD\Cer")
                strPathBDNueva = "\\" + modNomSvrSql + "\c\SierraBD\Cer\" + strBDNva + "_Data.MDF"

        End Select

        'copia el archivo

        If Dir(strPathBDNueva) <> "" Then
            MessageBox.Show("El cierre ya fué realizado " + Chr(13) + "La Base de Datos " + strBDNva + ", ya existe", _
                "Proceso no autorizado... ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bolCierreAnual = False
            Exit Sub
        End If

        Try
            ' FileCopy gets bare file names, so it depends on the ChDir to the Cer folder above.
            ' The files can only be copied while the database is detached.
            FileCopy(strBDAnt + "_Data.MDF", strBDNva + "_Data.MDF")
            FileCopy(strBDAnt + "_Log.LDF", strBDNva + "_Log.LDF")

            ' From here on modstrBDCer, modAno and modstrcnnBDCer name the new year, so every
            ' later step reads and clears the new database, not the old one. If either copy fails
            ' these keep the old year, the run stops, a partial copy is removed and the old
            ' database is attached again.
            modstrBDCer = strBDNva
            modAno = strNuevoAno
            modstrcnnBDCer = "Data Source=" + modSvrSql + ";User ID=sa;Password=" + modPswSql + ";Initial Catalog=" + modstrBDCer + ";POOLING=FALSE"
            bolCierreAnual = True
        Catch err As Exception
            MessageBox.Show(err.Message.ToString, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            bolCierreAnual = False
            If Dir(strPathBDNueva) <> "" Then Kill(strPathBDNueva)
            ' strConecBD still names the old database.
            Call Adjuntar_BD()
        End Try

    End Sub
    Private Sub Grabar_VectorAnos()
        'Actualiza BD de Seguridad ->SegAnos
        Try
            'Actualiza Vector de Años
            strAnos = "UPDATE SegAnos SET SegAnos_VectorAnos = " + PreparaStr(strVectorAnos.ToString)
            ' There is no WHERE clause, so every row in SegAnos gets the same vector.
            dapAnos.UpdateCommand = New SqlCommand(strAnos, cnnBDSEG)
            strDatos = strAnos
            Call Actualiza_Datos()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dapAnos.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Order of steps: empty CerCta and CerTrn, reset the locality vectors, carry client balances
    ''' forward, then empty CerCdx.
    ''' </summary>
    Private Sub Borrar_InfoBD()

        'Borra información contable, tablas, loc, balanza y cardex en la BD nueva
        pbar1.PerformStep()

        Try
            'Borra tabla CerCta
            strPlu = "TRUNCATE TABLE CerCta "
            dapPlu.DeleteCommand = New SqlCommand(strPlu, cnnBDCer)
            strDatos = strPlu
            Call Actualiza_DatosCer()       'actualiza datos

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dapPlu.Dispose()
        End Try


        pbar1.PerformStep()
        Try
            'Borra tabla CerTrn 
            strPlu = "TRUNCATE TABLE CerTrn "
            dapPlu.DeleteCommand = New SqlCommand(strPlu, cnnBDCer)
            strDatos = strPlu
            Call Actualiza_DatosCer()       'actualiza datos

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dapPlu.Dispose()
        End Try

        pbar1.PerformStep()

        'Actualiza la tabla de localidades (CerLoc)

        ' -------------------------------------------
        ' El vector se habilita cuando el despacho concentra mas de una empresa y las mismas
        ' no son aguales, es decir no pertenecen al mismo giro y es necesario controlar los
        ' saldos de las cuentas por separado
        '--------------------------------------------
        Try
            'Crea conexiones a base de datos
            cnnBDCerLoc.ConnectionString = modstrcnnBDCer
            cnnBDCerLoc.Open()

            'Trae las claves existentes de localidades
            strLoc = "SELECT * FROM CerLoc WHERE CerLoc_Alta = " + PreparaStr("1")

            cmdLoc = New SqlCommand(strLoc, cnnBDCerLoc)
            dapLoc.SelectCommand = New SqlCommand(strLoc, cnnBDCerLoc)
            darLoc = cmdLoc.ExecuteReader()

            If darLoc.HasRows Then
                While darLoc.Read
                    'Toma valores de CerLoc

                    strClave = darLoc.GetString(0)      'toma la clave de CerLoc
                    Call Modificar_Loc()                'Modifica el vector de localidades
                End While
            End If

        Catch ExecCer As Exception
            MessageBox.Show(ExecCer.Message.ToString)
        Finally
            cmdLoc.Dispose()
            dapLoc.Dispose()
            If Not darLoc Is Nothing Then darLoc.Close()
            cnnBDCerLoc.Close()
            cnnBDCerLoc.Dispose()
        End Try


        pbar1.PerformStep()

        ' Three connections are needed because an open SqlDataReader keeps its connection busy and
        ' these connection strings do not enable MARS. cnnBDCerCli reads clients, cnnBDCerCli2
        ' reads balances and cnnBDCerCli3 takes the updates.
        Try

            'Crea conexiones a base de datos
            cnnBDCerCli.ConnectionString = modstrcnnBDCer
            cnnBDCerCli.Open()

            cnnBDCerCli2.ConnectionString = modstrcnnBDCer
            cnnBDCerCli2.Open()

            cnnBDCerCli3.ConnectionString = modstrcnnBDCer
            cnnBDCerCli3.Open()

            'Trae las claves existentes de clientes
            strCli = "SELECT * FROM CerClientes WHERE CerClientes_Alta = " + PreparaStr("1")

            cmdCli = New SqlCommand(strCli, cnnBDCerCli)
            dapCli.SelectCommand = New SqlCommand(strCli, cnnBDCerCli)
            darCli = cmdCli.ExecuteReader()

            If darCli.HasRows Then
                While darCli.Read
                    'Toma valores de CerClientes

                    strClave = Trim(darCli.GetString(0))      'toma la clave de CerClientes
                    Call Grabar_SaldoInicial()

                End While
            End If

        Catch ExecCli As Exception
            MessageBox.Show(ExecCli.Message.ToString)
        Finally
            cmdCli.Dispose()
            dapCli.Dispose()
            If Not darCli Is Nothing Then darCli.Close()
            cnnBDCerCli.Close()
            cnnBDCerCli.Dispose()

            cnnBDCerCli2.Close()
            cnnBDCerCli2.Dispose()

            cnnBDCerCli3.Close()
            cnnBDCerCli3.Dispose()

        End Try

        pbar1.PerformStep()

        Try
            'Borra tabla Cardex
            strPlu = "TRUNCATE TABLE CerCdx "
            dapPlu.DeleteCommand = New SqlCommand(strPlu, cnnBDCer)
            strDatos = strPlu
            Call Actualiza_DatosCer()       'actualiza datos

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dapPlu.Dispose()
        End Try

    End Sub
    Private Sub Grabar_SaldoInicial()
        'Toma el saldo del cliente para el nuevo año

        Try
            ' Reset for each client. If vwCerRes has no row, or column 5 is NULL or not decimal,
            ' the value stays 0. The update below still runs, so such clients start the year with
            ' SaldAnt 0.
            decSaldo = 0
            strCli2 = "SELECT * FROM vwCerRes WHERE aCer = " + PreparaStr(strClave)
            cmdCli2 = New SqlCommand(strCli2, cnnBDCerCli2)
            dapCli2.SelectCommand = New SqlCommand(strCli2, cnnBDCerCli2)
            darCli2 = cmdCli2.ExecuteReader()
            If darCli2.HasRows AndAlso darCli2.Read() Then
                Try
                    decSaldo = darCli2.GetDecimal(5)
                Catch exsaldo As Exception
                    decSaldo = 0.0
                End Try
            End If

        Catch ExecCli2 As Exception
            MessageBox.Show(ExecCli2.Message.ToString)
        Finally
            dapCli2.Dispose()
            If Not darCli2 Is Nothing Then darCli2.Close()
        End Try

        'Modifica el saldo inicial

        Call Modificar_Saldo()

    End Sub
    Private Sub Modificar_Saldo()
        Try
            ' Option Strict Off converts decSaldo to a string with the current culture before
            ' PreparaStr quotes it. For example, 1500.5 becomes '1500.5' where the decimal
            ' separator is a dot.
            strCli3 = "UPDATE CerClientes SET CerClientes_SaldAnt = " + _
                PreparaStr(decSaldo) + " WHERE CerClientes_ClaveCer = " + PreparaStr(strClave)

            dapCli3.UpdateCommand = New SqlCommand(strCli3, cnnBDCerCli)
            strDatos = strCli3
            Call Actualiza_DatosCer2()

        Catch ExAct As Exception
            MessageBox.Show(ExAct.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dapCli3.Dispose()
        End Try
    End Sub
    Private Sub Modificar_Loc()
        'Actualiza la tabla de localidades
        Try
            strLoc = "UPDATE CerLoc SET CerLoc_Vec = " + PreparaStr(strVec) + _
                " WHERE CerLoc_Clave = " + PreparaStr(strClave)

            dapLocLoc.UpdateCommand = New SqlCommand(strLoc, cnnBDCer)
            strDatos = strLoc
            Call Actualiza_DatosCer()               'actualiza datos
        Catch ExAct As Exception
            MessageBox.Show(ExAct.Message, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dapLocLoc.Dispose()
        End Try
    End Sub

    Private Sub Actualiza_Datos()

        'Procedimiento para actualizar en BD de Seguridad (Vector años)

        Try
            cnnBDSEG.ConnectionString = modstrCnnBDSEG
            cnnBDSEG.Open()

            cmdDatos = New SqlCommand(strDatos, cnnBDSEG)
            cmdDatos.ExecuteNonQuery()
            bolCierreAnual = True
        Catch ex As Exception
            MessageBox.Show("Error al actualizar datos: " + ex.Message, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            bolCierreAnual = False
        Finally
            cmdDatos.Dispose()
            cnnBDSEG.Close()
            cnnBDSEG.Dispose()
        End Try
    End Sub
    Private Sub Actualiza_Datos2()
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            cmdDatos = New SqlCommand(strDatos, cnnBDCer)
            cmdDatos.ExecuteNonQuery()
        Catch AE2 As Exception
            MessageBox.Show("Error al actualizar datos: " + AE2.Message, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            cmdDatos.Dispose()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Opens, uses and disposes cnnBDCerCli3 on every call, so cnnBDCerCli3 must be closed when
    ''' this runs. That is why the CerCdx truncate comes after the client loop's Finally has closed
    ''' it.
    ''' </summary>
    Private Sub Actualiza_DatosCer()
        Try
            cnnBDCerCli3.ConnectionString = modstrcnnBDCer
            cnnBDCerCli3.Open()
            cmdDatos = New SqlCommand(strDatos, cnnBDCerCli3)
            cmdDatos.ExecuteNonQuery()
            bolCierreAnual = True
        Catch AER As Exception
            MessageBox.Show("Error al actualizar datos:" + AER.Message, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            bolCierreAnual = False
        Finally
            cmdDatos.Dispose()
            cnnBDCerCli3.Close()
            cnnBDCerCli3.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Needs cnnBDCerCli3 already open; it neither opens nor closes it. It is used inside the
    ''' client loop, where the reader keeps cnnBDCerCli busy.
    ''' </summary>
    Private Sub Actualiza_DatosCer2()
        Try
            cmdDatos = New SqlCommand(strDatos, cnnBDCerCli3)
            cmdDatos.ExecuteNonQuery()
            bolCierreAnual = True
        Catch AER As Exception
            MessageBox.Show("Error al actualizar datos:" + AER.Message, "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            bolCierreAnual = False
        Finally
            cmdDatos.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Blank or all-space input becomes an unquoted NULL. Otherwise single quotes are doubled and
    ''' the value is trimmed and quoted: " a'b " gives 'a''b'. Nothing throws on Trim.
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As String
        'Procedimiento para arreglar cadenas con comillas
        If strValor.Trim = "" Then Return "NULL"
        strValor = Replace(strValor, "'", "''")
        Return "'" & strValor.Trim & "'"

    End Function
    Private Sub Carga_ParametrosImagenes()
        modLogoChico = modPathImag + "\Sierra1x.png"
        modLogoGrande = modPathImag + "\Sierra1.png"
        modLogoSolo = modPathImag + "\Sierra6.jpg"
        modLogoSierra = modPathImag + "\Sierra4.jpg"

    End Sub
    Private Sub Parametros_ProgressBar()
        pbar1.Visible = True
        pbar1.Minimum = 0
        pbar1.Maximum = intMax
        pbar1.Value = 0
        pbar1.Step = 1
    End Sub
End Class
