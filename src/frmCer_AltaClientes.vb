' Maintains rows of the CerClientes table from a Windows form. A key typed into txtClaveCer, or
' picked in the client lookup dialog, is loaded by Leer_Cer into the entry controls, and
' Proceso_grabar then issues an UPDATE or an INSERT depending on whether that read found the row.
' City and group keys are checked against CerCiudad and CerGrupo, and the city lookup chains into
' CerEstado for the state name. A delete needs four things: no CerCdx rows, a zero decSaldoAnt, no
' CerCdxRec rows and a Yes from the user. Form fields such as bolExisteCer, bolExiste and
' decSaldoAnt carry results from each read to the later write or delete, so the read must run
' first.
Option Strict Off
Option Explicit On 

Imports System.Data.SqlClient

Public Class frmCer_AltaClientes

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Variables de trabajo "

    ''' <summary>
    ''' Supplies the logo image shown by the Load handler.
    ''' </summary>
    Dim claExhibeLogo As New claseExhibeLogo
    'Conexion para la tabla clientes
    Dim cnnBDCer As New SqlConnection

    'Conexión y lectura para la tabla ciudades
    Dim cnnBDCerCiudades As New SqlConnection

    'Conexión y lectura para la tabla Estados
    Dim cnnBDCerEstados As New SqlConnection

    'Conexión y lectura para la tabla Grupos
    Dim cnnBDCerGrupos As New SqlConnection

    'Conexión y lectura para la tabla Cardex
    Dim cnnBDCerCardex As New SqlConnection

    'Conexión y lectura para la tabla cardex
    'Conexion para la tabla Cardex
    Dim cnnBDCerTrans As New SqlConnection

    Dim dapClientes As New SqlDataAdapter
    Dim cmdClientes As New SqlCommand
    Dim darClientes As SqlDataReader
    Dim dasClientes As New DataSet
    Dim strClientes As String

    Dim dapCiudades As New SqlDataAdapter
    Dim cmdCiudades As New SqlCommand
    Dim darCiudades As SqlDataReader
    Dim dasCiudades As New DataSet
    Dim strCiudades As String


    'Conexión y lectura para la tabla estados
    Dim dapEstados As New SqlDataAdapter
    Dim cmdEstados As New SqlCommand
    Dim darEstados As SqlDataReader
    Dim dasEstados As New DataSet
    Dim strEstados As String

    'Conexión y lectura para la tabla grupos 
    Dim dapGrupos As New SqlDataAdapter
    Dim darGrupos As SqlDataReader
    Dim cmdGrupos As New SqlCommand
    Dim strGrupos As String

    Dim dapCardex As New SqlDataAdapter
    Dim cmdCardex As New SqlCommand
    Dim darCardex As SqlDataReader
    Dim dasCardex As New DataSet
    Dim strCardex As String

    Dim strDatos As String
    Dim cmdDatos As New SqlCommand

    'Leura para la tabla cardex
    Dim dapTrans As New SqlDataAdapter
    Dim darTrans As SqlDataReader
    Dim cmdTrans As New SqlCommand
    Dim strTrans As String

    ''' <summary>
    ''' Set by Leer_Trans and Leer_Cardex. True means movement rows were found or the query failed,
    ''' and either one blocks the delete.
    ''' </summary>
    Dim bolExiste As Boolean

    Dim frmConCliente As New frmCer_ConsultaClientes
    Dim frmConCiudad As New frmCer_ConsultaCiudades
    Dim frmAltaCiudad As New frmCer_AltaCiudades
    Dim frmConGrupo As New frmCer_ConsultaGrupos
    Dim frmAltaGrupo As New frmCer_AltaGrupos

    Dim strClaveEstado As String
    Dim strFecNacg As String
    Dim strFecAltg As String
    Dim strSexo, strEdoCivil As String
    Dim strStatus As String

    ''' <summary>
    ''' Set only by Leer_Cer. Proceso_grabar reads it to choose UPDATE (row found) or INSERT (no
    ''' row).
    ''' </summary>
    Dim bolExisteCer As Boolean
    Dim bolExistCiu As Boolean
    Dim bolExisteEdo As Boolean
    Dim bolExisteGpo As Boolean
    Dim bolExisteCiudad As Boolean
    ''' <summary>
    ''' Chooses the message Exhibe_mensaje shows. Respuesta keeps the button the user pressed in the
    ''' Yes/No prompt.
    ''' </summary>
    Dim intMensaje As Integer
    Dim Respuesta
    Dim bolError As Boolean
    Dim intI As Integer

    Dim strTemporal, strGrupo As String
    ''' <summary>
    ''' Holds indexes 0 to 10. Msg_Error fills 0 to 7, and the validators here use 0 (required) and
    ''' 6 (unknown city key, also used for groups).
    ''' </summary>
    Dim MsgErr(10) As String
    ''' <summary>
    ''' The value of column 16 of the loaded client row, which the delete button checks. It is set
    ''' to 0 in Load and when that column cannot be read.
    ''' </summary>
    Dim decSaldoAnt As Decimal
    Dim claRegSeg As New claseRegistraSeguridad
    ''' <summary>
    ''' The type combo's SelectedIndex as text, written to CerClientes_Tipo.
    ''' </summary>
    Dim strTipoC As String
