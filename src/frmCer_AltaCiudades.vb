' Maintains the CerCiudad table from a single form: a three-character city key is typed or picked
' from a lookup dialog, its row is read into the name and state boxes, and the toolbar then saves,
' cancels or deletes it. Leer_Ciudad leaves bolExisteCiudad set, and Proceso_grabar uses that flag
' to choose UPDATE or INSERT, so a read has to come before a save. The state key is looked up in
' CerEstado to show the state name. Before a delete, Leer_Trans checks CerClientes for rows that
' use the city key. Each change is run by Actualiza_datos and then recorded with a type letter and
' description through Registra_seguridad.
Imports System.Data.SqlClient
Partial Public Class frmCer_AltaCiudades
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Definiciones para el Logo"

    ''' <summary>
    ''' Supplies the image placed in PicLogo when the form loads.
    ''' </summary>
    Dim claExhibeLogo As New claseExhibeLogo

#End Region

#Region "Definiciones para accesar a la tabla de CerCiudad"

    ''' <summary>
    ''' Connection used by Leer_Ciudad and Actualiza_datos. Each of them sets the connection string
    ''' right before Open, because every use ends by closing and disposing this same object.
    ''' </summary>
    Private cnnBDCer As New SqlConnection
    Private dapCiudades As New SqlDataAdapter
    ''' <summary>
    ''' Reader used by both Leer_Ciudad and Leer_Estado. Each closes it in its Finally block, so the
    ''' two never hold it open at once.
    ''' </summary>
    Private darCiudades As SqlDataReader
    Private cmdCiudades As New SqlCommand
    ''' <summary>
    ''' SQL text of the last city or state statement; before a write it is also copied into
    ''' strDatos.
    ''' </summary>
    Private strCiudades As String

#End Region

#Region "Definiciones para accesar a la tabla de CerEstado"

    ''' <summary>
    ''' Separate connection for state lookups, opened and disposed on each call of Leer_Estado.
    ''' </summary>
    Private cnnBDCerEstado As New SqlConnection

#End Region

#Region "Definiciones para mantenimientos a la tabla CerCiudad"

    ''' <summary>
    ''' Command that Actualiza_datos rebuilds from strDatos, which must hold the full statement
    ''' before each call.
    ''' </summary>
    Dim cmdDatos As New SqlCommand
    Dim strDatos As String

#End Region

#Region "Definiciones para leer la tabla de transacciones"

    Private cnnBDCerTrans As New SqlConnection
    Private dapTrans As New SqlDataAdapter
    Private darTrans As SqlDataReader
    Private cmdTrans As New SqlCommand
    Private strTrans As String
    ''' <summary>
    ''' Set by Leer_Trans when at least one CerClientes row uses the current city key; while it is
    ''' True the toolbar delete refuses to proceed.
    ''' </summary>
    Private bolExiste As Boolean

#End Region

    ''' <summary>
    ''' The dialogs are created once with the form, and every ShowDialog call reuses the same
    ''' instance.
    ''' </summary>
    Dim frmConCiudad As New frmCer_ConsultaCiudades
    Dim frmConEstado As New frmCer_ConsultaEstados
    Dim frmAltaEstado As New frmCer_AltaEstados
    ''' <summary>
    ''' True only after Leer_Ciudad found a row for the current key; Proceso_grabar reads it to
    ''' choose UPDATE over INSERT.
    ''' </summary>
    Private bolExisteCiudad As Boolean
    Private bolExisteEstado As Boolean
    ''' <summary>
    ''' Selects the prompt that Exhibe_mensaje shows: 1 asks to confirm a delete, and 2 warns that
    ''' the record is related.
    ''' </summary>
    Private intMensaje As Integer
    ''' <summary>
    ''' Untyped holder for the delete confirmation result that Exhibe_mensaje writes.
    ''' </summary>
    Private Respuesta
    Private bolError As Boolean
    Private intI As Integer
    Dim strTemporal As String
    ''' <summary>
    ''' Eleven slots, indexes 0 to 10; Msg_Error fills 0 to 7 at load.
    ''' </summary>
    Dim MsgErr(10) As String

    Private claRegSeg As New claseRegistraSeguridad

