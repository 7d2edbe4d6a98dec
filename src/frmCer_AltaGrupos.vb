' Maintains the CerGrupo table of group keys and names through a form that adds, modifies and
' deletes one group at a time. A key is typed in or picked from the frmCer_ConsultaGrupos dialog,
' which hands it back through modClaveGrupo. Leer_Grupo then loads the name and sets
' bolExisteRegistro, which decides whether a later save issues an UPDATE or an INSERT. A delete
' first runs Leer_Trans, which refuses it when any CerClientes row uses the key. Every write goes
' through Actualiza_datos and is then logged by Registra_seguridad, using strTipo and strActividad
' set just before the call.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Partial Public Class frmCer_AltaGrupos
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim claExhibeLogo As New claseExhibeLogo
    'Declaraciones a nivel formulario
    Dim cnnBDCer As New SqlClient.SqlConnection
    Dim cnnBDCerTrans As New SqlClient.SqlConnection
    Dim dapGrupos As New SqlClient.SqlDataAdapter
    Dim darGrupos As SqlClient.SqlDataReader
    Dim cmdGrupos As New SqlClient.SqlCommand
    Dim strGrupos As String
    Dim cmdDatos As New SqlClient.SqlCommand
    Dim strDatos As String
    Dim dapTrans As New SqlClient.SqlDataAdapter
    Dim darTrans As SqlClient.SqlDataReader
    Dim cmdTrans As New SqlClient.SqlCommand
    Dim strTrans As String
    ''' <summary>
    ''' Set by Leer_Trans; True blocks the delete.
    ''' </summary>
    Dim bolExiste As Boolean
    Dim frmConGrupo As New frmCer_ConsultaGrupos
    Dim claRegSeg As New claseRegistraSeguridad
    ''' <summary>
    ''' Set by Leer_Grupo, which resets it to False on every read; True makes Proceso_grabar update
    ''' instead of insert.
    ''' </summary>
    Dim bolExisteRegistro As Boolean
    Dim intMensaje As Integer
    ''' <summary>
    ''' Untyped, so with Option Strict Off the DialogResult stored here compares directly with
    ''' MsgBoxResult.Yes; both have the value 6.
    ''' </summary>
    Dim Respuesta
    Dim bolError As Boolean
    Dim intI As Integer
    Dim strTemporal As String
    ''' <summary>
    ''' Msg_Error fills indexes 0 to 7; the validators read 0 and 6.
    ''' </summary>
    Dim MsgErr(10) As String


    ''' <summary>
    ''' Msg_Error must run before any validator reads MsgErr. The name field and the save, cancel
    ''' and delete buttons stay disabled until a key has been loaded.
    ''' </summary>
    Private Sub frmCer_AltaGrupos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'exhibir logo
        claExhibeLogo.clase_ExhibeLogo()
        PicLogo.Image = claExhibeLogo.clase_imgLogo
        'Inicializar variables 
        modClaveGrupo = ""
        'Mensajes de error 
        Call Msg_Error()
        Call Inicializar_camposTxt()
        Call ActivarInactivar_controles(False)
        txtClaveGrupo.Focus()
    End Sub
    Private Sub frmCer_AltaGrupos_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Call Inicializar_camposTxt()
        txtClaveGrupo.Focus()
    End Sub

    ''' <summary>
    ''' The button indexes 10, 12 and 14 must match the ones ActivarInactivar_controles enables and
    ''' disables.
    ''' </summary>
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)
            Case 2
                Try
                    Call Proceso_consultarGrupos()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 10
                Try
                    Call Proceso_grabar()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 12
                Try
                    Call Proceso_cancelar()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 14
                ' Este proceso es para eliminar el registro, solo que antes busca en la tabla de clientes
                ' si esta asignado, si esta asignado no permite borrarlo, si no lo esta entonces si
                Call Leer_Trans()
                If bolExiste Then
                    MessageBox.Show("No se permite la baja de este registro " & vbCr & txtClaveGrupo.Text & " " & _
                                                            cstrGrupo.Text & vbCr & "Ya está asignado a un certificado. ", _
                                                            "Status", MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Exclamation)
                Else
                    Try
                        Call Proceso_borrar()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
        End Select
    End Sub

    Private Sub cmnGpo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnGpo.Click
        Call Proceso_consultarGrupos()
    End Sub

    ''' <summary>
    ''' A third character triggers the lookup automatically; for example, typing "A", "AB" and then
    ''' "AB1" reads group AB1 and locks the box. Clearing the box never reaches length 3, so resets
    ''' do not start a lookup.
    ''' </summary>
    Private Sub txtClaveGrupo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClaveGrupo.TextChanged
        If Len(txtClaveGrupo.Text) = 3 Then
            Call Proceso_claveGrupo()
            txtClaveGrupo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Enter or Down Arrow submits a key shorter than three characters.
    ''' </summary>
    Private Sub txtClaveGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClaveGrupo.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Return Then
            Call Proceso_claveGrupo()
            ' An empty key fails validation, so the box stays open for it.
            txtClaveGrupo.Enabled = (txtClaveGrupo.Text = "")
        End If
    End Sub
    ''' <summary>
    ''' Up Arrow or Escape in the name field abandons the entry, with the same reset as the Cancel
    ''' button.
    ''' </summary>
    Private Sub cstrNombreGrupo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cstrGrupo.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Escape Then
            Call Inicializar_camposTxt()
            Call ActivarInactivar_controles(False)
            txtClaveGrupo.Enabled = True
            txtClaveGrupo.Focus()
        End If
    End Sub

