' Loads a summary of certificate holders (the vwCerRes view joined to CerCiudad) into one
' in-memory table, then narrows it on the client through a DataView RowFilter built from the
' form's filter controls. Every filter control's change event calls Procesa_grid, which runs
' Ejecuta_Proceso. That builds each parenthesized fragment in Asigna_Filtros, joins them with AND
' in Asigna_strFiltro, applies the result to davCdx, and recomputes the six totals with
' DataTable.Compute using the same expression, so the grid and the labels always agree. Lookup
' dialogs return keys through module-level values; the form copies them into its boxes and
' resolves the descriptions with parameterized queries. Printing hands the filtered view and a
' filter summary to a report form, then logs the action.
Imports System.Data.SqlClient

Public Class frmCer_Resumen

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Supplies the logo image shown in PicLogo on load.
    ''' </summary>
    Dim claExhibeLogo As New claseExhibeLogo
    ''' <summary>
    ''' Shared by Exhibe_grid and the four Leer_* lookups; each one sets ConnectionString, opens it,
    ''' and closes and disposes it in its Finally block.
    ''' </summary>
    Dim cnnBDCer As New SqlConnection
    Dim dapClientes As New SqlDataAdapter
    Dim darClientes As SqlDataReader
    Dim cmdClientes As New SqlCommand
    Dim strClientes As String
    Dim dapGrupos As New SqlDataAdapter
    Dim darGrupos As SqlDataReader
    Dim cmdGrupos As New SqlCommand
    Dim strGrupos As String
    Dim dapCiudades As New SqlDataAdapter
    Dim darCiudades As SqlDataReader
    Dim cmdCiudades As New SqlCommand
    Dim strCiudades As String
    Dim dapEstados As New SqlDataAdapter
    Dim darEstados As SqlDataReader
    Dim cmdEstados As New SqlCommand
    Dim strEstados As String
    Dim frmImpReporte As New frmCer_ImpReportes
    Dim dapCdx As New SqlDataAdapter
    ''' <summary>
    ''' dasCdx holds the single filled table "tblGrid"; datCdx points at that table for Compute, and
    ''' davCdx is its DefaultView, which carries the RowFilter and is the grid's data source.
    ''' </summary>
    Dim dasCdx As New DataSet
    Dim cmdCdx As New SqlCommand
    Dim strCdx As String
    Dim davCdx As New DataView
    Dim datCdx As New DataTable
    ''' <summary>
    ''' A separate connection used only by Limite_Fechas to read the earliest and latest
    ''' registration dates.
    ''' </summary>
    Dim cnnBDCerFec As New SqlConnection
    Dim cmdCer As SqlCommand
    Dim strCer As String
    Dim datFecha1 As Date
    Dim datFecha2 As Date
    ''' <summary>
    ''' Combined filter expression; it is reused as the RowFilter and as the Compute filter, so the
    ''' totals match the rows shown.
    ''' </summary>
    Dim strFiltro As String
    Dim intI As Integer
    Dim intJ As Integer
    Dim intRenglon As Integer = -1
    Dim intCol As Integer = -1
    Dim intColAnt As Integer = -1
    Dim strColSort As String
    ''' <summary>
    ''' Only indexes 1 to intMax are used: 1 count, 2 sum of aAnt, 3 sum of aImp, 4 sum of aTot, 5
    ''' sum of aSal, 6 sum of aNum.
    ''' </summary>
    Dim decTot(6) As Decimal
    Dim intMax As Integer = 6
    Dim ctrStrTot(6) As String
    ''' <summary>
    ''' Each strFil* field holds one parenthesized condition, rebuilt on every pass by
    ''' Asigna_Filtros.
    ''' </summary>
    Dim strFilFecha As String
    Dim strFilFactura As String
    Dim strFilCer As String
    Dim strFilTotal As String
    Dim strFilCiudad As String
    Dim strFilStatus As String
    Dim strImpIni As String
    Dim strImpFin As String
    Dim strFacIni As String
    Dim strFacFin As String
    Dim strFacMin As String = "EXEC dbo.sp_Min_Facturas"
    Dim strFacMax As String = "EXEC dbo.sp_Max_Facturas"
    Dim cmdFac As New SqlCommand
    Dim strFac As String
    Dim intFacMin As Integer
    Dim intFacMax As Integer
    Dim intFac As Integer
    Dim decPorc As Decimal
    Dim strFilRangoEdad As String
    Dim strFilRangoFechas As String
    Dim strFilTipo As String
    Dim strFilSexo As String
    Dim strFilEdoCivil As String
    Dim strFilVerif As String
    Dim strFilGrupo As String
    Dim strFilEstado As String
    Dim strFilDia As String
    Dim strFilMes As String
    Dim strFilSaldo As String
    Dim strFecha1 As String
    Dim strFecha2 As String
    Dim strFilNom As String

    'Método de carga del Form
    Private Sub frmCer_Resumen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        claExhibeLogo.clase_ExhibeLogo()
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        ' Clears the module-level filter and sort strings before this form builds its own.
        modStrFiltro = ""
        modStrSort = ""

        ' Setting the default control values can raise their change events, which run the filter
        ' pipeline against a table that is still empty; the Rows.Count checks keep those runs from
        ' touching the filter. The data is loaded only after that.
        Inicializar_filtros()
        Exhibe_grid()
        Calcula_totales()
        Exhibe_Totales()

        ' Forced to the second item and locked; the filter code shown never reads cmbTipo.
        cmbTipo.SelectedIndex = 1
        cmbTipo.Text = cmbTipo.SelectedItem
        cmbTipo.Enabled = False

        ' Exhibe_grid replaces davCdx with a fresh, unfiltered DefaultView, so the expression
        ' built during the earlier event-driven runs is applied again here.
        If datCdx.Rows.Count <> 0 Then
            davCdx.RowFilter = strFiltro
        End If

        txtClaveCer.Focus()

    End Sub

    'Método ButtonClick del tbaPrincipal
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
        With tbaPrincipal
            ' Dispatches on the clicked button's position in the toolbar; only positions 2 and 4
            ' act.
            Select Case .Buttons.IndexOf(e.Button)
                Case 2 'Exhibe todo
                    Cursor.Current = Cursors.WaitCursor
                    ' Resetting the controls may trigger several refilters through their events;
                    ' the explicit Procesa_grid then makes sure the grid reflects the final
                    ' defaults.
                    Inicializar_filtros()
                    Procesa_grid()
                    Cursor.Current = Cursors.Default

                Case 4 'Imprimir

                    Try
                        ' Report selector, filter summary and filtered view are all set before the
                        ' modal report form opens.
                        modRep = 2
                        ' A readable summary of most filter controls; it also becomes part of the
                        ' activity text logged below.
                        modMensaje = "Filtros: " & nupMin.Text & "-" & nupMax.Text & ", " & cmbDia.Text & ", " & cmbMes.Text & ", " & cmbSexo.Text & ", " & cmbEdoCivil.Text & ", " & cmbVerif.Text & ", " & dtpFecha1.Value.ToShortDateString & "-" & dtpFecha2.Value.ToShortDateString & ", " & ctxtClaveGrupo.Text & ", " & ctxtClaveCiudad.Text & ", " & ctxtClaveEstado.Text
                        modDataView = davCdx
                        ' The same report form instance, kept in a field, is shown modally on each
                        ' print.
                        frmImpReporte.ShowDialog()

                        ' Runs after the dialog closes and records a report activity of type "R"
                        ' with the filter summary.
                        strTipo = "R" 'Registra seguridad
                        strActividad = "Reporte: Resúmen, " & modMensaje
                        Registra_seguridad()


                    Catch exc As Exception
                        ' Any error raised while preparing or showing the report, or while logging
                        ' it, is shown in a message box and does not close the form.
                        MessageBox.Show(exc.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

            End Select

        End With

    End Sub
    Private Sub grdCdx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdCdx.Click
        ' CurrentRowIndex is -1 when the grid has no current row; the count check on the bound
        ' view avoids selecting in an empty result. Select highlights the whole current row.
        If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
            grdCdx.Select(grdCdx.CurrentRowIndex)
        End If
    End Sub

    'Evento DoubleClick del grdCdx
    Private Sub grdCdx_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdCdx.DoubleClick
        If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
            grdCdx.Select(grdCdx.CurrentRowIndex)
        End If
    End Sub

    'Evento TextChanged del txtClaveCer
    Private Sub txtClaveCer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClaveCer.TextChanged
        ' Refilters on every keystroke. The client label is cleared when the key is erased,
        ' because only Leer_Cliente ever fills it.
        Procesa_grid()
        If Len(txtClaveCer.Text) = 0 Then
            lblCliente.Text = ""
        End If
    End Sub
    'Evento ValueChanged del nupMin
    Private Sub nupMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nupMin.ValueChanged
        Procesa_grid()
    End Sub
    'Evento ValueChanged del nupMax
    Private Sub nupMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nupMax.ValueChanged
        Procesa_grid()
    End Sub
    'Evento SelectedIndexChanged del cmbSexo
    Private Sub cmbSexo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSexo.SelectedIndexChanged
        Procesa_grid()
    End Sub
    'Evento SelectedIndexChanged del cmbEdoCivil
    Private Sub cmbEdoCivil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEdoCivil.SelectedIndexChanged
        Procesa_grid()
    End Sub
    'Evento SelectedIndexChanged del cmbVerif
    Private Sub cmbVerif_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVerif.SelectedIndexChanged
        Procesa_grid()
    End Sub
    'Evento SelectedIndexChanged del cmbDia
    Private Sub cmbDia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDia.SelectedIndexChanged
        Procesa_grid()
    End Sub
    'Evento SelectedIndexChanged del cmbMes
    Private Sub cmbMes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMes.SelectedIndexChanged
        Procesa_grid()
    End Sub
    'Evento ValueChanged del Fecha1
    Private Sub dtpFecha1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFecha1.ValueChanged
        Procesa_grid()
    End Sub
    'Evento SelectedIndexChanged del cmbSigno
    Private Sub cmbSigno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSigno.SelectedIndexChanged
        Procesa_grid()
    End Sub
    'Evento TextChanged del ctxtSaldo
    Private Sub ctxtSaldo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxtSaldo.TextChanged
        Procesa_grid()
    End Sub
    'Evento ValueChanged del Fecha2
    Private Sub dtpFecha2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFecha2.ValueChanged
        Procesa_grid()
    End Sub
    'Evento TextChanged del ctxtClaveGrupo
    Private Sub ctxtClaveGrupo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxtClaveGrupo.TextChanged
        ' The group, city and state boxes follow the same pattern: refilter, and blank the
        ' description label once the key is empty.
        Procesa_grid()
        If Len(ctxtClaveGrupo.Text) = 0 Then
            lblGrupo.Text = ""
        End If
    End Sub
    'Evento TextChanged del ctxtClaveCiudad
    Private Sub ctxtClaveCiudad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxtClaveCiudad.TextChanged
        Procesa_grid()
        If Len(ctxtClaveCiudad.Text) = 0 Then
            lblCiudad.Text = ""
        End If
    End Sub
    'Evento TextChanged del ctxtClaveEstado
    Private Sub ctxtClaveEstado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxtClaveEstado.TextChanged
        Procesa_grid()
        If Len(ctxtClaveEstado.Text) = 0 Then
            lblEstado.Text = ""
        End If
    End Sub

    'Evento Click del menú cnmConCli(Consultar certificados)
    Private Sub cnmConCli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnmConCli.Click
        ' The lookup dialog returns the chosen key through modClaveCer; an empty value means
        ' nothing was picked.
        Dim frmLlamaCli As New frmCer_ConsultaClientes
        frmLlamaCli.ShowDialog()

        If modClaveCer = "" Then
            txtClaveCer.Focus()
        Else

            ' Assigning the text already raises TextChanged and refilters; Leer_Cliente then fills
            ' the description label for that key.
            txtClaveCer.Text = modClaveCer
            Leer_Cliente()
            txtClaveCer.Focus()
            txtClaveCer.SelectAll()
        End If
        ' Runs whether or not a key was picked, so the grid ends in sync with the current box
        ' contents.
        Procesa_grid()
    End Sub
    'Evento Click del menú cmnConGpo(Consultar grupos)
    Private Sub cmnConGpo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnConGpo.Click
        Dim frmLlamaGpo As New frmCer_ConsultaGrupos
        frmLlamaGpo.ShowDialog()

        If modClaveGrupo = "" Then
            ctxtClaveGrupo.Focus()
        Else

            ctxtClaveGrupo.Text = modClaveGrupo
            Leer_Grupo()
            ctxtClaveGrupo.Focus()
            ctxtClaveGrupo.SelectAll()
        End If
        Procesa_grid()

    End Sub
    'Evento Click del menú cmnuConCiu(Consulta ciudades)
    Private Sub cmnuConCiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuConCiu.Click
        Dim frmLlamaCiu As New frmCer_ConsultaCiudades
        frmLlamaCiu.ShowDialog()

        If modClaveCiudad = "" Then
            ctxtClaveCiudad.Focus()
        Else

            ctxtClaveCiudad.Text = modClaveCiudad
            Leer_Ciudad()
            ctxtClaveCiudad.Focus()
            ctxtClaveCiudad.SelectAll()
        End If
        Procesa_grid()
    End Sub
    'Evento Click del menú cmnConEdo(Consulta estados)
    Private Sub cmnConEdo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnConEdo.Click
        Dim frmLlamaEdo As New frmCer_ConsultaEstados
        frmLlamaEdo.ShowDialog()

        If modClaveEstado = "" Then
            ctxtClaveEstado.Focus()
        Else

            ctxtClaveEstado.Text = modClaveEstado
            Leer_Estado()
            ctxtClaveEstado.Focus()
            ctxtClaveEstado.SelectAll()
        End If
        Procesa_grid()
    End Sub

    'Procedimiento para ejecutar el proceso de filtros
    Private Sub Procesa_grid()

        Ejecuta_Proceso()
        ' Unbinding and rebinding makes the grid redraw against the updated RowFilter and resets
        ' its position; the first row is then selected if any rows remain.
        grdCdx.DataSource = Nothing
        grdCdx.DataSource = davCdx
        If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
            grdCdx.Select(0)
        End If

    End Sub

    'Procedimiento para ejecutar el proceso
    Private Sub Ejecuta_Proceso()

        ' Order matters: Asigna_strFiltro only concatenates the fragments that Asigna_Filtros has
        ' just rebuilt.
        Asigna_Filtros()
        Asigna_strFiltro()

        ' Skipped while the table has no rows, which is the case before Exhibe_grid has loaded
        ' data or when its query fails.
        If datCdx.Rows.Count <> 0 Then
            davCdx.RowFilter = strFiltro
        End If

        Calcula_totales()
        Exhibe_Totales()

        ' Publishes the first ten characters of each date picker's displayed text through
        ' module-level values.
        modFec1 = Mid(dtpFecha1.Text, 1, 10)
        modFec2 = Mid(dtpFecha2.Text, 1, 10)

    End Sub

    'Procedimiento para las tool_tips
    Private Sub Tool_tips()
        ' Chr(13) breaks the tooltip into two lines.
        ToolTip1.SetToolTip(grdCdx, "Doble click en registro para insertar" & Chr(13) & "Click en columna para ordenar")
    End Sub

    'Procedimiento para ejecutar la opción Exhibir todo
    Private Sub Exhibe_grid()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()

            ' aSal is derived in SQL as aAnt + aImp - aTot; for example 100 + 50 - 30 gives 120.
            ' aDiaNac and aMesNac are the day and month of aFen, matched by the day and month
            ' filters. The inner join supplies the state key aCed through the city, so rows whose
            ' city key has no CerCiudad match are left out.
            strCdx = "SELECT dbo.vwCerRes.aCer, dbo.vwCerRes.aNom, dbo.vwCerRes.aAnt, dbo.vwCerRes.aImp, dbo.vwCerRes.aTot, " & _
                     "dbo.vwCerRes.aAnt + dbo.vwCerRes.aImp - dbo.vwCerRes.aTot AS aSal, dbo.vwCerRes.aEci, " & _
                     "dbo.vwCerRes.aSex, dbo.vwCerRes.aCci, dbo.CerCiudad.CerCiudad_ClaveEstado AS aCed, " & _
                     "dbo.vwCerRes.aFen, dbo.vwCerRes.aEda, dbo.vwCerRes.aFea, dbo.vwCerRes.aGpo, " & _
                     "dbo.vwCerRes.aSta, DAY(dbo.vwCerRes.aFen) AS aDiaNac, MONTH(dbo.vwCerRes.aFen) AS aMesNac, " & _
                     "dbo.vwCerRes.aNum " & _
                     "FROM    dbo.vwCerRes INNER JOIN " & _
                     "dbo.CerCiudad ON dbo.vwCerRes.aCci = dbo.CerCiudad.CerCiudad_ClaveCiudad"
            dapCdx.SelectCommand = New SqlCommand(strCdx, cnnBDCer)
            dasCdx = New DataSet
            ' The whole result is loaded once; every later filter works on this in-memory table
            ' without going back to the database.
            dapCdx.Fill(dasCdx, "tblGrid")
            datCdx = dasCdx.Tables("tblGrid")

            If Not dasCdx Is Nothing Then
                davCdx = New DataView
                ' Replaces the view created just above with the table's DefaultView, so the
                ' RowFilter and the grid both act on that table.
                davCdx = dasCdx.Tables("tblGrid").DefaultView
                grdCdx.DataSource = davCdx
                If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
                    grdCdx.Select(0)
                End If
            End If

        Catch exc As Exception
            ' A load error is only shown; the table stays empty, and the filter and totals code
            ' then skips its work.
            MessageBox.Show(exc.Message.ToString)

        Finally
            ' datCdx and davCdx still reference the filled table after the adapter and DataSet are
            ' disposed here.
            dapCdx.Dispose()
            dasCdx.Dispose()
            cnnBDCer.Close()
            cnnBDCer.Dispose()

        End Try

    End Sub

    'Procedimiento para exhibir los datos iniciales de los filtros
    Private Sub Inicializar_filtros()

        cmbTipo.SelectedIndex = 1
        nupMin.Value = 0
        ' Default age range 0 to 80. In each combo, index 0 means "no condition", as
        ' Asigna_strFiltro checks.
        nupMax.Value = 80
        cmbSexo.SelectedIndex = 0
        cmbEdoCivil.SelectedIndex = 0
        cmbVerif.SelectedIndex = 0
        cmbDia.SelectedIndex = 0
        cmbMes.SelectedIndex = 0
        cmbSigno.SelectedIndex = 0
        cmbSigno.Text = cmbSigno.SelectedItem
        ' The balance condition is always built, so it gets a default amount to compare against.
        ctxtSaldo.Text = "0"
        ' Sets the date pickers' bounds and values to the span of registration dates.
        Limite_Fechas()
        ctxtClaveCiudad.Text = ""
        lblCiudad.Text = ""
        ctxtClaveEstado.Text = ""
        lblEstado.Text = ""
        ctxtClaveGrupo.Text = ""
        lblGrupo.Text = ""
        lblCliente.Text = ""
        txtClaveCer.Text = ""
        txtNombre.Text = ""

    End Sub

    'Procedimiento para inicializar los totales
    Private Sub Inicializa_tot()

        ' Index 0 of decTot is never reset or read.
        For intI = 1 To intMax
            decTot(intI) = 0
        Next

    End Sub

    'Función para preparar las variables
    Private Function PreparaStr(ByVal strValor As String) As String

        ' A blank input becomes the bare word NULL. Otherwise single quotes are doubled and the
        ' trimmed text is quoted; for example "  O'Hara " becomes 'O''Hara'.
        If strValor.Trim = "" Then
            PreparaStr = "NULL"
        Else
            strValor = Replace(strValor, "'", "''")
            PreparaStr = "'" & strValor.Trim & "'"

        End If

    End Function

    'Función para preparar los parámetros de las consultas
    Private Function ParametroStr(ByVal strValor As String) As Object

        ' Blank input becomes DBNull.Value so the SqlParameter sends a database null; otherwise
        ' the trimmed text is sent.
        If strValor.Trim = "" Then
            Return DBNull.Value
        End If
        Return strValor.Trim

    End Function

    'Procedimiento para definir el rango de fechas
    Private Sub Limite_Fechas()
        Try
            cnnBDCerFec.ConnectionString = modstrcnnBDCer
            cnnBDCerFec.Open()

            strCer = "SELECT MIN(CerClientes_FecAlta) FROM CerClientes"
            cmdCer = New SqlCommand(strCer, cnnBDCerFec)
            Try
                ' MIN over an empty table returns DBNull, which CDate cannot convert, so today's
                ' date is used instead; MAX below is handled the same way.
                datFecha1 = CDate(cmdCer.ExecuteScalar)
            Catch exc As Exception
                datFecha1 = Today()
            End Try

            strCer = "SELECT MAX(CerClientes_FecAlta) FROM CerClientes"
            cmdCer = New SqlCommand(strCer, cnnBDCerFec)
            Try
                datFecha2 = CDate(cmdCer.ExecuteScalar)
            Catch exc As Exception
                datFecha2 = Today()
            Finally
            End Try

            ' Both pickers are limited to the earliest through latest registration date. Picker 1
            ' starts at the earliest and picker 2 at the latest, so the default date filter covers
            ' every row.
            dtpFecha1.MinDate = datFecha1
            dtpFecha1.MaxDate = datFecha2
            dtpFecha2.MinDate = datFecha1
            dtpFecha2.MaxDate = datFecha2
            dtpFecha1.Text = datFecha1.ToShortDateString
            dtpFecha2.Text = datFecha2.ToShortDateString

        Catch exc As Exception
        Finally
            ' cmdCer is checked for Nothing because the failure may happen before any command was
            ' created. Errors in the outer block are swallowed without a message.
            If Not cmdCer Is Nothing Then cmdCer.Dispose()
            cnnBDCerFec.Close()
            cnnBDCerFec.Dispose()

        End Try

    End Sub

    'Procedimiento para calcular totales
    Private Sub Calcula_totales()
        Inicializa_tot()
        intJ = davCdx.Count


        ' With no rows loaded, all totals remain at the zeros set by Inicializa_tot.
        If datCdx.Rows.Count = 0 Then ' no existen registros con el filtro

        Else
            Try
                ' Compute returns an Object that is converted to Decimal. When no row matches,
                ' COUNT yields 0 but SUM yields DBNull; that conversion throws, and the Catch
                ' leaves the remaining totals at 0.
                decTot(1) = datCdx.Compute("COUNT(aCer)", strFiltro)
                decTot(2) = datCdx.Compute("SUM(aAnt)", strFiltro)
                decTot(3) = datCdx.Compute("SUM(aImp)", strFiltro)
                decTot(4) = datCdx.Compute("SUM(aTot)", strFiltro)
                decTot(5) = datCdx.Compute("SUM(aSal)", strFiltro)
                decTot(6) = datCdx.Compute("SUM(aNum)", strFiltro)
            Catch exc As Exception
            End Try
        End If

    End Sub

    'Procedimiento para exhibir totales
    Private Sub Exhibe_Totales()

        ' "###0" shows whole numbers without separators; "#,##0.00" uses thousands separators and
        ' two decimals, for example 1234.5 shows as 1,234.50 in a culture that uses commas.
        lblTotal.Text = Format(decTot(1), "###0").ToString
        lblAnterior.Text = Format(decTot(2), "#,##0.00").ToString
        lblDepositos.Text = Format(decTot(3), "#,##0.00").ToString
        lblConsumos.Text = Format(decTot(4), "#,##0.00").ToString
        lblSaldo.Text = Format(decTot(5), "#,##0.00").ToString
        lblVisitas.Text = Format(decTot(6), "###0").ToString


    End Sub

    'Procedimiento para inicializar totales
    Private Sub Inicializa_Totales()

        ' Blanks the six total labels, while Exhibe_Totales shows formatted numbers, zero
        ' included.
        lblTotal.Text = ""
        lblAnterior.Text = ""
        lblDepositos.Text = ""
        lblConsumos.Text = ""
        lblSaldo.Text = ""
        lblVisitas.Text = ""

    End Sub

    'Procedimiento para asignar los filtros
    Private Sub Asigna_strFiltro()

        strFiltro = ""

        ' Starts from the balance condition, which Asigna_Filtros always builds. Each optional
        ' condition is then appended with AND only when its control holds a value.
        strFiltro = strFilSaldo
        'inclusión de Certificado
        If txtClaveCer.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilCer
            Else
                strFiltro = strFiltro & " AND " & strFilCer
            End If
        End If

        'inclusión de sexo
        If cmbSexo.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilSexo
            Else
                strFiltro = strFiltro & " AND " & strFilSexo
            End If
        End If

        'inclusión de edo civil
        If cmbEdoCivil.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilEdoCivil
            Else
                strFiltro = strFiltro & " AND " & strFilEdoCivil
            End If
        End If

        'inclusión de verificados
        If cmbVerif.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilVerif
            Else
                strFiltro = strFiltro & " AND " & strFilVerif
            End If
        End If

        'inclusión de dia
        If cmbDia.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilDia
            Else
                strFiltro = strFiltro & " AND " & strFilDia
            End If
        End If

        'inclusión de mes
        If cmbMes.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilMes
            Else
                strFiltro = strFiltro & " AND " & strFilMes
            End If
        End If

        'inclusión de grupo
        If ctxtClaveGrupo.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilGrupo
            Else
                strFiltro = strFiltro & " AND " & strFilGrupo
            End If
        End If

        'inclusión de ciudad
        If ctxtClaveCiudad.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilCiudad
            Else
                strFiltro = strFiltro & " AND " & strFilCiudad
            End If
        End If

        'inclusión de estado
        If ctxtClaveEstado.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilEstado
            Else
                strFiltro = strFiltro & " AND " & strFilEstado
            End If
        End If

        'inclusión de fechas
        If strFiltro = "" Then
            strFiltro = strFilRangoEdad & " AND " & strFilRangoFechas
        Else
            strFiltro = strFiltro & " AND " & strFilRangoEdad & " AND " & strFilRangoFechas
        End If

        'inclusión de edades
        If strFiltro = "" Then
            strFiltro = strFilRangoEdad
        Else
            strFiltro = strFiltro & " AND " & strFilRangoEdad
        End If

        'inclusión de nombre
        If txtNombre.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilNom
            Else
                strFiltro = strFiltro & " AND " & strFilNom
            End If
        End If

    End Sub

    'Procedimiento para asignar filtros
    Private Sub Asigna_Filtros()

        'Certificado
        strFilCer = "(aCer = " & PreparaStr(txtClaveCer.Text) & ")"

        'Edad
        strFilRangoEdad = "(aEda >= " & PreparaStr(nupMin.Value.ToString) & " AND aEda <= " & PreparaStr(nupMax.Value.ToString) & ")"

        'Día de nacimiento
        strFilDia = "(aDiaNac = " & PreparaStr(cmbDia.Text) & ")"

        'Mes de nacimiento
        strFilMes = "(aMesNac = " & PreparaStr(cmbMes.Text) & ")"

        'Saldo
        If Len(ctxtSaldo.Text) = 0 Then
            ' Writing the box raises ctxtSaldo_TextChanged, which runs the whole pipeline again
            ' with "0" before this pass continues.
            ctxtSaldo.Text = "0"
        End If
        ' The operator text from cmbSigno goes between the column and the quoted amount; for
        ' example ">=" with 100 gives (aSal >='100').
        strFilSaldo = "(aSal " & cmbSigno.Text & PreparaStr(ctxtSaldo.Text) & ")"

        'Sexo
        Select Case cmbSexo.SelectedIndex
            ' Index 0 leaves strFilSexo as it was; Asigna_strFiltro leaves it out in that case.
            Case 0

            Case 1
                strFilSexo = "(aSex = " & PreparaStr("0") & ")"

            Case 2
                strFilSexo = "(aSex = " & PreparaStr("1") & ")"
        End Select

        'Estado civil
        Select Case cmbEdoCivil.SelectedIndex
            Case 0

            ' Item index n maps to aEci value n - 1; for example index 3 filters on '2'.
            Case 1
                strFilEdoCivil = "(aEci = " & PreparaStr("0") & ")"

            Case 2
                strFilEdoCivil = "(aEci = " & PreparaStr("1") & ")"

            Case 3
                strFilEdoCivil = "(aEci = " & PreparaStr("2") & ")"

            Case 4
                strFilEdoCivil = "(aEci = " & PreparaStr("3") & ")"

            Case 5
                strFilEdoCivil = "(aEci = " & PreparaStr("4") & ")"

            Case 6
                strFilEdoCivil = "(aEci = " & PreparaStr("5") & ")"

        End Select

        'Verificado
        Select Case cmbVerif.SelectedIndex
            Case 0

            ' Index 1 maps to aSta '1' and index 2 to '0'.
            Case 1
                strFilVerif = "(aSta = " & PreparaStr("1") & ")"

            Case 2
                strFilVerif = "(aSta = " & PreparaStr("0") & ")"

        End Select

        'Fechas

        strFecha1 = Format(dtpFecha1.Value.Date, "yyyyMMdd")
        strFecha2 = Format(dtpFecha2.Value.Date, "yyyyMMdd")

        ' The dates are embedded as short-date text in the current culture, and the filter engine
        ' compares them with aFea.
        strFilRangoFechas = "(aFea >= " & PreparaStr(dtpFecha1.Value.ToShortDateString) & " AND aFea <= " & PreparaStr(dtpFecha2.Value.ToShortDateString) & ")"

        'Grupo
        strFilGrupo = "(aGpo LIKE " & PreparaStr(Texto_Like(ctxtClaveGrupo.Text) & "*") & ")"

        'Ciudad
        strFilCiudad = "(aCci LIKE " & PreparaStr(Texto_Like(ctxtClaveCiudad.Text) & "*") & ")"

        'Estado
        strFilEstado = "(aCed LIKE " & PreparaStr(Texto_Like(ctxtClaveEstado.Text) & "*") & ")"

        'Nombre
        strFilNom = "(aNom LIKE " & PreparaStr(Texto_Like(txtNombre.Text) & "*") & ")"

    End Sub

    'Procedimiento para leer la descripción del grupo
    Private Sub Leer_Grupo()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            ' The key goes in as a parameter, so the SQL text stays fixed whatever the user typed.
            strGrupos = "SELECT * FROM CerGrupo WHERE CerGrupo_ClaveGrupo = @Clave"
            cmdGrupos = New SqlCommand(strGrupos, cnnBDCer)
            cmdGrupos.Parameters.AddWithValue("@Clave", ParametroStr(ctxtClaveGrupo.Text))
            dapGrupos.SelectCommand = New SqlCommand(strGrupos, cnnBDCer)
            darGrupos = cmdGrupos.ExecuteReader

            ' Only the first matching row is read, and its second column (ordinal 1 of SELECT *)
            ' is taken as the description. When no row matches, the label keeps its previous text.
            If (darGrupos.HasRows) Then

                If darGrupos.Read Then
                    Try
                        lblGrupo.Text = darGrupos.GetString(1).Trim
                    Catch exc As Exception
                        ctxtClaveGrupo.Text = ""
                        lblGrupo.Text = ""
                    End Try

                End If
            End If

        Catch exc As Exception
            MessageBox.Show(exc.Message.ToString)

        Finally
            cmdGrupos.Dispose()
            dapGrupos.Dispose()
            ' The reader is closed before the connection is closed and disposed.
            If Not darGrupos Is Nothing Then darGrupos.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    'Procedimiento para leer la descripción de la ciudad
    Private Sub Leer_Ciudad()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strCiudades = "SELECT * FROM CerCiudad WHERE CerCiudad_ClaveCiudad = @Clave"
            cmdCiudades = New SqlCommand(strCiudades, cnnBDCer)
            cmdCiudades.Parameters.AddWithValue("@Clave", ParametroStr(ctxtClaveCiudad.Text))
            dapCiudades.SelectCommand = New SqlCommand(strCiudades, cnnBDCer)
            darCiudades = cmdCiudades.ExecuteReader

            If (darCiudades.HasRows) Then

                If darCiudades.Read Then
                    Try
                        ' Unlike Leer_Grupo, a failed read here only clears the label and keeps
                        ' the typed city key.
                        lblCiudad.Text = darCiudades.GetString(1).Trim
                    Catch exc As Exception
                        lblCiudad.Text = ""
                    End Try

                End If
            End If


        Catch exc As Exception
            MessageBox.Show(exc.Message.ToString)

        Finally
            cmdCiudades.Dispose()
            dapCiudades.Dispose()
            If Not darCiudades Is Nothing Then darCiudades.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    'Procedimiento para leer la descripción del estado
    Private Sub Leer_Estado()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strEstados = "SELECT * FROM CerEstado WHERE CerEstado_ClaveEstado = @Clave"
            cmdEstados = New SqlCommand(strEstados, cnnBDCer)
            cmdEstados.Parameters.AddWithValue("@Clave", ParametroStr(ctxtClaveEstado.Text))
            dapEstados.SelectCommand = New SqlCommand(strEstados, cnnBDCer)
            darEstados = cmdEstados.ExecuteReader

            If (darEstados.HasRows) Then

                If darEstados.Read Then
                    Try
                        ' A failed state read also blanks only the label and leaves the key in
                        ' place.
                        lblEstado.Text = darEstados.GetString(1).Trim
                    Catch exc As Exception
                        lblEstado.Text = ""
                    End Try

                End If
            End If

        Catch exc As Exception
            MessageBox.Show(exc.Message.ToString)

        Finally
            cmdEstados.Dispose()
            dapEstados.Dispose()
            If Not darEstados Is Nothing Then darEstados.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    'Procedimiento para leer la descripción del cliente
    Private Sub Leer_Cliente()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strClientes = "SELECT * FROM CerClientes WHERE CerClientes_ClaveCer = @Clave"
            cmdClientes = New SqlCommand(strClientes, cnnBDCer)
            cmdClientes.Parameters.AddWithValue("@Clave", ParametroStr(txtClaveCer.Text))
            dapClientes.SelectCommand = New SqlCommand(strClientes, cnnBDCer)

            darClientes = cmdClientes.ExecuteReader

            If (darClientes.HasRows) Then

                If darClientes.Read Then
                    Try
                        ' The client key stays in txtClaveCer even when its name cannot be read.
                        lblCliente.Text = darClientes.GetString(1).Trim
                    Catch exc As Exception
                        lblCliente.Text = ""
                    End Try

                End If
            End If


        Catch exc As Exception
            MessageBox.Show(exc.Message.ToString)

        Finally
            cmdClientes.Dispose()
            dapClientes.Dispose()
            If Not darClientes Is Nothing Then darClientes.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Refilters on every keystroke using the name prefix condition.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        Procesa_grid()
    End Sub

End Class
