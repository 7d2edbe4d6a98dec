' Maintains rows of the CerLoc table from a form: a numeric key of up to three digits looks up a
' row, its name, URL, local flag and 372-character day vector fill the controls, and the toolbar
' then saves, cancels or deletes. Every SQL statement is built by calling PreparaStr for each
' value, which queues a numbered parameter in lstParametros. The next command created must receive
' that queue through Agrega_parametros, which empties it. bolExisteRegistro, set by Lee_Loc,
' decides whether Proceso_grabar updates or inserts, and strVect from the same read decides
' whether deletion is allowed. Each successful write sets strTipo and strActividad and then calls
' Registra_seguridad.
#Region " Imports "

Imports System.Data.SqlClient

#End Region

Public Class frmCer_AltaLoc
    Inherits System.Windows.Forms.Form

#Region " Declaraciones "

    Dim claExhibeLogo As New claseExhibeLogo
    Dim cnnBDCer As New SqlConnection
    Dim dapLoc As New SqlDataAdapter
    Dim darLoc As SqlDataReader
    Dim cmdLoc As New SqlCommand
    ''' <summary>
    ''' SQL text of the latest statement; Proceso_grabar and Proceso_borrar copy it into strDatos,
    ''' which Actualiza_datos executes.
    ''' </summary>
    Dim strLoc As String
    Dim cmdDatos As New SqlCommand
    Dim strDatos As String
    Dim strTrans As String
    Dim bolExiste As Boolean
    Dim frmConLoc As New frmCer_ConsultaLocs
    Dim claRegSeg As New claseRegistraSeguridad
    ''' <summary>
    ''' True only after Lee_Loc found a row for the current key; Proceso_grabar updates when True
    ''' and inserts when False.
    ''' </summary>
    Dim bolExisteRegistro As Boolean
    Dim intMensaje As Integer
    ''' <summary>
    ''' Holds the button chosen in the delete confirmation shown by Exhibe_mensaje.
    ''' </summary>
    Dim Respuesta As Object
    ''' <summary>
    ''' Set by Proceso_claveLoc; True when the key failed validation, so the key handlers leave the
    ''' key box enabled.
    ''' </summary>
    Dim bolError As Boolean
    Dim bolSta As Boolean
    Dim intI As Integer
    ''' <summary>
    ''' strVec is the day vector written on insert, and strVect is the one read from the last row
    ''' found; both hold 372 characters. strSta is "1" for the local location and "0" otherwise.
    ''' </summary>
    Dim strTemporal, strVec, strVect, strSta As String
    Dim MsgErr(10) As String
    ''' <summary>
    ''' Parameters queued by PreparaStr for the statement being built; Agrega_parametros moves them
    ''' onto a command and empties the list.
    ''' </summary>
    Dim lstParametros As New List(Of SqlParameter)

#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

#Region " Eventos "

    Private Sub frmCer_AltaLoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Declaración del logo
        claExhibeLogo.clase_ExhibeLogo()
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        ' Clears the key shared with frmCer_ConsultaLocs, so Proceso_consultarLocs starts with no
        ' chosen key.
        modClave = ""

        Msg_Error()

        Inicializar_camposTxt()

        ' Only the key box is active until a key has been looked up.
        ActivarInactivar_controles(False)

        ' Every position starts as "0". A new row is inserted with this all-zero vector, and
        ' strVect stays all zeros until Lee_Loc reads a row.
        strVec = StrDup(372, "0")
        strVect = StrDup(372, "0")

        txtClave.Focus()

    End Sub

    Private Sub frmCer_AltaLoc_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Inicializar_camposTxt()

        txtClave.Focus()

    End Sub
    
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick

        ' Buttons 10, 12 and 14 are the ones ActivarInactivar_controles enables and disables, so
        ' save, cancel and delete only work while a key is loaded.
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)

            Case 2

                Try

                    Proceso_consultarLocs()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)


                End Try

            Case 10

                Try

                    Proceso_grabar()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)


                End Try

            Case 12

                Try

                    Proceso_cancelar()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)


                End Try

            Case 14

                'Verifica si ya tiene asignado algún día

                bolExiste = False

                ' Any "1" in the vector of the last row read blocks deletion. For example, a "1"
                ' at position 40 sets bolExiste and jumps past the loop, while 372 zeros fall
                ' through to Proceso_borrar.
                For intI = 1 To 372
                    If Mid(strVect, intI, 1) = "1" Then
                        bolExiste = True
                        GoTo Sigue1
                    End If
                Next

Sigue1:

                If bolExiste = True Then

                    MessageBox.Show("No se permite la baja de este registro " & vbCr & txtClave.Text & " " & cstrLoc.Text & vbCr & "Ya tiene días registrados. ", "Status", _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Else
                    Try

                        Proceso_borrar()

                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)


                    End Try
                End If

        End Select

    End Sub

    Private Sub mnuConLoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConLoc.Click
        'Consultar localizaciones
        Proceso_consultarLocs()

    End Sub

    Private Sub chkSta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSta.CheckedChanged

        ' si selecciona (local), verifica q no exista más de uno:

        If chkSta.Checked = True Then
            ' Any other row with CerLoc_Sta "1" counts, not the row being edited. This keeps at
            ' most one local location.
            If Valida_chkSta() Then
                MessageBox.Show("Ya existe otra localización (local)", "Status", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                chkSta.Checked = False
                Exit Sub
            Else
                ' Also satisfies the non-empty URL check in ValidaCampos.
                cStrUrl.Text = "(local)"
            End If
        End If

    End Sub
    Private Sub txtClave_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClave.TextChanged

        ' A third character starts the lookup automatically; shorter keys wait for Enter or Down
        ' in txtClave_KeyDown.
        If Len(txtClave.Text) = 3 Then

            Proceso_claveLoc()

            If bolError = False Then

                ' Locks the key while its row is edited; cancel, save, delete and Up/Escape unlock
                ' it.
                txtClave.Enabled = False

            Else

                txtClave.Enabled = True

            End If

        End If

    End Sub

    Private Sub txtClave_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClave.KeyDown

        ' Looks up a key of any length, so "7" followed by Enter becomes "007".
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then

            Proceso_claveLoc()

            If bolError = False Then

                txtClave.Enabled = False

            Else

                txtClave.Enabled = True

            End If

        End If

    End Sub

    Private Sub cstrLoc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cstrLoc.KeyUp

        ' Up or Escape abandons the edit without saving and returns to key entry.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Escape Then

            Inicializar_camposTxt()
            ActivarInactivar_controles(False)
            txtClave.Enabled = True
            txtClave.Focus()

        End If

    End Sub
#End Region

#Region " Procedimientos "

    Private Sub Proceso_consultarLocs()

        frmConLoc.ShowDialog()
        ' The dialog is modal, and the chosen key comes back through modClave; an empty value
        ' means no choice.
        If modClave = "" Then
            txtClave.Focus()
            Exit Sub
        End If

        ' A three-character key raises txtClave_TextChanged, which already runs a lookup. The
        ' calls below then enable the controls and read the row again.
        txtClave.Text = modClave

        ActivarInactivar_controles(True)

        Lee_Loc()

        txtClave.Enabled = False
        cstrLoc.Focus()
        cstrLoc.Text = Trim(cstrLoc.Text)
        cstrLoc.SelectAll()

    End Sub

    Private Sub Proceso_grabar()

        If ValidaCampos() = False Then

            Exit Sub

        End If

        If chkSta.Checked = True Then
            strSta = "1"
        Else
            strSta = "0"
        End If

        'Busca si la localización a grabar existe
        If bolExisteRegistro = True Then

            ' The parameters are queued in the order name, URL, status, key, so they are named @p0
            ' to @p3. Actualiza_datos executes the text copied into strDatos with those
            ' parameters.
            Try

                'Modifica registro

                strLoc = "UPDATE CerLoc SET " & _
                    "CerLoc_Nombre = " & PreparaStr(cstrLoc.Text) & _
                     ", CerLoc_Url = " & PreparaStr(cStrUrl.Text) & _
                    ", CerLoc_Sta = " & PreparaStr(strSta) & _
                "" & _
                " WHERE CerLoc_Clave = " & PreparaStr(txtClave.Text)

                dapLoc.UpdateCommand = New SqlCommand(strLoc, cnnBDCer)

                strDatos = strLoc

                Actualiza_datos()

                ' Leaves the saved key in modClave before the security entry is recorded.
                modClave = Me.txtClave.Text
                strTipo = "M"
                strActividad = "Modificación: Loc, " & txtClave.Text & ", " & cstrLoc.Text
                Registra_seguridad()

                Beep()

            Catch ex As Exception

                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Finally

                dapLoc.Dispose()

            End Try

        Else

            ' Inserta registro

            Try

                ' Values are positional: key, name, URL, status, the all-zero day vector and a
                ' constant "1". Lee_Loc reads columns 1 to 4 in this same order.
                strLoc = "INSERT INTO CerLoc VALUES (" & _
                PreparaStr(txtClave.Text) & _
                "," & PreparaStr(cstrLoc.Text) & _
                "," & PreparaStr(cStrUrl.Text) & _
                "," & PreparaStr(strSta) & _
                "," & PreparaStr(strVec) & _
                "," & PreparaStr("1") & _
                ")"

                dapLoc.InsertCommand = New SqlCommand(strLoc, cnnBDCer)

                strDatos = strLoc

                Actualiza_datos()

                'Graba transacción de seguridad

                modClave = Me.txtClave.Text
                strTipo = "A"
                strActividad = "Alta: Loc, " & txtClave.Text & ", " & cstrLoc.Text
                Registra_seguridad()

                Beep()

            Catch ex As Exception

                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Finally

                dapLoc.Dispose()

            End Try

        End If

        ' The form is reset only after a successful write; the Exit Sub in each Catch leaves the
        ' entered data on screen.
        Inicializar_camposTxt()
        ActivarInactivar_controles(False)
        txtClave.Enabled = True
        txtClave.Focus()

    End Sub

    Private Sub Proceso_cancelar()

        Inicializar_camposTxt()
        ActivarInactivar_controles(False)
        txtClave.Enabled = True
        txtClave.Focus()

    End Sub

    Private Sub Proceso_borrar()

        intMensaje = 1
        Exhibe_mensaje()
        ' When the answer is No, nothing is deleted, but the form is still cleared below.
        If Respuesta = vbYes Then

            Try

                strLoc = "DELETE CerLoc WHERE CerLoc_Clave = " & PreparaStr(txtClave.Text)

                dapLoc.DeleteCommand = New SqlCommand(strLoc, cnnBDCer)

                strDatos = strLoc

                Actualiza_datos()

                'Graba bitácora de seguridad

                strTipo = "B"
                strActividad = "Baja: Loc, " & txtClave.Text & ", " & cstrLoc.Text
                Registra_seguridad()

                Beep()

            Catch ex As Exception

                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally

                dapLoc.Dispose()

            End Try

        End If

        Inicializar_camposTxt()
        ActivarInactivar_controles(False)
        txtClave.Enabled = True
        txtClave.Focus()

    End Sub

    Private Sub Proceso_claveLoc()

        ' On failure Proceso_cancelar clears the form, so the ErrorProv message stays beside an
        ' empty key box.
        bolError = False

        If Valida_ClaveLoc() = False Then

            Proceso_cancelar()

            bolError = True

            Exit Sub

        End If

        ActivarInactivar_controles(True)

        ' Pads a numeric key to three digits, so 7 becomes 007. Valida_ClaveLoc has refused a key
        ' that is not numeric. Rewriting the text raises txtClave_TextChanged, which at three
        ' characters runs this lookup again.
        txtClave.Text = Format(CInt(txtClave.Text), "000")

        Lee_Loc()

    End Sub

    Private Sub Lee_Loc()

        Try

            ' Reset before the query, so a missing row or a failed read leads Proceso_grabar to
            ' insert.
            bolExisteRegistro = False

            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()

            strLoc = "SELECT * FROM CerLoc WHERE CerLoc_Clave = " _
                & PreparaStr(txtClave.Text)

            cmdLoc = New SqlCommand(strLoc, cnnBDCer)
            Agrega_parametros(cmdLoc)
            dapLoc.SelectCommand = New SqlCommand(strLoc, cnnBDCer)
            darLoc = cmdLoc.ExecuteReader

            If darLoc.HasRows Then

                If darLoc.Read Then

                    Try
                        ' Columns are read by position as strings. A NULL makes GetString throw;
                        ' the inner catch then blanks only the name, fields read earlier keep
                        ' their values, and the row still counts as existing.
                        cstrLoc.Text = darLoc.GetString(1).Trim
                        cStrUrl.Text = darLoc.GetString(2).Trim
                        strSta = darLoc.GetString(3).Trim
                        strVect = darLoc.GetString(4).Trim

                        If strSta = "1" Then
                            ' Setting Checked raises chkSta_CheckedChanged, which looks for
                            ' another local row and excludes this key.
                            chkSta.Checked = True
                        Else
                            chkSta.Checked = False
                        End If

                    Catch ex As Exception
                        cstrLoc.Text = ""
                    End Try

                    bolExisteRegistro = True

                End If

            End If

        Catch ex As Exception

            ' Errors from opening or querying are shown, and bolExisteRegistro stays False.
            MessageBox.Show(ex.Message.ToString)

        Finally

            cmdLoc.Dispose()
            dapLoc.Dispose()

            If Not darLoc Is Nothing Then darLoc.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()

        End Try


    End Sub

    ''' <summary>
    ''' Executes strDatos with the queued parameters. Exceptions are not caught here, so
    ''' Proceso_grabar and Proceso_borrar show them and skip the security entry.
    ''' </summary>
    Private Sub Actualiza_datos()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()

            cmdDatos = New SqlCommand(strDatos, cnnBDCer)
            Agrega_parametros(cmdDatos)
            cmdDatos.ExecuteNonQuery()

        Finally

            ' Clears the queue even when the command fails. Errors go back to the caller, which
            ' shows them and writes no security log.
            lstParametros.Clear()
            cmdDatos.Dispose()
            cnnBDCer.Close()
            cmdDatos.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Buttons 10, 12 and 14 match the save, cancel and delete cases in tbaPrincipal_ButtonClick;
    ''' the lookup button stays enabled.
    ''' </summary>
    Private Sub ActivarInactivar_controles(ByVal bolValor As Boolean)
        cstrLoc.Enabled = bolValor
        cStrUrl.Enabled = bolValor
        tbaPrincipal.Buttons(10).Enabled = bolValor
        tbaPrincipal.Buttons(12).Enabled = bolValor
        tbaPrincipal.Buttons(14).Enabled = bolValor

    End Sub

    Private Sub Inicializar_camposTxt()

        ' Clearing raises txtClave_TextChanged with length 0, so no lookup runs; unchecking raises
        ' chkSta_CheckedChanged, which acts only when checked.
        txtClave.Clear()
        cstrLoc.Clear()
        cStrUrl.Clear()
        chkSta.Checked = False

    End Sub

    Private Function PreparaStr(ByVal strValor As String) As String

        ' A blank or whitespace value becomes the literal NULL and queues nothing, so the
        ' parameter count does not change.
        If strValor.Trim = "" Then
            Return "NULL"
        End If

        ' Names follow the queue length: the first value of a statement is @p0 and the next is
        ' @p1. For example, PreparaStr("Norte ") on an empty queue returns "@p0" with the value
        ' "Norte".
        Dim strNombre As String = "@p" & lstParametros.Count
        lstParametros.Add(New SqlParameter(strNombre, strValor.Trim))
        Return strNombre

    End Function

    Private Sub Agrega_parametros(ByVal cmdComando As SqlCommand)

        For Each prmParametro As SqlParameter In lstParametros
            cmdComando.Parameters.Add(prmParametro)
        Next
        lstParametros.Clear()

    End Sub

    Private Function ValidaCampos() As Boolean

        ' Checks only for exactly empty text; whitespace passes here, but PreparaStr then sends
        ' NULL.
        If cstrLoc.Text = "" Then

            Beep()
            ErrorProv.SetError(cstrLoc, MsgErr(0))
            Return False

        Else

            ErrorProv.SetError(cstrLoc, "")
        End If

        If cStrUrl.Text = "" Then

            Beep()
            ErrorProv.SetError(cStrUrl, MsgErr(0))
            Return False

        Else

            ErrorProv.SetError(cStrUrl, "")
        End If

        Return True

    End Function

    Private Function Valida_chkSta() As Boolean

        Try

            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()

            ' For key "005" this gives CerLoc_Sta = @p0 AND CerLoc_Clave <> COALESCE(@p1, '').
            ' With a blank key PreparaStr writes NULL, and COALESCE compares against the empty
            ' string instead.
            strLoc = "SELECT * FROM CerLoc WHERE CerLoc_Sta = " _
                    & PreparaStr("1") & " AND CerLoc_Clave <> COALESCE(" & PreparaStr(txtClave.Text) & ", '')"

            cmdLoc = New SqlCommand(strLoc, cnnBDCer)
            Agrega_parametros(cmdLoc)
            dapLoc.SelectCommand = New SqlCommand(strLoc, cnnBDCer)
            darLoc = cmdLoc.ExecuteReader

            'Nomás interesa saber si existe

            If darLoc.HasRows = True Then
                ' Only existence matters; the first row found is enough.
                If darLoc.Read Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception

            ' Any error while checking counts as no other local row, so the check box stays
            ' checked.
            Return False

        Finally

            cmdLoc.Dispose()
            dapLoc.Dispose()
            If Not darLoc Is Nothing Then darLoc.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Function

    Private Function Valida_ClaveLoc() As Boolean

        If txtClave.Text = "" Then

            Beep()

            ErrorProv.SetError(txtClave, MsgErr(0))

            Return False

        ElseIf Not IsNumeric(txtClave.Text) Then

            Beep()
            ErrorProv.SetError(txtClave, MsgErr(2))
            Return False

        Else

            ErrorProv.SetError(txtClave, "")

        End If

        Return True

    End Function

    Private Sub Msg_Error()

        ' ValidaCampos and Valida_ClaveLoc show entries 0 and 2 through ErrorProv.
        MsgErr(0) = "Este campo requiere información"
        MsgErr(1) = "No se permite la comilla"
        MsgErr(2) = "Sólo números"
        MsgErr(3) = "Sólo letras"
        MsgErr(4) = "Seleccione una fecha"
        MsgErr(5) = "Opción inválida"
        MsgErr(6) = "No existe la clave de Localización"
        MsgErr(7) = "No existe la tabla de iva"

    End Sub

    Private Sub Exhibe_mensaje()

        ' Case 1 stores the Yes/No answer in Respuesta. Comparing it with vbYes works because
        ' DialogResult.Yes and vbYes both have the value 6. Case 2 only warns.
        Select Case intMensaje
            Case 1
                Respuesta = MessageBox.Show("Desea borrar el registro?", "Aviso!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            Case 2
                MessageBox.Show("El registro está relacionado", "Opción no permitida!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select


    End Sub

#End Region

End Class
