' Maintains the CerEstado table of state keys and names from a single form: the user types or
' picks a key, the matching row is read, and the name can then be saved or the row deleted.
' Leer_Estado sets bolExisteRegistro, which later makes Proceso_grabar choose UPDATE over INSERT.
' The chosen SQL text travels in strDatos to Actualiza_datos, which binds the parameters from the
' text boxes and runs it. Deletion first runs Leer_Trans against CerCiudad and is refused while a
' city references the key. Each completed change is logged through strTipo, strActividad and
' Registra_seguridad, and the form then returns to key entry.
Option Strict Off
Option Explicit On 
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing

Public Class frmCer_AltaEstados
    Inherits System.Windows.Forms.Form

    Dim claExhibeLogo As New claseExhibeLogo 'Agregado para que se exhiba el logo en la forma
    '*** Se definen los objetos para la conexión a la base de datos
    Dim cnnBDCer As New System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' A separate connection, used only by Leer_Trans for the city check.
    ''' </summary>
    Dim cnnBDCerTrans As New System.Data.SqlClient.SqlConnection
    Dim dapEstados As New System.Data.SqlClient.SqlDataAdapter
    Dim darEstados As System.Data.SqlClient.SqlDataReader
    Dim cmdEstados As New System.Data.SqlClient.SqlCommand
    Dim strEstados As String
    Dim cmdDatos As New System.Data.SqlClient.SqlCommand
    Dim strDatos As String
    Dim dapTrans As New System.Data.SqlClient.SqlDataAdapter
    Dim darTrans As System.Data.SqlClient.SqlDataReader
    Dim cmdTrans As New System.Data.SqlClient.SqlCommand
    Dim strTrans As String
    ''' <summary>
    ''' Set by Leer_Trans; when True, the toolbar handler refuses the delete.
    ''' </summary>
    Dim bolExiste As Boolean

    '** Se declara la forma de pantalla a utilizarse
    Dim frmConEstado As New frmCer_ConsultaEstados
    Dim claRegSeg As New claseRegistraSeguridad
    ''' <summary>
    ''' Reset to False at the start of each Leer_Estado and set True only when a row is read;
    ''' Proceso_grabar uses it to pick UPDATE or INSERT.
    ''' </summary>
    Dim bolExisteRegistro As Boolean

    '******************************

    Dim intMensaje As Integer
    ''' <summary>
    ''' Holds the button chosen in Exhibe_mensaje; it is typed as Object and compared late-bound,
    ''' since Option Strict is off.
    ''' </summary>
    Dim Respuesta As Object
    Dim bolError As Boolean
    Dim intI As Integer
    Dim strTemporal As String
    ''' <summary>
    ''' Eleven slots, 0 to 10; Msg_Error fills 0 through 7.
    ''' </summary>
    Dim MsgErr(10) As String         'Arreglo para guardar los menjes de error

#Region "Eventos"

    ''' <summary>
    ''' The order matters here. MsgErr must be filled before any validator reads it. The edit
    ''' controls start disabled, so only the key can be entered. modClaveEstado is cleared so that a
    ''' key left by an earlier lookup is not reused.
    ''' </summary>
    Private Sub frmCer_AltaEstados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '' Se inicializan los controles como si fuera un formulario principal
        claExhibeLogo.clase_ExhibeLogo() ' Agregado para que se exhiba el logo en la forma
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        modClaveEstado = ""
        Msg_Error() 'Habilita los mensajes de error
        Inicializar_camposTxt()
        ActivarInactivar_controles(FALSE)
        txtClaveEstado.Focus()

    End Sub

    ''' <summary>
    ''' Clears both boxes when the form closes.
    ''' </summary>
    Private Sub frmCer_AltaEstados_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Inicializar_camposTxt()
        txtClaveEstado.Focus()
    End Sub


    ''' <summary>
    ''' Buttons are chosen by their position in the toolbar: 2 queries, 10 saves, 12 cancels and 14
    ''' deletes. ActivarInactivar_controles toggles the last three by the same indices, so a
    ''' reordered toolbar must change both places.
    ''' </summary>
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick

        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)
            Case 2   'Consultar estados
                ' Each action is wrapped so that a failure appears as a message box.
                Try
                    Proceso_consultarEstados()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 10   'Grabar
                Try
                    Proceso_grabar()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 12   'Cancelar
                Try
                    Proceso_cancelar()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 14   'Borrar
                '----------- Valido que no existan datos relacionados en la tabla de ciudades para CerEstado
                Leer_Trans()
                ' bolExiste is True when a city row references the key or when the check itself
                ' failed; either way the row is kept.
                If bolExiste = True Then
                    Dim StrEst As String = "No se permite la baja de este registro " & Chr(13) & _
                                            txtClaveEstado.Text & " " & cstrEstado.Text & Chr(13) & _
                                            "Ya está asignado a una ciudad. "

                    MessageBox.Show(StrEst, "Status", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    Try
                        Proceso_borrar()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
                '--------
        End Select
    End Sub

    ''' <summary>
    ''' A context-menu route to the same lookup as toolbar button 2, without a Try around it.
    ''' </summary>
    Private Sub cmnEdo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnEdo.Click
        Proceso_consultarEstados()
    End Sub


    Private Sub txtClaveEstado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClaveEstado.TextChanged
        ' Keys are three characters long, so typing the third one loads the record at once and
        ' locks the key box; for example, "AB" does nothing and "ABC" triggers the read.
        If Len(txtClaveEstado.Text) = 3 Then
            Proceso_claveEstado()
            txtClaveEstado.Enabled = FALSE
        End If
    End Sub

    Private Sub txtClaveEstado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClaveEstado.KeyDown

        ' Down or Enter also loads a key shorter than three characters, after Proceso_claveEstado
        ' checks that it is not empty.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            Proceso_claveEstado()
            ' An empty key fails validation, so the box stays open for it.
            txtClaveEstado.Enabled = (txtClaveEstado.Text = "")
        End If

    End Sub

    Private Sub cstrNombreEstado_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cstrEstado.KeyUp

        ' Up or Escape abandons the current record and returns to key entry without saving.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Escape Then
            Inicializar_camposTxt()
            ActivarInactivar_controles(FALSE)
            txtClaveEstado.Enabled = True
            txtClaveEstado.Focus()
        End If

    End Sub

#End Region

#Region "Procedimientos"
    Private Sub Proceso_consultarEstados()

        ' ShowDialog blocks until the lookup form closes; the key is then taken from the shared
        ' modClaveEstado.
        frmConEstado.ShowDialog()

        '****************************************************

        If modClaveEstado = "" Then
            txtClaveEstado.Focus()
        Else
            ' A non-empty key is loaded as if it were typed. The name box then gets focus, with
            ' its text trimmed and selected for overtyping.
            txtClaveEstado.Text = modClaveEstado
            ActivarInactivar_controles(TRUE)
            Leer_Estado()
            txtClaveEstado.Enabled = FALSE
            cstrEstado.Focus()
            cstrEstado.Text = Trim(cstrEstado.Text)
            cstrEstado.SelectAll()
        End If

        '****************************************************

    End Sub


    'Procedimiento para comprobar si el registro existe en la base de datos, para decidir si se graba o actualiza
    Private Sub Proceso_grabar()

        ' A blank name stops here with the error icon shown, and the form keeps its contents.
        If ValidaCampos() = FALSE Then
            Exit Sub
        End If

        If bolExisteRegistro = TRUE Then    'Actualiza registro
            Try
                ' Only the name changes; the key identifies the row and is bound as @ClaveEstado
                ' in Actualiza_datos.
                strEstados = "UPDATE CerEstado SET " & _
                            "CerEstado_Estado = @Estado" & _
                            " WHERE CerEstado_ClaveEstado = @ClaveEstado"


                dapEstados.UpdateCommand = New System.Data.SqlClient.SqlCommand(strEstados, cnnBDCer)
                ' strDatos carries the SQL to Actualiza_datos, which opens the connection, binds
                ' the parameters and executes the statement.
                strDatos = strEstados
                Actualiza_datos()

                ' The saved key stays in modClaveEstado. "M" marks a modification in the audit
                ' entry, and strActividad records the key and name for Registra_seguridad.
                modClaveEstado = txtClaveEstado.Text
                strTipo = "M"
                strActividad = "Modificación: Estado, " & txtClaveEstado.Text & ", " & cstrEstado.Text
                Registra_seguridad()
                Beep()

            Catch oExcept As System.Exception

                ' Exit Sub skips the reset below, so the user's key and name remain for another
                ' try.
                MessageBox.Show(oExcept.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Finally
                dapEstados.Dispose()

            End Try

        Else    'Da de alta el registro

            Try
                ' The INSERT names no columns, so it relies on the table's column order being key
                ' first, then name.
                strEstados = "INSERT INTO CerEstado VALUES (" & _
                            "@ClaveEstado" & "," & _
                            "@Estado" & ")"

                dapEstados.InsertCommand = New System.Data.SqlClient.SqlCommand(strEstados, cnnBDCer)
                strDatos = strEstados
                Actualiza_datos()

                modClaveEstado = txtClaveEstado.Text
                strTipo = "A"
                strActividad = "Alta: Estado, " & txtClaveEstado.Text & ", " & cstrEstado.Text
                Registra_seguridad()
                Beep()

            Catch oExcept As System.Exception

                MessageBox.Show(oExcept.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Finally
                dapEstados.Dispose()

            End Try
        End If

        ' Reached only after a successful save; it clears the form and returns focus to the key.
        Inicializar_camposTxt()
        ActivarInactivar_controles(FALSE)
        txtClaveEstado.Enabled = True
        txtClaveEstado.Focus()


    End Sub


    Private Sub Proceso_cancelar()
        Inicializar_camposTxt()
        ActivarInactivar_controles(FALSE)
        txtClaveEstado.Enabled = True
        txtClaveEstado.Focus()
    End Sub

    Private Sub Proceso_borrar()
        ' intMensaje 1 selects the Yes/No confirmation in Exhibe_mensaje, which stores the answer
        ' in Respuesta.
        intMensaje = 1
        Exhibe_mensaje()

        ' Respuesta holds a DialogResult. DialogResult.Yes and MsgBoxResult.Yes share the value 6,
        ' so the test passes when Yes is clicked.
        If Respuesta = MsgBoxResult.Yes Then

            Try
                strEstados = "DELETE CerEstado WHERE " & _
                            "CerEstado_ClaveEstado = @ClaveEstado"


                dapEstados.DeleteCommand = New System.Data.SqlClient.SqlCommand(strEstados, cnnBDCer)
                strDatos = strEstados
                Actualiza_datos()

                ' "B" marks a deletion in the audit entry.
                strTipo = "B"
                strActividad = "Baja: Estado, " & txtClaveEstado.Text & ", " & cstrEstado.Text
                Registra_seguridad()
                Beep()

            Catch oExcept As System.Exception

                MessageBox.Show(oExcept.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                dapEstados.Dispose()

            End Try


        End If

        ' Unlike Proceso_grabar, this resets the form in every case: when the user declined, when
        ' the delete succeeded and when it failed.
        Inicializar_camposTxt()
        ActivarInactivar_controles(FALSE)
        txtClaveEstado.Enabled = True
        txtClaveEstado.Focus()
    End Sub


    '** Procedimiento para validar la clave y leer el estado
    Private Sub Proceso_claveEstado()

        ' An empty key ends here with the error icon, and the edit controls stay disabled.
        If Valida_ClaveEstado() = FALSE Then
            Exit Sub
        End If

        ' Controls are enabled before the read, so a key with no row still opens the name box for
        ' a new entry.
        ActivarInactivar_controles(TRUE)
        Leer_Estado()

    End Sub

    '***************** SECCION DE PROCEDIIENTOS PARA LA BD *****************
    '** Procedimiento para leer el estado
    Private Sub Leer_Estado()
        Try
            ' Cleared first, so a missing row or a failed read leaves the save on the INSERT path.
            bolExisteRegistro = FALSE
            'CARGA DE CONTROLES DEL FORMULARIO A PARTIR DE LA TABLA
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strEstados = "SELECT * FROM CerEstado WHERE CerEstado_ClaveEstado = @ClaveEstado"

            cmdEstados = New System.Data.SqlClient.SqlCommand(strEstados, cnnBDCer)
            ' PreparaStr trims the key; a blank key is bound as DBNull and matches no row.
            cmdEstados.Parameters.AddWithValue("@ClaveEstado", PreparaStr(txtClaveEstado.Text))
            dapEstados.SelectCommand = New System.Data.SqlClient.SqlCommand(strEstados, cnnBDCer)
            darEstados = cmdEstados.ExecuteReader()

            If darEstados.HasRows Then
                If darEstados.Read() Then
                    Try
                        ' Column 1 is the second column returned by SELECT *, read as the name. If
                        ' the read fails, for example on a null value, the box is left empty but
                        ' the row still counts as existing.
                        cstrEstado.Text = darEstados.GetString(1).Trim
                    Catch ex As Exception
                        cstrEstado.Text = ""
                    End Try

                    bolExisteRegistro = TRUE
                End If
            End If

        Catch oExcept As System.Exception
            MessageBox.Show(oExcept.Message.ToString)
        Finally
            cmdEstados.Dispose()
            dapEstados.Dispose()
            ' The reader is closed only if ExecuteReader got as far as returning one.
            If Not darEstados Is Nothing Then darEstados.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub


    'Procedimiento para actualziar datos
    Private Sub Actualiza_datos()

        ' There is no Catch, so errors pass up to the caller, whose handler shows them and skips
        ' the form reset.
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            cmdDatos = New System.Data.SqlClient.SqlCommand(strDatos, cnnBDCer)
            ' Every statement gets both parameters, whichever ones it names; the DELETE uses only
            ' @ClaveEstado.
            cmdDatos.Parameters.AddWithValue("@ClaveEstado", PreparaStr(txtClaveEstado.Text))
            cmdDatos.Parameters.AddWithValue("@Estado", PreparaStr(cstrEstado.Text))
            cmdDatos.ExecuteNonQuery()
        Finally
            cmdDatos.Dispose()
            cnnBDCer.Close()
            cmdDatos.Dispose()
        End Try
    End Sub
    '************************************************
#End Region


#Region "Funciones"
    'activar o desactivar controles
    Private Sub ActivarInactivar_controles(ByVal bolValor As Boolean)
        ' True opens the name box and the save, cancel and delete buttons; False leaves only key
        ' entry and the query.
        cstrEstado.Enabled = bolValor

        tbaPrincipal.Buttons(10).Enabled = bolValor
        tbaPrincipal.Buttons(12).Enabled = bolValor
        tbaPrincipal.Buttons(14).Enabled = bolValor

    End Sub


    'Inicializar todos los TextBox, ComboBox
    Private Sub Inicializar_camposTxt()

        txtClaveEstado.Clear()
        cstrEstado.Clear()
    End Sub

    ''' <summary>
    ''' Trims the value and maps a blank one to DBNull.Value; for example, "  ABC " becomes "ABC"
    ''' and "   " becomes DBNull.
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As Object
        If strValor.Trim = "" Then
            PreparaStr = DBNull.Value
        Else
            PreparaStr = strValor.Trim()
        End If

    End Function

    ''' <summary>
    ''' Returns False and flags the name box when the name is blank; otherwise it clears the flag.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        ' A name made only of spaces fails too, since PreparaStr would store it as DBNull.
        If Trim(cstrEstado.Text) = "" Then
            Beep()
            ErrorProv.SetError(cstrEstado, MsgErr(0))
            ValidaCampos = FALSE
            Exit Function
        Else
            ErrorProv.SetError(cstrEstado, "")
            ValidaCampos = TRUE
        End If

    End Function

    Private Function Valida_ClaveEstado() As Boolean
        ' Only an exact empty string fails here. A key made of spaces passes, and PreparaStr later
        ' turns it into DBNull for the read.
        If txtClaveEstado.Text = "" Then
            Beep()
            ErrorProv.SetError(txtClaveEstado, MsgErr(0))
            Valida_ClaveEstado = FALSE
            Exit Function
        Else
            ErrorProv.SetError(txtClaveEstado, "")
            Valida_ClaveEstado = TRUE
        End If

    End Function

    ''' <summary>
    ''' When the name is empty, sets MsgErr(6) on the key box, not on the name box.
    ''' </summary>
    Private Function Valida_RegistroEstado() As Boolean
        If cstrEstado.Text = "" Then
            Beep()
            ErrorProv.SetError(txtClaveEstado, MsgErr(6))
            Valida_RegistroEstado = FALSE
            Exit Function
        Else
            ErrorProv.SetError(txtClaveEstado, "")
            Valida_RegistroEstado = TRUE
        End If

    End Function


    'Habilita los mensajes de error
    Private Sub Msg_Error()

        ' Must run before any validator, since the validators read these texts by index.
        MsgErr(0) = "Este campo requiere información"
        MsgErr(1) = "No se permite la comilla"
        MsgErr(2) = "Sólo números"
        MsgErr(3) = "Sólo letras"
        MsgErr(4) = "Seleccione una fecha"
        MsgErr(5) = "Opción inválida"
        MsgErr(6) = "No existe la clave de Estado"
        MsgErr(7) = "No existe la tabla de iva"
    End Sub

    'Exhibe mensajes
    Private Sub Exhibe_mensaje()
        ' Only case 1 sets Respuesta. Case 2 only warns, and any other value shows nothing.
        Select Case intMensaje
            Case 1
                Respuesta = MessageBox.Show("Desea borrar el registro?", "Aviso!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            Case 2
                MessageBox.Show("El registro está relacionado", "Opción no permitida!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub

    '****************************************************

    'Verifica si existen ciudades relacionadas con el estado
    Private Sub Leer_Trans()

        ' Starts False, so only a found city row or a failed check blocks the deletion.
        bolExiste = False
        Try
            cnnBDCerTrans.ConnectionString = modstrcnnBDCer
            cnnBDCerTrans.Open()

            strTrans = "SELECT * FROM CerCiudad WHERE CerCiudad_ClaveEstado = @ClaveEstado"


            cmdTrans = New System.Data.SqlClient.SqlCommand(strTrans, cnnBDCerTrans)
            ' The key is bound as typed, without PreparaStr's trimming.
            cmdTrans.Parameters.AddWithValue("@ClaveEstado", txtClaveEstado.Text)

            dapTrans.SelectCommand = New System.Data.SqlClient.SqlCommand(strTrans, cnnBDCerTrans)
            darTrans = cmdTrans.ExecuteReader()

            ' One matching row is enough; the rows themselves are never read.
            If darTrans.HasRows Then
                bolExiste = True
            End If

        Catch oExcept As System.Exception
            MessageBox.Show(oExcept.Message.ToString)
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