#End Region

    ''' <summary>
    ''' Msg_Error must run before any validator uses MsgErr. The form starts with only the key box
    ''' usable, because ActivarInactivar_controles(False) disables the entry fields and the toolbar
    ''' buttons that act on a record.
    ''' </summary>
    Private Sub frmCer_AltaClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        claExhibeLogo.clase_ExhibeLogo()
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        ' Clears the shared keys that the lookup dialogs leave behind, so an empty value
        ' afterwards means nothing was picked.
        modClaveCer = ""
        modClaveCiudad = ""
        strGrupo = ""
        strTipoC = " "
        decSaldoAnt = 0

        Msg_Error()
        Inicializar_camposTxt()
        ActivarInactivar_controles(False)
        txtClaveCer.Focus()


    End Sub

    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick


        ' The buttons are chosen by their position in the toolbar. Positions 4, 6, 14, 16 and 18
        ' are the ones ActivarInactivar_controles turns on and off, and position 2 is never
        ' touched there, so the client lookup stays reachable while no record is loaded.
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)

            Case 2
                Try
                    Proceso_consultarClientes()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)


                End Try

                'consultar Cliente
            Case 4
                'consultar ciudad
                Try
                    Proceso_consultarCiudades()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

                'Alta Ciudad
            Case 6
                Try
                    frmAltaCiudad.ShowDialog()
                    ctxtClaveCiudad.Focus()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
                'grabar
            Case 14
                Try
                    Proceso_grabar()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

                'cancelar
            Case 16
                Try
                    Proceso_cancelar()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

                'borrar
            Case 18
                ' Two delete checks run here, before Proceso_borrar: CerCdx movements first, then
                ' the initial balance from the last Leer_Cer. Proceso_borrar still checks
                ' CerCdxRec and asks the user to confirm.
                Leer_Trans()
                If bolExiste = True Then
                    MessageBox.Show("No se permite la baja de este certificado " & vbCr & txtClaveCer.Text & " " & ctxtNombre.Text & vbCr & "Tiene movimientos registrados. ", "Status", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ElseIf decSaldoAnt <> 0 Then
                    MessageBox.Show("No se permite la baja de este certificado " & vbCr & txtClaveCer.Text & " " & ctxtNombre.Text & vbCr & "Tiene saldo inicial. ", "Status", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    Try
                        Proceso_borrar()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Runs the same lookup as toolbar position 2, but not inside a Try.
    ''' </summary>
    Private Sub mnuCer_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCer.Click

        'consultar clientes
        Proceso_consultarClientes()
    End Sub

    Private Sub cmnConCiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnConCiu.Click
        'consultar ciudades

        Proceso_consultarCiudades()
        ctxtClaveCiudad.Focus()
    End Sub

    Private Sub cmnAltaCiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnAltaCiu.Click

        frmAltaCiudad.ShowDialog()
        ctxtClaveCiudad.Focus()

    End Sub

    Private Sub cmnConGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnConGrupo.Click

        Proceso_consultarGrupos()
        ctxtClaveGrupo.Focus()
    End Sub

    Private Sub cmnAltaGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnAltaGrupo.Click


        frmAltaGrupo.ShowDialog()
        ctxtClaveGrupo.Focus()
    End Sub

    Private Sub txtClaveCer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClaveCer.KeyDown

        ' Down or Enter accepts the typed key and starts the load.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            'cliente
            Proceso_claveCliente()
            ' An empty key fails validation, so the key box stays open for it.
            txtClaveCer.Enabled = (txtClaveCer.Text = "")
            ' The type combo stays locked once a key is accepted. Its value comes from
            ' Inicializar_camposTxt for a new key or from the stored row.
            cmbTipo.Enabled = False

        End If
    End Sub

    Private Sub ctxtNombre_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ctxtNombre.KeyUp
        ' Up or Escape in the name field drops the current entry and returns to the key box
        ' without saving.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Escape Then
            Inicializar_camposTxt()
            ActivarInactivar_controles(False)
            txtClaveCer.Enabled = True
            txtClaveCer.Focus()
        End If
    End Sub

    Private Sub ctxtCp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxtCp.TextChanged

        ' When the fifth character is typed, focus moves on to the city key.
        If Len(ctxtCp.Text) = 5 Then
            ctxtClaveCiudad.Focus()

        End If

    End Sub

    Private Sub ctxtClaveCiudad_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxtClaveCiudad.TextChanged
        ' A three-character key starts the city lookup without a key press. For example, typing
        ' "A", "AB", "ABC" runs the lookup only on the third change. When Leer_Cer fills this box,
        ' the event fires too.
        If Len(ctxtClaveCiudad.Text) = 3 Then
            Proceso_claveCiudad()
            ctxtTelefono.Focus()
        End If
    End Sub

    Private Sub ctxtClaveCiudad_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ctxtClaveCiudad.KeyDown

        ' Down or Enter runs the lookup for keys of any length, including ones shorter than three
        ' characters that the TextChanged handler skips.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            Proceso_claveCiudad()
            ctxtTelefono.Focus()
        End If

    End Sub

    Private Sub ctxtClaveGrupo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxtClaveGrupo.TextChanged


        ' Works like the city key: a three-character group key is looked up at once and focus
        ' moves to cmbSexo.
        If Len(ctxtClaveGrupo.Text) = 3 Then

            Proceso_claveGrupo()
            cmbSexo.Focus()
        End If
    End Sub

    Private Sub ctxtClaveGrupo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ctxtClaveGrupo.KeyDown


        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            Proceso_claveGrupo()
            cmbSexo.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Also fires when code changes the date, in Inicializar_camposTxt and Leer_Cer, so the age
    ''' label follows every loaded record.
    ''' </summary>
    Private Sub dtpFechaNac_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaNac.ValueChanged
        Calcular_edad()
    End Sub

    ''' <summary>
    ''' Like the birth date, this fires on changes made by code as well as by the user, keeping the
    ''' days label current.
    ''' </summary>
    Private Sub dtpFechaAlta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaAlta.ValueChanged
        Calcular_dias()
    End Sub

    ''' <summary>
    ''' Shows the client lookup dialog and reads the key it leaves in the shared modClaveCer. This
    ''' path loads the record directly and skips Valida_Cer, because the key comes from the dialog.
    ''' </summary>
    Private Sub Proceso_consultarClientes()
        'Consulta clientes

        frmConCliente.ShowDialog()

        If modClaveCer = "" Then
            txtClaveCer.Focus()
            Exit Sub
        Else
            txtClaveCer.Text = modClaveCer
            ActivarInactivar_controles(True)
            Leer_Cer()
            txtClaveCer.Enabled = False
            cmbTipo.Enabled = False
            ctxtNombre.Focus()
            ctxtNombre.Text = Trim(ctxtNombre.Text)
            ctxtNombre.SelectAll()
        End If
    End Sub

    Private Sub Proceso_consultarCiudades()

        frmConCiudad.ShowDialog()

        If modClaveCiudad = "" Then
            ctxtClaveCiudad.Focus()
            Exit Sub
        Else
            ctxtClaveCiudad.Text = modClaveCiudad
            Leer_Ciudad()
            ctxtCp.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Saves the current entry only after ValidaCampos passes, and stores combo choices as index
    ''' text. For example, the second item in cmbSexo is saved as "1". Leer_Cer converts that text
    ''' back into SelectedIndex.
    ''' </summary>
    Private Sub Proceso_grabar()
        If Not ValidaCampos() Then
            Exit Sub
        End If

        strSexo = cmbSexo.SelectedIndex.ToString
        strEdoCivil = CmbEdoCivil.SelectedIndex.ToString
        ' Dates are sent as yyyyMMdd text, so 15 March 1980 becomes "19800315", no matter how the
        ' machine formats dates.
        strFecNacg = Format(dtpFechaNac.Value.Date, "yyyyMMdd")
        strFecAltg = Format(dtpFechaAlta.Value.Date, "yyyyMMdd")
        strTipoC = cmbTipo.SelectedIndex.ToString
        strStatus = chkStatus.CheckState.ToString
        ' Status is stored as "1" for checked and "0" otherwise. Leer_Cer turns these back into
        ' CheckState values 1 (Checked) and 0 (Unchecked).
        If chkStatus.CheckState = CheckState.Checked Then
            strStatus = "1"
        Else
            strStatus = "0"
        End If

        Try
            ' bolExisteCer is the result of the most recent Leer_Cer, so the key must have been
            ' loaded before saving.
            If bolExisteCer Then
                ' Every value goes through PreparaStr, so blank fields are written as SQL NULL and
                ' single quotes are doubled.
                strClientes = "UPDATE CerClientes SET CerClientes_Nombre = " + PreparaStr(ctxtNombre.Text) + " ,CerClientes_Domicilio = " + PreparaStr(ctxtDomicilio.Text) + " ,CerClientes_Colonia = " + PreparaStr(ctxtColonia.Text) + " ,CerClientes_Cp = " + PreparaStr(ctxtCp.Text) + " ,CerClientes_ClaveCiudad = " + PreparaStr(ctxtClaveCiudad.Text) + " ,CerClientes_Telefono = " + PreparaStr(ctxtTelefono.Text) + " ,CerClientes_Fax = " + PreparaStr(ctxtFax.Text) + " ,CerClientes_Email = " + PreparaStr(ctxtEmail.Text) + " ,CerClientes_Sexo = " + PreparaStr(strSexo) + " ,CerClientes_EdoCivil = " + PreparaStr(strEdoCivil) + " ,CerClientes_FecNac = " + PreparaStr(strFecNacg) + " ,CerClientes_FecAlta = " + PreparaStr(strFecAltg) + " ,CerClientes_Grupo = " + PreparaStr(ctxtClaveGrupo.Text) + " ,CerClientes_Tipo = " + PreparaStr(strTipoC) + " ,CerClientes_Status = " + PreparaStr(strStatus) + " WHERE CerClientes_ClaveCer = " + PreparaStr(txtClaveCer.Text)
                dapClientes.UpdateCommand = New SqlCommand(strClientes, cnnBDCer)

                strDatos = strClientes
                ' Actualiza_datos passes its error on, so a failed update skips the audit entry
                ' below and keeps the entries on screen.
                Actualiza_datos()

                modClaveCer = txtClaveCer.Text
                strTipo = "M"
                strActividad = "Modificación: Certificado, " & txtClaveCer.Text & ", " & ctxtNombre.Text
                Registra_seguridad()
                Beep()

            Else
                ' The INSERT lists no column names, so it depends on the table's column order.
                ' Values 0 to 15 follow the same positions Leer_Cer reads. The literal "0" lands
                ' in column 16, which Leer_Cer reads back as decSaldoAnt, so a new client starts
                ' with a zero balance and can still be deleted.
                strClientes = "INSERT INTO CerClientes VALUES (" + PreparaStr(txtClaveCer.Text) + "," + PreparaStr(ctxtNombre.Text) + "," + PreparaStr(ctxtDomicilio.Text) + "," + PreparaStr(ctxtColonia.Text) + "," + PreparaStr(ctxtCp.Text) + "," + PreparaStr(ctxtClaveCiudad.Text) + "," + PreparaStr(ctxtTelefono.Text) + "," + PreparaStr(ctxtFax.Text) + "," + PreparaStr(ctxtEmail.Text) + "," + PreparaStr(strSexo) + "," + PreparaStr(strEdoCivil) + "," + PreparaStr(strFecNacg) + "," + PreparaStr(strFecAltg) + "," + PreparaStr(ctxtClaveGrupo.Text) + "," + PreparaStr(strTipoC) + "," + PreparaStr(strStatus) + "," + PreparaStr("0") + "," + PreparaStr("1") + ")"

                dapClientes.InsertCommand = New SqlCommand(strClientes, cnnBDCer)

                strDatos = strClientes
                Actualiza_datos()

                strTipo = "A"
                strActividad = "Alta: Certificado, " & txtClaveCer.Text & ", " & ctxtNombre.Text
                Registra_seguridad()
                Beep()
            End If
        Catch ex As Exception
            ' Err.Number and Err.Description hold the caught exception. Exit Sub skips the reset
            ' below, so the user's entries stay on screen to be corrected.
            MessageBox.Show("Error al grabar cliente: " & Err.Number & " " & Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            dapClientes.Dispose()
        End Try

        ' After a successful save the form goes back to an empty key box.
        Inicializar_camposTxt()
        ActivarInactivar_controles(False)
        txtClaveCer.Enabled = True
        txtClaveCer.Focus()

    End Sub

    Private Sub Proceso_cancelar()
        Inicializar_camposTxt()
        ActivarInactivar_controles(False)
        txtClaveCer.Enabled = True
        txtClaveCer.Focus()
    End Sub

    ''' <summary>
    ''' The user is asked to confirm before the CerCdxRec check runs. If that check finds rows, the
    ''' answer is ignored and a refusal is shown instead.
    ''' </summary>
    Private Sub Proceso_borrar()
        intMensaje = 1
        Exhibe_mensaje()
        Leer_Cardex()
        If bolExiste = False Then

            If Respuesta = MsgBoxResult.Yes Then
                Try
                    strClientes = "DELETE CerClientes WHERE CerClientes_ClaveCer = " + PreparaStr(txtClaveCer.Text)
                    dapClientes.DeleteCommand = New SqlCommand(strClientes, cnnBDCer)

                    strDatos = strClientes
                    ' An exception from Actualiza_datos jumps to the Catch below, so the Baja
                    ' audit entry is written only after the DELETE succeeds.
                    Actualiza_datos()

                    dapClientes.Dispose()
                    strTipo = "B"
                    strActividad = "Baja: Certificado, " & txtClaveCer.Text & ", " & ctxtNombre.Text
                    Registra_seguridad()
                    Beep()
                Catch ex As Exception
                    MessageBox.Show("Error al borrar cliente: " & Err.Number & " " & Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    dapClientes.Dispose()
                End Try
            End If
        Else
            MessageBox.Show("Este registro tiene movimientos. ", "No se permite la baja... ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' The form resets whatever happened: deleted, declined, refused or failed.
        Inicializar_camposTxt()
        ActivarInactivar_controles(False)
        txtClaveCer.Enabled = True
        txtClaveCer.Focus()

    End Sub

    ''' <summary>
    ''' Only checks that the key is not empty. Leer_Cer then decides whether it is an existing
    ''' client. When no row matches, bolExisteCer stays False and the next save inserts.
    ''' </summary>
    Private Sub Proceso_claveCliente()
        If Not Valida_Cer() Then
            Exit Sub
        End If

        ActivarInactivar_controles(True)
        Leer_Cer()
        ctxtNombre.Focus()

    End Sub

    ''' <summary>
    ''' Reads the first matching row into the controls. Each column has its own Try because
    ''' SqlDataReader.GetString and GetDateTime throw on a NULL value. One NULL or badly typed
    ''' column then gets a default instead of stopping the whole load.
    ''' </summary>
    Private Sub Leer_Cer()


        Try
            ' Reset before the query, so an empty result or a failed query leads to an INSERT on
            ' save.
            bolExisteCer = False

            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()

            strClientes = "SELECT * FROM CerClientes WHERE CerClientes_ClaveCer = " + PreparaStr(txtClaveCer.Text)
            cmdClientes = New SqlCommand(strClientes, cnnBDCer)
            dapClientes.SelectCommand = New SqlCommand(strClientes, cnnBDCer)
            darClientes = cmdClientes.ExecuteReader
            If darClientes.HasRows Then
                If darClientes.Read() Then
                    Try
                        ctxtNombre.Text = darClientes.GetString(1).Trim
                    Catch ex As Exception
                        ctxtNombre.Text = ""
                    End Try
                    Try
                        ctxtDomicilio.Text = darClientes.GetString(2).Trim
                    Catch ex As Exception
                        ctxtDomicilio.Text = ""
                    End Try
                    Try
                        ctxtColonia.Text = darClientes.GetString(3).Trim
                    Catch ex As Exception
                        ctxtColonia.Text = ""
                    End Try
                    Try
                        ctxtCp.Text = darClientes.GetString(4).Trim
                    Catch ex As Exception
                        ctxtCp.Text = ""
                    End Try
                    Try
                        ctxtClaveCiudad.Text = darClientes.GetString(5).Trim
                    Catch ex As Exception
                        ctxtClaveCiudad.Text = ""
                    End Try
                    Try
                        ctxtTelefono.Text = darClientes.GetString(6).Trim
                    Catch ex As Exception
                        ctxtTelefono.Text = ""
                    End Try
                    Try
                        ctxtFax.Text = darClientes.GetString(7).Trim
                    Catch ex As Exception
                        ctxtFax.Text = ""
                    End Try
                    ' Runs once the city key is filled, to show the city and state names. It uses
                    ' its own connection because this reader still holds cnnBDCer open.
                    Leer_Ciudad()
                    Try
                        ctxtEmail.Text = darClientes.GetString(8).Trim
                    Catch ex As Exception
                        ctxtEmail.Text = ""
                    End Try
                    Try
                        ' Under Option Strict Off the stored text, for example "1", is converted
                        ' to the index 1. NULL, text that is not a number or an index outside the
                        ' list goes to the Catch.
                        cmbSexo.SelectedIndex = darClientes.GetString(9)
                    Catch ex As Exception
                        cmbSexo.Text = ""
                    End Try
                    Try
                        CmbEdoCivil.SelectedIndex = darClientes.GetString(10)
                    Catch ex As Exception
                        CmbEdoCivil.Text = ""
                    End Try
                    Try
                        dtpFechaNac.Value = darClientes.GetDateTime(11)
                    Catch ex As Exception
                        dtpFechaNac.Value = Today
                    End Try
                    Try
                        dtpFechaAlta.Value = darClientes.GetDateTime(12)
                    Catch ex As Exception
                        dtpFechaAlta.Value = Today
                    End Try
                    Try
                        ctxtClaveGrupo.Text = darClientes.GetString(13).Trim
                    Catch ex As Exception
                        ctxtClaveGrupo.Text = ""
                    End Try
                    Try
                        cmbTipo.SelectedIndex = darClientes.GetString(14)
                    Catch ex As Exception
                        cmbTipo.Text = ""
                    End Try
                    Try
                        ' The stored "1" converts to CheckState.Checked and "0" to Unchecked. Any
                        ' other value that fails conversion leaves the box unchecked.
                        chkStatus.CheckState = darClientes.GetString(15)
                    Catch ex As Exception
                        chkStatus.CheckState = CheckState.Unchecked
                    End Try

                    Try
                        decSaldoAnt = darClientes.GetDecimal(16)
                    Catch ex As Exception
                        decSaldoAnt = 0
                    End Try
                    ' Set only after a row was actually read, so a failed read before this point
                    ' leaves the record treated as new.
                    bolExisteCer = True
                End If
            End If
        Catch ex As Exception
            ' A failure here is only shown. bolExisteCer stays False, so the next save would
            ' insert.
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmdClientes.Dispose()
            dapClientes.Dispose()
            ' The Nothing check covers a failure in Open or ExecuteReader before any reader was
            ' ever assigned.
            If Not darClientes Is Nothing Then darClientes.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the statement the caller put in strDatos as a non-query, using its own open and close
    ''' of cnnBDCer. With no Catch here, errors reach the caller's handler.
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


    ''' <summary>
    ''' Turns the entry controls and the record toolbar buttons on or off together. cmbTipo is
    ''' always disabled, whatever bolValor is.
    ''' </summary>
    Private Sub ActivarInactivar_controles(ByVal bolValor As Boolean)
        ctxtNombre.Enabled = bolValor
        ctxtDomicilio.Enabled = bolValor
        ctxtColonia.Enabled = bolValor
        ctxtCp.Enabled = bolValor
        ctxtClaveCiudad.Enabled = bolValor
        ctxtTelefono.Enabled = bolValor
        ctxtFax.Enabled = bolValor
        ctxtEmail.Enabled = bolValor
        cmbSexo.Enabled = bolValor
        CmbEdoCivil.Enabled = bolValor
        dtpFechaNac.Enabled = bolValor
        dtpFechaAlta.Enabled = bolValor
        ctxtClaveGrupo.Enabled = bolValor
        cmbTipo.Enabled = False
        chkStatus.Enabled = bolValor

        tbaPrincipal.Buttons(4).Enabled = bolValor
        tbaPrincipal.Buttons(6).Enabled = bolValor
        tbaPrincipal.Buttons(14).Enabled = bolValor
        tbaPrincipal.Buttons(16).Enabled = bolValor
        tbaPrincipal.Buttons(18).Enabled = bolValor


    End Sub

    ''' <summary>
    ''' Puts every field back to its default for a new record, with type index 1 and status
    ''' unchecked.
    ''' </summary>
    Private Sub Inicializar_camposTxt()
        txtClaveCer.Text = ""
        ctxtNombre.Text = ""
        ctxtDomicilio.Text = ""
        ctxtColonia.Text = ""
        ctxtCp.Text = ""
        ctxtClaveCiudad.Text = ""
        lblCiudad.Text = ""
        lblEstado.Text = ""
        ctxtTelefono.Text = ""
        ctxtFax.Text = ""
        ctxtEmail.Text = ""

        cmbSexo.SelectedIndex = 0
        CmbEdoCivil.SelectedIndex = 0
        ' Setting the date raises ValueChanged and fills the age label. The label is cleared on
        ' the next line, so the order keeps it empty.
        dtpFechaNac.Value = Today
        lblEdad.Text = ""
        dtpFechaAlta.Value = Today
        lblDias.Text = ""
        ctxtClaveGrupo.Text = ""
        lblGrupo.Text = ""
        ' The default type for a new client. Because the combo is disabled, it is not changed
        ' afterwards in the shown code.
        cmbTipo.SelectedIndex = 1

        chkStatus.Checked = False
    End Sub

    ''' <summary>
    ''' Turns a field value into an SQL literal. Blank or whitespace becomes unquoted NULL.
    ''' Otherwise single quotes are doubled and outer spaces trimmed, so "  O'Hara " becomes
    ''' 'O''Hara'.
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As String
        If strValor.Trim = "" Then
            Return "NULL"
        End If

        strValor = Replace(strValor, "'", "''")
        PreparaStr = "'" & strValor.Trim & "'"
    End Function

    ''' <summary>
    ''' Clears lblCiudad first, so an empty label afterwards means no city matched.
    ''' Valida_RegistroCiudad and ValidaCampos rely on that. The state key from column 2 is passed
    ''' on to Leer_Estado.
    ''' </summary>
    Private Sub Leer_Ciudad()


        Try
            lblCiudad.Text = ""

            cnnBDCerCiudades.ConnectionString = modstrcnnBDCer
            cnnBDCerCiudades.Open()

            strCiudades = "SELECT * FROM CerCiudad WHERE CerCiudad_ClaveCiudad = " + PreparaStr(ctxtClaveCiudad.Text)
            cmdCiudades = New SqlCommand(strCiudades, cnnBDCerCiudades)
            dapCiudades.SelectCommand = New SqlCommand(strCiudades, cnnBDCerCiudades)
            darCiudades = cmdCiudades.ExecuteReader
            If darCiudades.HasRows Then
                If darCiudades.Read() Then

                    ' This read has no inner Try. A NULL city name jumps to the outer Catch, and
                    ' the label stays empty, so the city is treated as not found.
                    lblCiudad.Text = darCiudades.GetString(1).Trim
                    strClaveEstado = darCiudades.GetString(2).Trim

                    ' Runs while this reader is still open, so Leer_Estado uses the separate
                    ' cnnBDCerEstados connection.
                    Leer_Estado()

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmdCiudades.Dispose()
            dapCiudades.Dispose()
            If Not darCiudades Is Nothing Then darCiudades.Close()
            cnnBDCerCiudades.Close()
            cnnBDCerCiudades.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the strClaveEstado that Leer_Ciudad just set and puts the state name in lblEstado. A
    ''' NULL name gives an empty label but still marks the state as found.
    ''' </summary>
    Private Sub Leer_Estado()


        Try
            bolExisteEdo = False

            cnnBDCerEstados.ConnectionString = modstrcnnBDCer
            cnnBDCerEstados.Open()

            strEstados = "SELECT * FROM CerEstado WHERE CerEstado_ClaveEstado = " + PreparaStr(strClaveEstado)
            cmdEstados = New SqlCommand(strEstados, cnnBDCerEstados)
            dapEstados.SelectCommand = New SqlCommand(strEstados, cnnBDCerEstados)
            darEstados = cmdEstados.ExecuteReader
            If darEstados.HasRows Then
                If darEstados.Read() Then
                    Try
                        lblEstado.Text = darEstados.GetString(1).Trim
                    Catch ex As Exception
                        lblEstado.Text = ""
                    End Try
                    bolExisteEdo = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmdEstados.Dispose()
            dapEstados.Dispose()
            If Not darEstados Is Nothing Then darEstados.Close()
            cnnBDCerEstados.Close()
            cnnBDCerEstados.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Checks only whether any CerCdxRec row exists for the client key; no row content is read. It
    ''' shares bolExiste with Leer_Trans.
    ''' </summary>
    Private Sub Leer_Cardex()


        Try
            bolExiste = False

            cnnBDCerCardex.ConnectionString = modstrcnnBDCer
            cnnBDCerCardex.Open()

            strCardex = "SELECT * FROM CerCdxRec WHERE CerCdxRec_Cer = " + PreparaStr(txtClaveCer.Text)
            cmdCardex = New SqlCommand(strCardex, cnnBDCerCardex)
            dapCardex.SelectCommand = New SqlCommand(strCardex, cnnBDCerCardex)
            darCardex = cmdCardex.ExecuteReader
            If darCardex.HasRows Then
                bolExiste = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
            ' The check did not run, so the delete is refused.
            bolExiste = True
        Finally
            cmdCardex.Dispose()
            dapCardex.Dispose()
            If Not darCardex Is Nothing Then darCardex.Close()
            cnnBDCerCardex.Close()
            cnnBDCerCardex.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Checks that the key is not empty, looks it up, then checks that the lookup filled lblCiudad.
    ''' The unknown-key error is shown on ctxtClaveCiudad.
    ''' </summary>
    Private Sub Proceso_claveCiudad()


        If Not Valida_ClaveCiudad() Then
            Exit Sub
        End If

        Leer_Ciudad()

        If Not Valida_RegistroCiudad() Then
            Exit Sub
        Else
            ctxtTelefono.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Follows the same three steps as Proceso_claveCiudad, using the group key, Leer_Grupo and
    ''' lblGrupo.
    ''' </summary>
    Private Sub Proceso_claveGrupo()
        If Not Valida_ClaveGrupo() Then
            Exit Sub
        End If

        Leer_Grupo()

        If Not Valida_RegistroGrupo() Then
            Exit Sub
        Else
            cmbSexo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Case 1 saves the Yes/No answer in Respuesta for Proceso_borrar. Case 2 only shows a warning.
    ''' </summary>
    Private Sub Exhibe_mensaje()

        Select Case intMensaje
            Case 1
                Respuesta = MessageBox.Show("Desea borrar el registro?", "Aviso!", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Case 2
                MessageBox.Show("El registro está relacionado", "Opción no permitida!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Select

    End Sub

    ''' <summary>
    ''' Stops at the first failing field and flags it through ErrorProv, clearing the flags of
    ''' fields that passed. City and group are looked up again, so a key that was typed but never
    ''' looked up, like a two-character key with no Enter, is still checked before saving.
    ''' </summary>
    Private Function ValidaCampos() As Boolean

        If ctxtNombre.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtNombre, MsgErr(0))
            Return False
        Else
            ErrorProv.SetError(ctxtNombre, "")
        End If

        If ctxtClaveCiudad.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtClaveCiudad, MsgErr(0))
            Return False
        Else
            ErrorProv.SetError(ctxtClaveCiudad, "")
        End If

        Leer_Ciudad()

        ' An empty label means Leer_Ciudad found no row or failed.
        If lblCiudad.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtClaveCiudad, MsgErr(6))
            Return False
        Else
            ErrorProv.SetError(ctxtClaveCiudad, "")
        End If

        If cmbTipo.Text = "" Then
            Beep()
            ErrorProv.SetError(cmbTipo, MsgErr(0))
            Return False
        Else
            ErrorProv.SetError(cmbTipo, "")
        End If

        If ctxtClaveGrupo.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtClaveGrupo, MsgErr(0))
            Return False
        Else
            ErrorProv.SetError(ctxtClaveGrupo, "")
        End If

        Leer_Grupo()

        ' The check uses the label, not bolExisteGpo, so a group row with a NULL name is also
        ' rejected.
        If lblGrupo.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtClaveGrupo, MsgErr(6))
            Return False
        Else
            ErrorProv.SetError(ctxtClaveGrupo, "")
        End If

        Return True
    End Function

    ''' <summary>
    ''' Fills MsgErr; Load calls it before any validator runs.
    ''' </summary>
    Private Sub Msg_Error()

        MsgErr(0) = "Este campo requiere información"
        MsgErr(1) = "No se permite la comilla"
        MsgErr(2) = "Sólo números"
        MsgErr(3) = "Sólo letras"
        MsgErr(4) = "Seleccione una fecha"
        MsgErr(5) = "Opción inválida"
        MsgErr(6) = "No existe la clave de ciudad"
        MsgErr(7) = "No existe la tabla de iva"

    End Sub

    ''' <summary>
    ''' An empty key also disables the entry controls again, so a half-loaded record cannot be
    ''' edited under a blank key.
    ''' </summary>
    Private Function Valida_Cer() As Boolean

        If txtClaveCer.Text = "" Then
            Beep()
            ErrorProv.SetError(txtClaveCer, MsgErr(0))
            ActivarInactivar_controles(False)
            txtClaveCer.Focus()
            Return False
        Else
            ErrorProv.SetError(txtClaveCer, "")
            Return True
        End If

    End Function

    Private Function Valida_ClaveCiudad() As Boolean

        If ctxtClaveCiudad.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtClaveCiudad, MsgErr(0))
            Return False
        Else
            ErrorProv.SetError(ctxtClaveCiudad, "")
            Return True
        End If

    End Function

    Private Function Valida_ClaveGrupo() As Boolean

        If ctxtClaveGrupo.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtClaveGrupo, MsgErr(0))
            Return False
        Else
            ErrorProv.SetError(ctxtClaveGrupo, "")
            Return True
        End If

    End Function

    Private Function Valida_RegistroCiudad() As Boolean

        If lblCiudad.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtClaveCiudad, MsgErr(6))
            Return False
        Else
            ErrorProv.SetError(ctxtClaveCiudad, "")
            Return True
        End If

    End Function

    Private Function Valida_RegistroGrupo() As Boolean

        If lblGrupo.Text = "" Then
            Beep()
            ErrorProv.SetError(ctxtClaveGrupo, MsgErr(6))
            Return False
        Else
            ErrorProv.SetError(ctxtClaveGrupo, "")
            Return True
        End If

    End Function

    ''' <summary>
    ''' Copies the user number and name from the shared session values, plus the strTipo ("A", "M"
    ''' or "B") and strActividad the caller set, then writes the audit entry.
    ''' </summary>
    Private Sub Registra_seguridad()
        claRegSeg.NumeroUsuario = modClaveUsuarioAcceso
        claRegSeg.NombreUsuario = modNombreUsuarioAcceso
        claRegSeg.Tipo = strTipo
        claRegSeg.Actividad = strActividad
        claRegSeg.Registra_Seguridad()
    End Sub

    ''' <summary>
    ''' Clears lblGrupo first, so an empty label means the group key was not found.
    ''' </summary>
    Private Sub Leer_Grupo()


        Try
            bolExisteGpo = False
            lblGrupo.Text = ""

            cnnBDCerGrupos.ConnectionString = modstrcnnBDCer
            cnnBDCerGrupos.Open()

            strGrupos = "SELECT * FROM CerGrupo WHERE CerGrupo_ClaveGrupo = " + PreparaStr(ctxtClaveGrupo.Text)
            cmdGrupos = New SqlCommand(strGrupos, cnnBDCerGrupos)
            dapGrupos.SelectCommand = New SqlCommand(strGrupos, cnnBDCerGrupos)
            darGrupos = cmdGrupos.ExecuteReader
            If darGrupos.HasRows Then
                If darGrupos.Read() Then
                    Try
                        lblGrupo.Text = darGrupos.GetString(1).Trim
                    Catch ex As Exception
                        lblGrupo.Text = ""
                    End Try
                    bolExisteGpo = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmdGrupos.Dispose()
            dapGrupos.Dispose()
            If Not darGrupos Is Nothing Then darGrupos.Close()
            cnnBDCerGrupos.Close()
            cnnBDCerGrupos.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the group lookup dialog and loads the key it leaves in modClaveGrupo. An empty value
    ''' means nothing was picked.
    ''' </summary>
    Private Sub Proceso_consultarGrupos()

        frmConGrupo.ShowDialog()

        If modClaveGrupo = "" Then
            ctxtClaveGrupo.Focus()
            Exit Sub
        Else
            ctxtClaveGrupo.Text = modClaveGrupo
            Leer_Grupo()
            cmbSexo.Focus()
            cmbSexo.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Passes the birth date and the current moment through the shared mdatFecIni and mdatFecFin,
    ''' runs claseCalcularEdad.Calcular_Edad, then shows the years it leaves in mintAnos. Both
    ''' values must be set before that call.
    ''' </summary>
    Private Sub Calcular_edad()
        mdatFecIni = dtpFechaNac.Value.Date
        mdatFecFin = Now()
        Dim claCalcularEdad As New claseCalcularEdad

        claCalcularEdad.Calcular_Edad()
        lblEdad.Text = mintAnos.ToString()
    End Sub

    Private Sub Calcular_dias()

        ' Counts days from the alta date to today. An alta date after today gives a negative
        ' number.
        lblDias.Text = DateDiff(DateInterval.Day, dtpFechaAlta.Value, Today())

    End Sub

    ''' <summary>
    ''' bolExiste is reset before the Try. If the query fails it is set True, so the delete is
    ''' refused.
    ''' </summary>
    Private Sub Leer_Trans()
        bolExiste = False

        Try

            cnnBDCerTrans.ConnectionString = modstrcnnBDCer
            cnnBDCerTrans.Open()

            ' Unlike the other queries, this one passes the key as the @Cer parameter, so it is
            ' sent as typed, without PreparaStr trimming or NULL for blank.
            strTrans = "SELECT * FROM CerCdx WHERE CerCdx_Cer = @Cer"
            cmdTrans = New SqlCommand(strTrans, cnnBDCerTrans)
            cmdTrans.Parameters.AddWithValue("@Cer", txtClaveCer.Text)
            dapTrans.SelectCommand = New SqlCommand(strTrans, cnnBDCerTrans)
            darTrans = cmdTrans.ExecuteReader
            ' Only the presence of rows matters. Any CerCdx movement is enough to refuse the
            ' delete.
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

End Class