#Region "Inicializando el formulario"

    ''' <summary>
    ''' Order matters here. The messages must be in MsgErr before any validation runs. The edit
    ''' boxes and the save, cancel and delete buttons start disabled, so only a key can be entered
    ''' first.
    ''' </summary>
    Private Sub frmCer_AltaCiudades_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'muestra Logo
        claExhibeLogo.clase_ExhibeLogo()
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        'inicializando variable de clave
        modClaveCiudad = ""

        'inicializando los errores
        Call Msg_Error()

        'inicializa los controles que van unbound
        Call Inicializar_camposTxt()

        'desactiva los controles que van unbound
        Call ActivarInactivar_controles(False)

        'se posiciona en txtClaveCiudad
        Me.txtClaveCiudad.Focus()

    End Sub
    Private Sub frmCer_AltaCiudades_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Call Inicializar_camposTxt()

        Me.txtClaveCiudad.Focus()
    End Sub
#End Region

#Region "Control de botones del Toolbar"

    ''' <summary>
    ''' Buttons are matched by their position in the toolbar collection: 2 opens the city lookup, 10
    ''' saves, 12 cancels and 14 deletes. Reordering the buttons changes which action runs. Buttons
    ''' 10, 12 and 14 are enabled only while a key is loaded.
    ''' </summary>
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)
            Case 2
                Try
                    Proceso_consultarCiudades()
                Catch exp As Exception
                    MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 10
                ' si hizo la modificación entonces hay que grabar
                Try
                    Proceso_grabar()
                Catch exp As Exception
                    MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 12
                Try
                    Proceso_cancelar()
                Catch exp As Exception
                    MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            ' Leer_Trans looks for CerClientes rows with this city key. If any exist, or if the
            ' check itself failed, the delete is refused with a message.
            Case 14
                Call Leer_Trans()
                If bolExiste = True Then
                    MessageBox.Show("No se permite la baja de este registro " & Chr(13) _
                                        & Me.txtClaveCiudad.Text & " " & Me.cstrCiudad.Text _
                                        & Chr(13) & "Ya está asignado a un certificado. ", "Status", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Exit Select
                Else
                    Try
                        Proceso_borrar()
                    Catch exp As Exception
                        MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
        End Select
    End Sub

#End Region

#Region "Control del Context Menu"
    Private Sub cmnCiu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnCiu.Click
        Call Proceso_consultarCiudades()
    End Sub

    Private Sub cmnConEdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnConEdo.Click
        Call Proceso_consultarEstados()
    End Sub

    ''' <summary>
    ''' Opens the state entry form modally; nothing is read back from it afterwards.
    ''' </summary>
    Private Sub cmnAltEdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnAltEdo.Click

        frmAltaEstado.ShowDialog()

    End Sub

#End Region

#Region "Seleccion de ciudad a traves de clave del formulario"

    ''' <summary>
    ''' The lookup runs as soon as the third character is typed. For example, typing A, B and C runs
    ''' Proceso_claveCiudad on the C. A three-character text always passes validation, so the box is
    ''' then locked. Setting Text from code, as Proceso_consultarCiudades does, also fires this
    ''' handler.
    ''' </summary>
    Private Sub txtClaveCiudad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClaveCiudad.TextChanged
        If Len(Me.txtClaveCiudad.Text) = 3 Then
            Call Proceso_claveCiudad()
            Me.txtClaveCiudad.Enabled = False
            Me.cstrCiudad.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Down or Enter also run the lookup for keys shorter than three characters.
    ''' </summary>
    Private Sub txtClaveCiudad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClaveCiudad.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            Call Proceso_claveCiudad()
            ' An empty key fails validation, so the box stays open for it.
            Me.txtClaveCiudad.Enabled = (Me.txtClaveCiudad.Text = "")
            Me.cstrCiudad.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same three-character rule for the state key: the state name is looked up as soon as the
    ''' third character arrives.
    ''' </summary>
    Private Sub cstrClaveEstado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cstrClaveEstado.TextChanged
        If Len(Me.cstrClaveEstado.Text) = 3 Then
            Call Proceso_claveEstado()
        End If
    End Sub
    Private Sub cstrClaveEstado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cstrClaveEstado.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            Call Proceso_claveEstado()
        End If
    End Sub
    ''' <summary>
    ''' Up or Escape in the name box abandons the current city. The boxes are cleared, editing is
    ''' disabled and the key box reopens for a new key.
    ''' </summary>
    Private Sub cstrNombreCiudad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cstrCiudad.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Escape Then
            Call Inicializar_camposTxt()
            Call ActivarInactivar_controles(False)
            Me.txtClaveCiudad.Enabled = True
            Me.txtClaveCiudad.Focus()
        End If
    End Sub

#End Region

#Region "Procedimientos de consultar ciudades y estados"

    ''' <summary>
    ''' After the lookup dialog closes, a non-empty modClaveCiudad is taken as the chosen key.
    ''' Writing it into txtClaveCiudad.Text fires txtClaveCiudad_TextChanged. For a three-character
    ''' key, that handler reads the city and its state name before the lines below read the city
    ''' again.
    ''' </summary>
    Private Sub Proceso_consultarCiudades()

        frmConCiudad.ShowDialog()

        If modClaveCiudad = "" Then
            Me.txtClaveCiudad.Focus()
        Else
            Me.txtClaveCiudad.Text = modClaveCiudad
            Call ActivarInactivar_controles(True)
            Call Leer_Ciudad()
            Me.txtClaveCiudad.Enabled = False
            Me.cstrCiudad.Focus()
            Me.cstrCiudad.Text = Trim(Me.cstrCiudad.Text)
            Me.cstrCiudad.SelectAll()
        End If

    End Sub


    ''' <summary>
    ''' A state picked in the dialog is written into the key box and its name is read into
    ''' lblEstado. When modClaveEstado is empty, the box just regains focus.
    ''' </summary>
    Private Sub Proceso_consultarEstados()

        frmConEstado.ShowDialog()

        If modClaveEstado = "" Then
            Me.cstrClaveEstado.Focus()
        Else
            Me.cstrClaveEstado.Text = modClaveEstado
            Call Leer_Estado()
            Me.cstrClaveEstado.Focus()
            Me.cstrClaveEstado.SelectAll()
        End If

    End Sub

#End Region

#Region "procedimiento de grabar"

    ''' <summary>
    ''' When validation or the save fails, the entries stay on screen for correction. After a
    ''' save the form is cleared and the key box is enabled again.
    ''' </summary>
    Private Sub Proceso_grabar()

        'validación de los campos
        If Not ValidaCampos() Then
            Exit Sub
        Else


            ' bolExisteCiudad comes from the last Leer_Ciudad. A key that was read and found is
            ' updated; any other key is inserted.
            If bolExisteCiudad = True Then
                Try
                    ' PreparaStr quotes each value and turns a blank one into NULL. ValidaCampos
                    ' has already rejected an empty name or state key.
                    strCiudades = "UPDATE CerCiudad SET " & _
                                  "CerCiudad_Ciudad = " & PreparaStr(Me.cstrCiudad.Text) & " " & _
                                  ",CerCiudad_ClaveEstado = " & PreparaStr(Me.cstrClaveEstado.Text) & " " & _
                                  "WHERE CerCiudad_ClaveCiudad = " & PreparaStr(Me.txtClaveCiudad.Text)
                    dapCiudades.UpdateCommand = New SqlCommand(strCiudades, cnnBDCer)
                    strDatos = strCiudades
                    ' Actualiza_datos runs strDatos and lets errors through. A failed statement
                    ' lands in the Catch below, so the log entry is skipped.
                    Call Actualiza_datos()
                    modClaveCiudad = Me.txtClaveCiudad.Text
                    ' strTipo and strActividad describe the change for Registra_seguridad: M for a
                    ' modification, A for an insert and B for a delete.
                    strTipo = "M"
                    strActividad = "Modificación: Ciudad, " & Me.txtClaveCiudad.Text & ", " & Me.cstrCiudad.Text
                    Call Registra_seguridad()
                    Beep()
                Catch exp As Exception
                    MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    dapCiudades.Dispose()
                End Try

            Else

                Try
                    ' The INSERT names no columns, so the values must follow the table's column
                    ' order: city key, city name, state key. Leer_Ciudad reads the name and state
                    ' key from ordinals 1 and 2 in that same order.
                    strCiudades = "INSERT INTO CerCiudad VALUES (" & _
                    PreparaStr(Me.txtClaveCiudad.Text) & "," & _
                    PreparaStr(Me.cstrCiudad.Text) & "," & _
                    PreparaStr(Me.cstrClaveEstado.Text) & ")"
                    dapCiudades.InsertCommand = New SqlCommand(strCiudades, cnnBDCer)
                    strDatos = strCiudades
                    Call Actualiza_datos()
                    modClaveCiudad = Me.txtClaveCiudad.Text
                    strTipo = "A"
                    strActividad = "Alta: Ciudad, " & Me.txtClaveCiudad.Text & ", " & Me.cstrCiudad.Text
                    Call Registra_seguridad()
                    Beep()
                Catch exp As Exception
                    MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    dapCiudades.Dispose()
                End Try

            End If

        End If

        ' inicializamos el campo
        Call Inicializar_camposTxt()

        'desactiva los campos
        Call ActivarInactivar_controles(False)

        Me.txtClaveCiudad.Enabled = True
        Me.txtClaveCiudad.Focus()


    End Sub


#End Region

#Region "procedimiento de cancelar"

    ''' <summary>
    ''' Discards unsaved edits without writing anything, and reopens the key box.
    ''' </summary>
    Private Sub Proceso_cancelar()

        ' inicializamos el campo
        Call Inicializar_camposTxt()

        'desactiva los campos
        Call ActivarInactivar_controles(False)

        Me.txtClaveCiudad.Enabled = True
        Me.txtClaveCiudad.Focus()

    End Sub

#End Region

#Region "Procedimiento de eliminar"

    ''' <summary>
    ''' Asks for confirmation through Exhibe_mensaje, and only a Yes runs the DELETE. Afterwards the
    ''' form is cleared and the key box reopened in every case: after No, after a successful delete
    ''' and after a failed one.
    ''' </summary>
    Private Sub Proceso_borrar()

        'Prender bandera de aviso
        intMensaje = 1

        Call Exhibe_mensaje()

        ' DialogResult.Yes and MsgBoxResult.Yes both have the value 6, so the late-bound Respuesta
        ' compares equal when Yes was clicked.
        If Respuesta = MsgBoxResult.Yes Then
            Try

                strCiudades = "DELETE CerCiudad" _
                        & " WHERE CerCiudad_ClaveCiudad = " & PreparaStr(Me.txtClaveCiudad.Text)

                dapCiudades.DeleteCommand = New SqlCommand(strCiudades, cnnBDCer)
                strDatos = strCiudades
                Call Actualiza_datos()
                strTipo = "B"
                strActividad = "Baja: Ciudad, " & Me.txtClaveCiudad.Text & ", " & Me.cstrCiudad.Text
                Call Registra_seguridad()
                Beep()

            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                dapCiudades.Dispose()
            End Try
        End If

        ' inicializamos el campo
        Call Inicializar_camposTxt()

        'desactiva los campos
        Call ActivarInactivar_controles(False)

        Me.txtClaveCiudad.Enabled = True
        Me.txtClaveCiudad.Focus()

    End Sub

#End Region

#Region "Proceso por Clave de Ciudad"

    ''' <summary>
    ''' Validation rejects only an empty key. The boxes are enabled before the read so Leer_Ciudad
    ''' can fill them. For a key that is not found, the state key and label are emptied so no state
    ''' from an earlier read remains.
    ''' </summary>
    Private Sub Proceso_claveCiudad()

        'Validación de la entrada
        If Not Valida_ClaveCiudad() Then
            Exit Sub
        Else

            ' Activamos los campos
            Call ActivarInactivar_controles(True)

            ' Buscamos la clave de ciudad en la tabla
            Call Leer_Ciudad()

            ' Si ya existe entoces busca su estado
            If bolExisteCiudad = True Then
                'lee de la tabla estado
                Call Leer_Estado()
            Else
                ' Si no se encontró la ciudad se limpia el estado
                Me.cstrClaveEstado.Text = ""
                Me.lblEstado.Text = ""
            End If

        End If

    End Sub

#End Region

#Region "Proceso por Clave de Estado"

    ''' <summary>
    ''' Reads the state name for a non-empty key; when no row matches, the label keeps its previous
    ''' text.
    ''' </summary>
    Private Sub Proceso_claveEstado()

        'Validación de la entrada
        If Not Valida_ClaveEstado() Then
            Exit Sub
        Else

            ' Buscamos la clave de estado en la tabla
            Call Leer_Estado()

        End If

    End Sub

#End Region

#Region "Procedimientos para leer ciudad y estado"

    ''' <summary>
    ''' bolExisteCiudad is cleared first, so a missing row or any error leaves it False and a later
    ''' save will INSERT. Errors are shown here and not rethrown.
    ''' </summary>
    Private Sub Leer_Ciudad()
        Try
            bolExisteCiudad = False

            ' Asignamos el select a los comandos 
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strCiudades = "SELECT * FROM CerCiudad " & _
                          "WHERE CerCiudad_ClaveCiudad = " & PreparaStr(Me.txtClaveCiudad.Text)
            cmdCiudades = New SqlCommand(strCiudades, cnnBDCer)
            dapCiudades.SelectCommand = New SqlCommand(strCiudades, cnnBDCer)

            ' Leer la tabla
            darCiudades = cmdCiudades.ExecuteReader

            ' Valida que exista
            If darCiudades.HasRows Then
                ' Only the first matching row is used.
                If darCiudades.Read Then
                    Try
                        ' GetString throws on a NULL column, and the Catch turns that into an
                        ' empty box.
                        Me.cstrCiudad.Text = darCiudades.GetString(1).Trim
                    Catch exp As Exception
                        Me.cstrCiudad.Text = ""
                    End Try
                    Try
                        Me.cstrClaveEstado.Text = darCiudades.GetString(2).Trim
                    Catch exp As System.Exception
                        Me.cstrClaveEstado.Text = ""
                    End Try
                    bolExisteCiudad = True
                End If
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message.ToString)
        Finally
            ' Cleanup runs on every path; the reader is closed only if one was created.
            cmdCiudades.Dispose()
            dapCiudades.Dispose()
            If Not darCiudades Is Nothing Then darCiudades.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors Leer_Ciudad against CerEstado on its own connection, reusing the city command,
    ''' reader and SQL fields. Column 1 holds the state name shown in lblEstado.
    ''' </summary>
    Private Sub Leer_Estado()

        Try
            bolExisteEstado = False

            ' Asignamos el select a los comandos 
            cnnBDCerEstado.ConnectionString = modstrcnnBDCer
            cnnBDCerEstado.Open()
            strCiudades = "SELECT * FROM CerEstado " & _
                          "WHERE CerEstado_ClaveEstado = " & PreparaStr(Me.cstrClaveEstado.Text)
            cmdCiudades = New SqlCommand(strCiudades, cnnBDCerEstado)
            dapCiudades.SelectCommand = New SqlCommand(strCiudades, cnnBDCerEstado)

            ' Leer la tabla
            darCiudades = cmdCiudades.ExecuteReader

            ' Valida que exista
            If darCiudades.HasRows Then
                If darCiudades.Read Then
                    Try
                        Me.lblEstado.Text = darCiudades.GetString(1).Trim
                    Catch exp As Exception
                        Me.lblEstado.Text = ""
                    End Try
                    bolExisteEstado = True
                End If
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message.ToString)
        Finally
            cmdCiudades.Dispose()
            dapCiudades.Dispose()
            If Not darCiudades Is Nothing Then darCiudades.Close()
            cnnBDCerEstado.Close()
            cnnBDCerEstado.Dispose()
        End Try

    End Sub

#End Region

#Region "Control de transacciones"

    ''' <summary>
    ''' Has no Catch, so any failure propagates to the caller, whose handler shows it and skips the
    ''' log entry. The connection is still closed and disposed by the Finally.
    ''' </summary>
    Private Sub Actualiza_datos()
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            cmdDatos = New SqlCommand(strDatos, cnnBDCer)
            cmdDatos.ExecuteNonQuery()
        Finally
            cmdDatos.Dispose()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try
    End Sub

#End Region

#Region "Activa, Desactiva y Limpia controles"

    ''' <summary>
    ''' Toggles the name and state boxes together with toolbar buttons 10, 12 and 14. Button 2 is
    ''' not touched, so the city lookup stays available.
    ''' </summary>
    Private Sub ActivarInactivar_controles(ByVal bolValor As Boolean)

        Me.cstrCiudad.Enabled = bolValor
        Me.cstrClaveEstado.Enabled = bolValor

        Me.tbaPrincipal.Buttons.Item(10).Enabled = bolValor
        Me.tbaPrincipal.Buttons.Item(12).Enabled = bolValor
        Me.tbaPrincipal.Buttons.Item(14).Enabled = bolValor

    End Sub
    ''' <summary>
    ''' Clearing txtClaveCiudad fires its TextChanged handler, which does nothing because the length
    ''' is then 0.
    ''' </summary>
    Private Sub Inicializar_camposTxt()

        'después de grabar cambio de registro, cancela, borrar, inicio
        Me.txtClaveCiudad.Clear()
        Me.cstrCiudad.Clear()
        Me.cstrClaveEstado.Clear()
        Me.lblEstado.Text = ""

    End Sub

#End Region

#Region "Validaciones"

    ''' <summary>
    ''' Builds a SQL literal. A blank or whitespace-only value becomes an unquoted NULL. Otherwise
    ''' apostrophes are doubled and the trimmed text is wrapped in quotes; for example, " D'Lago "
    ''' becomes 'D''Lago'.
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As String
        If strValor.Trim = "" Then
            PreparaStr = "NULL"
            Exit Function
        End If
        strValor = Replace(strValor, "'", "''")
        PreparaStr = "'" & strValor.Trim() & "'"
    End Function

    ''' <summary>
    ''' Checks the name first, then the state key. The first empty one beeps, gets MsgErr(0) through
    ''' ErrorProv and stops the check. A filled box has its error cleared. Whether the state exists
    ''' in CerEstado is not checked here.
    ''' </summary>
    Private Function ValidaCampos() As Boolean

        'Validación del nombre de la ciudad
        If Me.cstrCiudad.Text = "" Then
            Beep()
            Me.ErrorProv.SetError(cstrCiudad, MsgErr(0))
            ValidaCampos = False
            Exit Function
        Else
            Me.ErrorProv.SetError(cstrCiudad, "")
        End If

        'Validación de la clave estado
        If Me.cstrClaveEstado.Text = "" Then
            Beep()
            Me.ErrorProv.SetError(cstrClaveEstado, MsgErr(0))
            ValidaCampos = False
            Exit Function
        Else
            Me.ErrorProv.SetError(cstrClaveEstado, "")
        End If

        ValidaCampos = True

    End Function

    ''' <summary>
    ''' Only an empty key fails; length and characters are not checked.
    ''' </summary>
    Private Function Valida_ClaveCiudad() As Boolean
        ' validamos identificador ciudad
        If Me.txtClaveCiudad.Text = "" Then
            Beep()
            Me.ErrorProv.SetError(txtClaveCiudad, MsgErr(0))
            Valida_ClaveCiudad = False
            Exit Function
        Else
            Me.ErrorProv.SetError(txtClaveCiudad, "")
        End If
        Valida_ClaveCiudad = True
    End Function

    Private Function Valida_ClaveEstado() As Boolean
        ' validamos identificador estado
        If Me.cstrClaveEstado.Text = "" Then
            Beep()
            Me.ErrorProv.SetError(cstrClaveEstado, MsgErr(0))
            Valida_ClaveEstado = False
            Exit Function
        Else
            Me.ErrorProv.SetError(cstrClaveEstado, "")
        End If
        Valida_ClaveEstado = True
    End Function


    Private Function Valida_RegistroCiudad() As Boolean
        ' validamos el nombre de la ciudad
        If Me.cstrCiudad.Text = "" Then
            Beep()
            Me.ErrorProv.SetError(txtClaveCiudad, MsgErr(6))
            Valida_RegistroCiudad = False
            Exit Function
        Else
            Me.ErrorProv.SetError(txtClaveCiudad, "")
        End If
        Valida_RegistroCiudad = True
    End Function


    ''' <summary>
    ''' Must run before any validation, since the validators read MsgErr(0) and MsgErr(6).
    ''' </summary>
    Private Sub Msg_Error()
        'Declaración de los mensajes de error
        MsgErr(0) = "Este campo requiere información"
        MsgErr(1) = "No se permite la comilla"
        MsgErr(2) = "Sólo números"
        MsgErr(3) = "Sólo letras"
        MsgErr(4) = "Seleccione una fecha"
        MsgErr(5) = "Opción inválida"
        MsgErr(6) = "No existe la clave de ciudad"
        MsgErr(7) = "No existe la tabla de iva"
    End Sub

#End Region

#Region "Mensajes de alerta"
    ''' <summary>
    ''' Only case 1 sets Respuesta; case 2 shows an OK-only warning and leaves it unchanged.
    ''' </summary>
    Private Sub Exhibe_mensaje()
        Select Case intMensaje
            Case 1
                Respuesta = MessageBox.Show("Desea borrar el registro?", "Aviso!", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Case 2
                MessageBox.Show("El registro está relacionado", "Opción no permitida!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Select
    End Sub
#End Region

#Region "Leer Trans"
    ''' <summary>
    ''' Passes the key as a parameter rather than a quoted literal. Only whether at least one row
    ''' exists matters; the row contents are never read.
    ''' </summary>
    Private Sub Leer_Trans()

        bolExiste = False

        Try
            ' Asignamos el select a los comandos 
            cnnBDCerTrans.ConnectionString = modstrcnnBDCer
            cnnBDCerTrans.Open()
            strTrans = "SELECT * FROM CerClientes " & _
                        "WHERE CerClientes_ClaveCiudad = @ClaveCiudad"


            cmdTrans = New SqlCommand(strTrans, cnnBDCerTrans)
            cmdTrans.Parameters.AddWithValue("@ClaveCiudad", Me.txtClaveCiudad.Text)
            dapTrans.SelectCommand = New SqlCommand(strTrans, cnnBDCerTrans)

            ' Leer la tabla
            darTrans = cmdTrans.ExecuteReader

            ' Valida que exista
            If darTrans.HasRows = True Then
                bolExiste = True
            End If

        Catch exp As Exception
            MessageBox.Show(exp.Message.ToString)
            ' The check did not run, so the delete is refused.
            bolExiste = True
        Finally
            cmdTrans.Dispose()
            dapTrans.Dispose()
            If Not darTrans Is Nothing Then darTrans.Close()
            cnnBDCerTrans.Close()
            cnnBDCerTrans.Dispose()
        End Try

    End Sub

#End Region


End Class