#Region "Aquí empiezan los procedimientos Llamados"

    ''' <summary>
    ''' An empty modClaveGrupo after the dialog closes is treated as no selection. Writing a
    ''' three-character key into the box also fires txtClaveGrupo_TextChanged, which reads the
    ''' record before Leer_Grupo runs here.
    ''' </summary>
    Private Sub Proceso_consultarGrupos()
        frmConGrupo.ShowDialog()
        If modClaveGrupo = "" Then
            txtClaveGrupo.Focus()
        Else
            txtClaveGrupo.Text = modClaveGrupo
            Call ActivarInactivar_controles(True)
            Call Leer_Grupo()
            txtClaveGrupo.Enabled = False
            cstrGrupo.Focus()
            cstrGrupo.Text = Trim(cstrGrupo.Text)
            cstrGrupo.SelectAll()
        End If
    End Sub


    ''' <summary>
    ''' The key box is already locked here, because saving is enabled only after a key was loaded.
    ''' Example insert: key "A01" and name "Norte" build INSERT INTO CerGrupo VALUES
    ''' ('A01','Norte'). This relies on the key being the first column and the name the second,
    ''' matching the GetString(1) read in Leer_Grupo.
    ''' </summary>
    Private Sub Proceso_grabar()

        If Not ValidaCampos() Then
            Exit Sub
        End If

        If bolExisteRegistro = True Then

            Try
                ' Actualizar tabla Grupo
                strGrupos = "UPDATE CerGrupo SET CerGrupo_Grupo = " & PreparaStr(cstrGrupo.Text) & _
                       " WHERE CerGrupo_ClaveGrupo = " & PreparaStr(txtClaveGrupo.Text)
                ' Only assigned to the adapter; the statement actually runs through strDatos in
                ' Actualiza_datos.
                dapGrupos.UpdateCommand = New SqlClient.SqlCommand(strGrupos, cnnBDCer)
                strDatos = strGrupos
                Call Actualiza_datos()
                modClaveGrupo = txtClaveGrupo.Text
                ' strTipo is M for a modification, A for an addition and B for a deletion.
                strTipo = "M"
                strActividad = "Modificación: Grupo, " + txtClaveGrupo.Text + ", " + cstrGrupo.Text
                Call Registra_seguridad()
                Beep()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                dapGrupos.Dispose()
            End Try

        Else
            ' Insertar tabla Grupo
            Try
                strGrupos = "INSERT INTO CerGrupo VALUES (" & _
                                PreparaStr(txtClaveGrupo.Text) & "," & _
                                PreparaStr(cstrGrupo.Text) & ")"
                dapGrupos.InsertCommand = New SqlClient.SqlCommand(strGrupos, cnnBDCer)
                strDatos = strGrupos
                Call Actualiza_datos()
                modClaveGrupo = txtClaveGrupo.Text
                strTipo = "A"
                strActividad = "Alta: Grupo, " + txtClaveGrupo.Text + ", " + cstrGrupo.Text
                Call Registra_seguridad()
                Beep()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                dapGrupos.Dispose()
            End Try
        End If

        ' After a save the form is reset and the key unlocked. A failed save keeps the entries.
        Call Inicializar_camposTxt()
        Call ActivarInactivar_controles(False)
        txtClaveGrupo.Enabled = True
        txtClaveGrupo.Focus()
    End Sub

    Private Sub Proceso_cancelar()
        Call Inicializar_camposTxt()
        Call ActivarInactivar_controles(False)
        txtClaveGrupo.Enabled = True
        txtClaveGrupo.Focus()
    End Sub

    ''' <summary>
    ''' Asks for confirmation through message 1. The form is reset whether the user answers No, the
    ''' delete succeeds or it fails.
    ''' </summary>
    Private Sub Proceso_borrar()
        intMensaje = 1
        Exhibe_mensaje()
        If Respuesta = MsgBoxResult.Yes Then
            Try
                strGrupos = "DELETE CerGrupo WHERE CerGrupo_ClaveGrupo = " & PreparaStr(txtClaveGrupo.Text)
                dapGrupos.DeleteCommand = New SqlClient.SqlCommand(strGrupos, cnnBDCer)
                strDatos = strGrupos
                Call Actualiza_datos()
                strTipo = "B"
                strActividad = "Baja: Grupo, " + txtClaveGrupo.Text + ", " + cstrGrupo.Text
                Call Registra_seguridad()
                Beep()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                dapGrupos.Dispose()
            End Try
        End If
        Call Inicializar_camposTxt()
        Call ActivarInactivar_controles(False)
        txtClaveGrupo.Enabled = True
        txtClaveGrupo.Focus()
    End Sub
    ''' <summary>
    ''' If the key is not found, the name field stays enabled and empty with bolExisteRegistro
    ''' False, so the next save inserts a new group.
    ''' </summary>
    Private Sub Proceso_claveGrupo()
        If Not Valida_ClaveGrupo() Then Exit Sub
        Call ActivarInactivar_controles(True)
        Call Leer_Grupo()
    End Sub

#End Region

#Region "Aquí empiezan los llamados que realizan consultas"

    ''' <summary>
    ''' Opens and closes cnnBDCer on each call and reads only the first matching row. Column 1 is
    ''' the name; a NULL there makes GetString throw, which leaves the name blank. If the query
    ''' itself fails, bolExisteRegistro stays False, so a later save takes the insert path.
    ''' </summary>
    Private Sub Leer_Grupo()
        Try
            bolExisteRegistro = False
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strGrupos = "SELECT * FROM CerGrupo WHERE CerGrupo_ClaveGrupo = " & PreparaStr(txtClaveGrupo.Text)
            cmdGrupos = New SqlClient.SqlCommand(strGrupos, cnnBDCer)
            dapGrupos.SelectCommand = New SqlClient.SqlCommand(strGrupos, cnnBDCer)
            darGrupos = cmdGrupos.ExecuteReader
            If darGrupos.HasRows Then
                If darGrupos.Read Then
                    Try
                        cstrGrupo.Text = darGrupos.GetString(1).Trim()
                    Catch ex As Exception
                        cstrGrupo.Text = ""
                    End Try
                    bolExisteRegistro = True
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmdGrupos.Dispose()
            dapGrupos.Dispose()
            ' darGrupos is Nothing when the failure came before the reader was created on the
            ' first call.
            If Not darGrupos Is Nothing Then darGrupos.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

