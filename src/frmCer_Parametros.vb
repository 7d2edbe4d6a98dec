' Loads one row of the CerPrm table (the row whose key is strClave), shows its IVA flag, IVA rate
' and two account texts on the form, and writes edits back. On Load, Leer_Parametros fills the
' form's fields from the row and Exhibe_parametros copies them into the controls. The toolbar's
' save button calls Grabar_parametros, which builds a parameterized UPDATE and passes its SQL to
' Actualiza_datos through the shared strDatos field. After a successful save it copies the saved
' values into module-level variables. Each read and each write sets the connection string, opens
' cnnBDCer and closes it again.
Option Strict Off
Partial Public Class frmCer_Parametros

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Dim claExhibeLogo As New claseExhibeLogo
    Dim cnnBDCer As New SqlClient.SqlConnection
    Dim dapCer As New SqlClient.SqlDataAdapter
    Dim dasCer As New DataSet
    Dim darCer As SqlClient.SqlDataReader
    Dim cmdCer As New SqlClient.SqlCommand
    Dim davCer As New DataView
    Dim strPrm As String
    Dim cmdDatos As New SqlClient.SqlCommand
    Dim darDatos As SqlClient.SqlDataReader
    Dim strDatos As String
    Dim intColor As Integer
    Dim intI, intJ As Integer
    Dim ctrlBtnS(8) As Control
    Dim ctrlLblS(8) As Control
    Dim strTip, strVecRep, strVecPrm, strSup As String
    Dim decIva As Decimal
    Dim strCon, strDep As String
    ''' <summary>
    ''' Key of the single CerPrm row this form reads and updates.
    ''' </summary>
    Dim strClave As String = "0001"
    Dim bolExisteRegistro As Boolean
    Dim strLbl As String
    Dim PathBDcnr As String = Mid(CurDir, 1, 2) & "\SierraBD\Cnr\BDCnr_Data.MDF"
    Dim bolCnnBDcnr As Boolean = True

    Private Sub frmCer_Parametros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        claExhibeLogo.clase_ExhibeLogo()
        PicLogo.Image = claExhibeLogo.clase_imgLogo
        intColor = 0
        Leer_Parametros()
        Exhibe_parametros()
    End Sub
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
        Dim n As Integer
        Dim exc As Exception

        ' The button is found by its position in the toolbar; only index 2 saves, and every other
        ' button is ignored.
        n = tbaPrincipal.Buttons.IndexOf(e.Button)
        Select Case n
            Case 2
                'grabar
                Try
                    Grabar_parametros()
                    ' strTipo and strActividad are set just before Registra_seguridad, which runs
                    ' only when Grabar_parametros raised nothing.
                    strTipo = "M"
                    strActividad = "Modificación: Parámetros"
                    Registra_seguridad()
                Catch exc
                    MessageBox.Show(exc.Message.ToString, "Status", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End Try
        End Select
    End Sub
    Private Sub Leer_Parametros()
        Try
            ' Stays False when no row exists or a column fails to read; the string fields then
            ' keep whatever they held before.
            bolExisteRegistro = False
            'leer indicadores de certificados
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            ' The key is embedded through PreparaStr, so "0001" becomes '0001' in the SQL text.
            strPrm = "SELECT * FROM CerPrm WHERE CerPrm_Clave = " & PreparaStr(strClave)
            cmdCer = New SqlClient.SqlCommand(strPrm, cnnBDCer)
            dapCer.SelectCommand = New SqlClient.SqlCommand(strPrm, cnnBDCer)
            darCer = cmdCer.ExecuteReader

            ' Only the first row is read, and columns are taken by ordinal from SELECT *: 1
            ' VecRep, 2 VecPrm, 3 Iva, 4 Cargo, 5 Abono. A NULL column makes GetString throw;
            ' fields read before it keep their new values, and the flag stays False.
            If darCer.HasRows = True AndAlso darCer.Read = True Then
                Try
                    strVecRep = darCer.GetString(1)
                    strVecPrm = darCer.GetString(2)
                    decIva = darCer.GetDecimal(3)
                    strCon = darCer.GetString(4)
                    strDep = darCer.GetString(5)
                    bolExisteRegistro = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message.ToString(), "Status", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End Try
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Status", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            'cerrar objetos de la conexión
            cmdCer.Dispose()
            dapCer.Dispose()
            ' The reader is Nothing when Open or ExecuteReader failed.
            If Not darCer Is Nothing Then
                darCer.Close()
            End If
            '   cerrar la conexión
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try
    End Sub
    Private Sub Exhibe_parametros()
        ctxtCerCon.Text = strCon
        ctxtCerDep.Text = strDep

        ' The first character of strVecPrm is the IVA flag: "1" checks the box, and anything else,
        ' including an empty string, unchecks it.
        If Mid(strVecPrm, 1, 1) = "1" Then
            chkIva.CheckState = CheckState.Checked
        Else
            chkIva.CheckState = CheckState.Unchecked
        End If

        ' Shows four decimals, so 16 displays as "16.0000".
        ctxtIva.Text = Format(decIva, "##0.0000")
    End Sub
    ''' <summary>
    ''' Runs whatever SQL is in strDatos, so the caller must set it first. With no Catch, errors
    ''' reach the caller after the connection is closed.
    ''' </summary>
    Private Sub Actualiza_datos(ByVal parDatos() As SqlClient.SqlParameter)
        'ACTUALIZAR DATOS
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            cmdDatos = New SqlClient.SqlCommand(strDatos, cnnBDCer)
            If Not parDatos Is Nothing Then
                cmdDatos.Parameters.AddRange(parDatos)
            End If
            cmdDatos.ExecuteNonQuery()

        Finally
            '   cerrar objetos de la conexión
            cmdDatos.Dispose()
            cnnBDCer.Close()
            cnnBDCer.Dispose()

        End Try
    End Sub
    Private Sub Grabar_parametros()

        ' Option Strict Off converts the text implicitly, so non-numeric input throws here, before
        ' any database work.
        decIva = ctxtIva.Text
        ' The Mid statement replaces characters in place and never lengthens strVecPrm, so the
        ' string needs at least one character.
        Carga_strVecPrm()
        Mid(strVecPrm, 1, 8) = strSup
        'actualiza indicadores del documento
        Try
            strPrm = "UPDATE CerPrm SET CerPrm_VecRep = @VecRep ,CerPrm_VecPrm = @VecPrm ,CerPrm_Iva = @Iva ,CerPrm_Cargo = @Cargo ,CerPrm_Abono = @Abono WHERE CerPrm_Clave = @Clave"
            ' Blank texts become DBNull and others are trimmed; the rate is sent as a Decimal.
            Dim parDatos() As SqlClient.SqlParameter = {
                New SqlClient.SqlParameter("@VecRep", ParametroStr(strVecRep)),
                New SqlClient.SqlParameter("@VecPrm", ParametroStr(strVecPrm)),
                New SqlClient.SqlParameter("@Iva", CDec(ctxtIva.Text)),
                New SqlClient.SqlParameter("@Cargo", ParametroStr(ctxtCerCon.Text)),
                New SqlClient.SqlParameter("@Abono", ParametroStr(ctxtCerDep.Text)),
                New SqlClient.SqlParameter("@Clave", ParametroStr(strClave))}
            dapCer.UpdateCommand = New SqlClient.SqlCommand(strPrm, cnnBDCer)
            strDatos = strPrm
            Actualiza_datos(parDatos)
            ' The module-level copies below are updated only after ExecuteNonQuery has succeeded.
            strCon = ctxtCerCon.Text
            strDep = ctxtCerDep.Text
            Exhibe_parametros()
            modVecPrm = strVecPrm
            modVecRep = strVecRep
            modIva = ctxtIva.Text
            ' Holds just the flag character, "1" or "0".
            modIvaInc = Mid(strVecPrm, 1, 1)
            modCon = strCon
            modDep = strDep
            Beep()
            ' An error goes on to the toolbar handler, which shows it and skips the security log.
        Finally
            dapCer.Dispose()
        End Try
    End Sub
    Private Sub Carga_strVecPrm()
        If chkIva.CheckState = CheckState.Checked Then
            Mid(strVecPrm, 1, 1) = "1"
        Else
            Mid(strVecPrm, 1, 1) = "0"
        End If
    End Sub
    ''' <summary>
    ''' Builds a literal for concatenated SQL. Blank input gives unquoted NULL; otherwise single
    ''' quotes are doubled and the trimmed text is wrapped in quotes, so " it's " becomes 'it''s'.
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As String
        'si la variable está vacía, retorna NULL para impactar la tabla
        If strValor.Trim = "" Then
            PreparaStr = "NULL"
            Exit Function
        End If
        'duplicar la comilla sencilla para poder impactar 
        strValor = Replace(strValor, "'", "''", , , CompareMethod.Binary)
        'devuelve el string con comillas sencillas al inicio y al final para impactar la tabla
        PreparaStr = "'" & strValor.Trim & "'"
    End Function
    ''' <summary>
    ''' Used for SqlParameter values, so no quoting is needed. Blank or whitespace-only input
    ''' becomes DBNull, and other input is trimmed.
    ''' </summary>
    Private Function ParametroStr(ByVal strValor As String) As Object
        'si la variable está vacía, retorna NULL para impactar la tabla
        If strValor.Trim = "" Then
            ParametroStr = DBNull.Value
            Exit Function
        End If
        ParametroStr = strValor.Trim
    End Function

End Class