#End Region

#Region "Aquí empiezan los procedimientos que actualizan los datos"

    ''' <summary>
    ''' Executes whatever statement is in strDatos. With no Catch, an exception reaches the caller's
    ''' handler, which shows it and skips the audit log; the connection is closed either way.
    ''' </summary>
    Private Sub Actualiza_datos()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            cmdDatos = New SqlClient.SqlCommand(strDatos, cnnBDCer) 'set the connection
            cmdDatos.ExecuteNonQuery()

        Finally
            cmdDatos.Dispose()
            cnnBDCer.Close()
            cmdDatos.Dispose()
        End Try

    End Sub

#End Region

#Region "Aquí empiezan los procedimientos de apoyo"

    ''' <summary>
    ''' Toggles only the name field and the save, cancel and delete buttons; callers enable or lock
    ''' the key box themselves.
    ''' </summary>
    Private Sub ActivarInactivar_controles(ByVal bolValor As Boolean)
        cstrGrupo.Enabled = bolValor
        tbaPrincipal.Buttons.Item(10).Enabled = bolValor
        tbaPrincipal.Buttons.Item(12).Enabled = bolValor
        tbaPrincipal.Buttons.Item(14).Enabled = bolValor
    End Sub

    Private Sub Inicializar_camposTxt()
        txtClaveGrupo.Clear()
        cstrGrupo.Clear()
    End Sub
    ''' <summary>
    ''' A blank value becomes the unquoted word NULL. Otherwise single quotes are doubled and the
    ''' value is trimmed and wrapped in quotes, so " O'Hara " becomes 'O''Hara'.
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As String

        If strValor.Trim() = "" Then
            Return "NULL"
        Else
            strValor = Replace(strValor, "'", "''")
            Return "'" & strValor.Trim() & "'"
        End If

    End Function
#Region "aqui proceso de validación de campos"
    ''' <summary>
    ''' Checks for an exactly empty string, so a name made only of spaces passes and PreparaStr
    ''' writes it as NULL.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        If cstrGrupo.Text = "" Then
            Beep()
            ErrorProv.SetError(cstrGrupo, MsgErr(0))
            Return False
        Else
            ErrorProv.SetError(cstrGrupo, "")
            Return True
        End If
    End Function
    Private Function Valida_ClaveGrupo() As Boolean
        If txtClaveGrupo.Text = "" Then
            Beep()
            ErrorProv.SetError(txtClaveGrupo, MsgErr(0))
            Return False
        Else
            ErrorProv.SetError(txtClaveGrupo, "")
            Return True
        End If
    End Function
    Private Function Valida_RegistroGrupo() As Boolean
        If cstrGrupo.Text = "" Then
            Beep()
            ErrorProv.SetError(txtClaveGrupo, MsgErr(6))
            Return False
        Else
            ErrorProv.SetError(txtClaveGrupo, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Must run before any validator, which is why the Load handler calls it first.
    ''' </summary>
    Private Sub Msg_Error()
        MsgErr(0) = "Este campo requiere información"
        MsgErr(1) = "No se permite la comilla"
        MsgErr(2) = "Sólo números"
        MsgErr(3) = "Sólo letras"
        MsgErr(4) = "Seleccione una fecha"
        MsgErr(5) = "Opción inválida"
        MsgErr(6) = "No existe la clave de Grupo"
        MsgErr(7) = "No existe la tabla de iva"
    End Sub
#End Region
    ''' <summary>
    ''' intMensaje chooses the message. Case 1 stores the Yes/No answer in Respuesta for
    ''' Proceso_borrar; case 2 only informs.
    ''' </summary>
    Private Sub Exhibe_mensaje()
        Select Case intMensaje
            Case 1
                Respuesta = MessageBox.Show("Desea borrar el registro?", "Aviso!", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Case 2
                MessageBox.Show("El registro está relacionado", _
                "Opción no permitida!", MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation)
        End Select
    End Sub

#End Region

#Region "Guardar el registro de la seguridad"
#Region "Revisión de transacciones"


    ''' <summary>
    ''' Uses a parameterized query on its own connection. Any client row whose group equals the
    ''' typed key sets bolExiste.
    ''' </summary>
    Private Sub Leer_Trans()
        bolExiste = False
        Try
            cnnBDCerTrans.ConnectionString = modstrcnnBDCer
            cnnBDCerTrans.Open()
            strTrans = "SELECT * FROM CerClientes WHERE CerClientes_Grupo = @Grupo"
            cmdTrans = New SqlClient.SqlCommand(strTrans, cnnBDCerTrans)
            cmdTrans.Parameters.AddWithValue("@Grupo", txtClaveGrupo.Text)
            dapTrans.SelectCommand = New SqlClient.SqlCommand(strTrans, cnnBDCerTrans)
            darTrans = cmdTrans.ExecuteReader
            If darTrans.HasRows Then
                bolExiste = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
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

#End Region

End Class
