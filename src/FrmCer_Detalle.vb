' Shows one row per movement joined with its client's data, loaded once from SQL Server into a
' DataView that the filter controls narrow without querying again. Each filter control's change
' handler calls Procesa_grid. It calls Ejecuta_Proceso, which rebuilds the filter fragments, joins
' them into one DataView expression in strFiltro, applies it and recomputes the totals with the
' same expression. Lookup dialogs pass back a key through module variables, and the Leer_ routines
' fetch that key's display name. The printed report reads the same filtered view, and a security
' entry is written after it.
Imports System.data.sqlClient
Imports ControlTextBoxString
Partial Public Class FrmCer_Detalle
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Provides the establishment logo shown on load through clase_ExhibeLogo and clase_imgLogo.
    ''' </summary>
    Dim claExhibeLogo As New claseExhibeLogo

    ''' <summary>
    ''' One connection object is shared by Exhibe_grid and the four Leer_ routines, which open it,
    ''' close it and dispose it in turn. Each routine sets the connection string again before
    ''' opening it.
    ''' </summary>
    Dim cnnBDCer As New sqlConnection
    Dim dapClientes As New sqlDataAdapter
    Dim darClientes As sqlDataReader
    Dim cmdClientes As New sqlCommand
    Dim strClientes As String
    Dim dapGrupos As New sqlDataAdapter
    Dim darGrupos As sqlDataReader
    Dim cmdGrupos As New sqlCommand
    Dim strGrupos As String
    Dim dapCiudades As New sqlDataAdapter
    Dim darCiudades As sqlDataReader
    Dim cmdCiudades As New sqlCommand
    Dim strCiudades As String
    Dim dapEstados As New sqlDataAdapter
    Dim darEstados As sqlDataReader
    Dim cmdEstados As New sqlCommand
    Dim strEstados As String
    Dim frmImpReporte As New frmCer_ImpReportes
    Dim dapCdx As New sqlDataAdapter
    ''' <summary>
    ''' dasCdx, datCdx and davCdx hold the one table loaded by Exhibe_grid; datCdx and davCdx stay
    ''' in use after the adapter and data set are disposed.
    ''' </summary>
    Dim dasCdx As New DataSet
    Dim cmdCdx As New sqlCommand
    Dim strCdx As String
    Dim davCdx As New DataView
    Dim datCdx As New DataTable
    ''' <summary>
    ''' A separate connection, used only by Limite_Fechas to read the date bounds.
    ''' </summary>
    Dim cnnBDCerFec As New sqlConnection
    Dim cmdCer As sqlCommand
    Dim strCer As String
    Dim datFecha1 As Date
    Dim datFecha2 As Date
    ''' <summary>
    ''' The full DataView filter expression, reused by RowFilter and by DataTable.Compute so the
    ''' grid and the totals always use the same condition.
    ''' </summary>
    Dim strFiltro As String
    Dim intI As Integer
    Dim intJ As Integer
    Dim intRenglon As Integer = -1
    Dim intCol As Integer = -1
    Dim intColAnt As Integer = -1
    Dim strColSort As String
    ''' <summary>
    ''' Slots 1 to 3 hold the deposit sum, the consumption sum and the row count; slot 0 is not
    ''' read.
    ''' </summary>
    Dim decTot(3) As Decimal
    Dim intMax As Integer = 3
    Dim ctrStrTot(3) As String
    ''' <summary>
    ''' The strFil fields hold one parenthesized condition each, built by Asigna_Filtros and joined
    ''' by Asigna_strFiltro.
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
    Dim cmdFac As New sqlCommand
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
    Dim strFecha1 As String
    Dim strFecha2 As String
    Dim strFilNom As String

    ''' <summary>
    ''' Resetting the filter controls here fires their change handlers, which run Procesa_grid
    ''' before any data is loaded. Those passes skip the RowFilter step because datCdx has no rows
    ''' yet. After Exhibe_grid loads the data, any filter built during the reset is applied at the
    ''' end.
    ''' </summary>
    Private Sub FrmCer_Detalle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' *** Exhibe el logo del establecimiento
        claExhibeLogo.clase_ExhibeLogo()
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        modStrFiltro = ""
        modStrSort = ""
        Inicializar_filtros()
        Exhibe_grid()
        ' The totals come from Compute with strFiltro, not from the view, so they can run before
        ' RowFilter is set below.
        Calcula_totales()
        Exhibe_Totales()
        ' The type selector is fixed to its second entry and locked.
        cmbTipo.SelectedIndex = 1
        cmbTipo.Text = CStr(cmbTipo.SelectedItem)
        cmbTipo.Enabled = False
        If datCdx.Rows.Count <> 0 Then
            davCdx.RowFilter = strFiltro
        End If

        txtClaveCer.Focus()

    End Sub

    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick

        ' The button index counts every toolbar button, separators included, so inserting or
        ' moving a button changes which case runs.
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)
            Case 2
                ' Click en exhibe todo
                Cursor.Current = Cursors.WaitCursor
                ' Resetting the controls fires their change handlers and refilters several times.
                ' The final Procesa_grid makes sure the grid and totals match the cleared state.
                Inicializar_filtros()
                Procesa_grid()
                Cursor.Current = Cursors.Default
            Case 4
                ' *** Click en impresión
                Try
                    ' The report form reads modRep, modMensaje and modDataView, so all three must
                    ' be set before ShowDialog. modMensaje lists the current filter values as
                    ' text.
                    modRep = 1
                    modMensaje = "Filtros: " & nupMin.Text & "-" & nupMax.Text & ", " & cmbDia.Text & ", " & cmbMes.Text & ", " & cmbSexo.Text & ", " & cmbEdoCivil.Text & ", " & cmbVerif.Text & ", " & dtpFecha1.Value.ToShortDateString & "-" & dtpFecha2.Value.ToShortDateString & ", " & ctxtClaveGrupo.Text & ", " & ctxtClaveCiudad.Text & ", " & ctxtClaveEstado.Text
                    modDataView = davCdx
                    frmImpReporte.ShowDialog()
                    ' The security entry is written only after the report dialog closes. Any
                    ' exception in printing or logging is shown.
                    strTipo = "R"
                    strActividad = "Reporte: Detalle, " & modMensaje
                    Registra_seguridad()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
        End Select

    End Sub

    Private Sub grdCdx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCdx.Click
        ' Highlights the current row only when the bound list has rows; CurrentRowIndex is -1 when
        ' nothing is current.
        If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
            grdCdx.Select(grdCdx.CurrentRowIndex)
        End If
    End Sub

    Private Sub grdCdx_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCdx.DoubleClick

        If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
            grdCdx.Select(grdCdx.CurrentRowIndex)
        End If

    End Sub

    ''' <summary>
    ''' Refilters on every keystroke. The client label is filled only by the lookup, so it is
    ''' cleared when the key is emptied rather than left showing an old name.
    ''' </summary>
    Private Sub txtClaveCer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClaveCer.TextChanged

        Procesa_grid()

        If Len(txtClaveCer.Text) = 0 Then
            lblCliente.Text = ""
        End If

    End Sub

    Private Sub nupMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nupMin.ValueChanged
        Procesa_grid()
    End Sub

    Private Sub nupMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nupMax.ValueChanged
        Procesa_grid()
    End Sub

    Private Sub cmbSexo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSexo.SelectedIndexChanged
        Procesa_grid()
    End Sub

    Private Sub cmbEdoCivil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEdoCivil.SelectedIndexChanged
        Procesa_grid()
    End Sub

    Private Sub cmbVerif_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVerif.SelectedIndexChanged
        Procesa_grid()
    End Sub

    Private Sub cmbDia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDia.SelectedIndexChanged
        Procesa_grid()
    End Sub

    Private Sub cmbMes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMes.SelectedIndexChanged
        Procesa_grid()
    End Sub

    Private Sub dtpFecha1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFecha1.ValueChanged
        Procesa_grid()
    End Sub

    Private Sub dtpFecha2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFecha2.ValueChanged
        Procesa_grid()
    End Sub

    ''' <summary>
    ''' The group, city and state keys filter by prefix through LIKE. Each handler clears its name
    ''' label when the key becomes empty.
    ''' </summary>
    Private Sub ctxtClaveGrupo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxtClaveGrupo.TextChanged

        Procesa_grid()

        If Len(ctxtClaveGrupo.Text) = 0 Then
            lblGrupo.Text = ""
        End If

    End Sub

    Private Sub ctxtClaveCiudad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxtClaveCiudad.TextChanged

        Procesa_grid()

        If Len(ctxtClaveCiudad.Text) = 0 Then
            lblCiudad.Text = ""
        End If

    End Sub

    Private Sub ctxtClaveEstado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxtClaveEstado.TextChanged

        Procesa_grid()

        If Len(ctxtClaveEstado.Text) = 0 Then
            lblEstado.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' An empty modClaveCer after the dialog closes means no client was picked. Setting the text
    ''' already fires TextChanged and refilters. Leer_Cliente then fills the name label, and the
    ''' last Procesa_grid refilters with the final state.
    ''' </summary>
    Private Sub cnmConCli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnmConCli.Click
        Dim frmConsulta As New frmCer_ConsultaClientes
        frmConsulta.ShowDialog()
        If modClaveCer = "" Then
            txtClaveCer.Focus()
        Else
            txtClaveCer.Text = modClaveCer
            Leer_Cliente()
            txtClaveCer.Focus()
            txtClaveCer.SelectAll()
        End If
        Procesa_grid()
    End Sub

    ''' <summary>
    ''' Same flow as the client lookup, driven by modClaveGrupo; Leer_Grupo may clear the key again
    ''' when the name column cannot be read as text.
    ''' </summary>
    Private Sub cmnConGpo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnConGpo.Click
        Dim frmConsulta As New frmCer_ConsultaGrupos
        frmConsulta.ShowDialog()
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

    ''' <summary>
    ''' Same flow, driven by modClaveCiudad and Leer_Ciudad.
    ''' </summary>
    Private Sub cmnuConCiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuConCiu.Click
        Dim frmConsulta As New frmCer_ConsultaCiudades
        frmConsulta.ShowDialog()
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

    ''' <summary>
    ''' Same flow, driven by modClaveEstado and Leer_Estado.
    ''' </summary>
    Private Sub cmnConEdo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnConEdo.Click
        Dim frmConsulta As New frmCer_ConsultaEstados
        frmConsulta.ShowDialog()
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

    Private Sub Procesa_grid()
        ' Procesa grid del cuadro de búsqueda
        Ejecuta_Proceso()
        ' Setting DataSource to Nothing and back makes the grid rebind to the view after its
        ' RowFilter changed. When rows remain, the first one is selected.
        grdCdx.DataSource = Nothing
        grdCdx.DataSource = davCdx
        If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
            grdCdx.Select(0)
        End If
    End Sub

    Private Sub Ejecuta_Proceso()

        ' Order matters: Asigna_strFiltro only joins the fragments, so Asigna_Filtros must first
        ' rebuild them from the current control values.
        Asigna_Filtros()
        Asigna_strFiltro()
        ' On an empty table the RowFilter step is skipped; the totals stay at zero.
        If datCdx.Rows.Count <> 0 Then
            davCdx.RowFilter = strFiltro
        End If
        Calcula_totales()
        Exhibe_Totales()
        ' The module date values take the first ten characters of each picker's displayed text,
        ' not a formatted Date.
        modFec1 = Mid(dtpFecha1.Text, 1, 10)
        modFec2 = Mid(dtpFecha2.Text, 1, 10)

    End Sub

    Private Sub Tool_tips()

        ToolTip1.SetToolTip(grdCdx, "Doble click en registro para insertar" & Chr(13) & "Click en columna para ordenar")

    End Sub

    Private Sub Exhibe_grid()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            ' One row per CerCdx movement, joined to its client, the client's city, the CerCer
            ' description and the vwCerCliente row that supplies the age. The aliases are the
            ' column names used by every filter fragment and Compute expression, so renaming one
            ' breaks those strings. ISNULL makes the amounts 0 instead of null; birth day and
            ' month are split out for the day and month filters.
            strCdx = "SELECT CerClientes.CerClientes_ClaveCer AS aCer, " & _
              "CerClientes.CerClientes_Nombre AS aNom, " & _
              "CerCdx.CerCdx_Fecha AS aFecha, " & _
              "ISNULL(CerCdx.CerCdx_Vta, 0) AS aTot, " & _
              "ISNULL(CerCdx.CerCdx_Imp, 0) AS aImp, " & _
              "CerCer.CerCer_Nombre AS aDes, " & _
              "CerCdx.CerCdx_Cta AS aCta, " & _
              "CerCdx.CerCdx_Fol AS aFol, " & _
              "CerCdx.CerCdx_Fec AS aFec, " & _
              "CerCdx.CerCdx_Hra AS aHra, " & _
              "CerCdx.CerCdx_Hrc AS aHrc, " & _
              "CerCdx.CerCdx_Pos AS aPos, " & _
              "CerCdx.CerCdx_Loc AS aLoc, " & _
              "CerCdx.CerCdx_Not AS aNot, " & _
              "CerCdx.CerCdx_Per AS aPer, " & _
              "CerCdx.CerCdx_Num AS aNum, " & _
              "CerCdx.CerCdx_Nom AS aMro, " & _
              "CerCdx.CerCdx_Cla AS aCla, " & _
              "CerCdx.CerCdx_Caj AS aCaj, " & _
              "CerClientes.CerClientes_Tipo AS aTip, " & _
              "vwCerCliente.aEda, " & _
              "CerClientes.CerClientes_Sexo AS aSex, " & _
              "CerClientes.CerClientes_EdoCivil AS aEci, " & _
              "CerClientes.CerClientes_Status AS aSta, " & _
              "CerClientes.CerClientes_FecAlta AS aFea, " & _
              "CerClientes.CerClientes_ClaveCiudad AS aCci, " & _
              "CerCiudad.CerCiudad_ClaveEstado AS aCed, " & _
              "CerClientes.CerClientes_Grupo AS aGpo, " & _
              "DAY(CerClientes.CerClientes_FecNac) AS aDiaNac, " & _
              "MONTH(CerClientes.CerClientes_FecNac) AS aMesNac, " & _
              "CerCdx.CerCdx_Lcc AS aLcc, " & _
              "CerClientes.CerClientes_SaldAnt AS aAnt " & _
            "FROM    CerCiudad INNER JOIN " & _
              "CerClientes ON CerCiudad.CerCiudad_ClaveCiudad = CerClientes.CerClientes_ClaveCiudad INNER JOIN " & _
              "CerCdx INNER JOIN " & _
              "CerCer ON CerCdx.CerCdx_VC = CerCer.CerCer_Clave INNER JOIN " & _
              "vwCerCliente ON CerCdx.CerCdx_Cer = vwCerCliente.aCer ON " & _
              "CerClientes.CerClientes_ClaveCer = CerCdx.CerCdx_Cer " & _
            "ORDER BY aCer"
            dapCdx.SelectCommand = New sqlCommand(strCdx, cnnBDCer)
            dasCdx = New DataSet
            dapCdx.Fill(dasCdx, "tblGrid")
            datCdx = dasCdx.Tables("tblGrid")
            ' The grid is bound to the table's DefaultView, so later RowFilter changes on davCdx
            ' filter this same table.
            If Not dasCdx Is Nothing Then
                davCdx = New DataView
                davCdx = dasCdx.Tables("tblGrid").DefaultView
                grdCdx.DataSource = davCdx
                If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
                    grdCdx.Select(0)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            dapCdx.Dispose()
            dasCdx.Dispose()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    Private Sub Inicializar_filtros()

        ' Each assignment can fire a change handler and refilter. Limite_Fechas also moves both
        ' date pickers to the full range of client sign-up dates.
        cmbTipo.SelectedIndex = 1
        nupMin.Value = 0
        ' Default age window: 0 to 80.
        nupMax.Value = 80
        cmbSexo.SelectedIndex = 0
        cmbEdoCivil.SelectedIndex = 0
        cmbVerif.SelectedIndex = 0
        cmbDia.SelectedIndex = 0
        cmbMes.SelectedIndex = 0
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

    Private Sub Inicializa_tot()
        ' Assigning Nothing to a Decimal stores 0, so a total that cannot be computed shows as 0.
        For intI = 1 To intMax
            decTot(intI) = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Turns a value into a quoted literal for the DataView filter syntax. Blank or all-space input
    ''' gives the word NULL. Otherwise single quotes are doubled and the value is trimmed: " O'Neil
    ''' " becomes 'O''Neil'.
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As String

        If strValor.Trim = "" Then
            Return "NULL"
        Else
            strValor = Replace(strValor, "'", "''")
            Return "'" & strValor.Trim & "'"
        End If

    End Function

    ''' <summary>
    ''' Turns a value into a SQL parameter value: blank input becomes DBNull.Value and any other
    ''' text is trimmed.
    ''' </summary>
    Private Function ValorParametro(ByVal strValor As String) As Object

        If strValor.Trim = "" Then
            Return DBNull.Value
        Else
            Return strValor.Trim
        End If

    End Function

    Private Sub Limite_Fechas()

        Try
            cnnBDCerFec.ConnectionString = modstrcnnBDCer
            cnnBDCerFec.Open()
            ' With no client rows, MIN and MAX return NULL. CDate then throws, and the inner
            ' handlers fall back to today's date.
            strCer = "SELECT MIN(CerClientes_FecAlta) FROM CerClientes"
            cmdCer = New sqlCommand(strCer, cnnBDCerFec)
            Try
                datFecha1 = CDate(cmdCer.ExecuteScalar())
            Catch ex1 As Exception
                datFecha1 = Today
            End Try
            strCer = "SELECT MAX(CerClientes_FecAlta) FROM CerClientes"
            cmdCer = New sqlCommand(strCer, cnnBDCerFec)
            Try
                datFecha2 = CDate(cmdCer.ExecuteScalar())
            Catch ex2 As Exception
                datFecha2 = Today
            Finally
            End Try

            ' Both pickers get the same bounds, the earliest and latest sign-up dates. Then Fecha1
            ' is set to the lower bound and Fecha2 to the upper bound, which fires their
            ' ValueChanged handlers.
            dtpFecha1.MinDate = datFecha1
            dtpFecha1.MaxDate = datFecha2
            dtpFecha2.MinDate = datFecha1
            dtpFecha2.MaxDate = datFecha2

            dtpFecha1.Text = datFecha1.ToShortDateString
            dtpFecha2.Text = datFecha2.ToShortDateString

        Catch ex As Exception
            ' *** NADA
        Finally
            ' cmdCer is Nothing when opening the connection failed before the first query was
            ' built.
            If Not cmdCer Is Nothing Then cmdCer.Dispose()
            cnnBDCerFec.Close()
            cnnBDCerFec.Dispose()
        End Try

    End Sub

    Private Sub Calcula_totales()

        Inicializa_tot()
        ' With no matching rows, SUM through Compute returns DBNull. CDec then throws, and the
        ' handler leaves that total at 0. With three matching rows whose aImp are 100, 50.5 and 0,
        ' decTot(1) is 150.5 and decTot(3) is 3.
        intJ = davCdx.Count

        If datCdx.Rows.Count <> 0 Then
            Try
                Try
                    decTot(1) = CDec(datCdx.Compute("SUM(aImp)", strFiltro))
                Catch ex As Exception
                    decTot(1) = Nothing
                End Try
                Try
                    decTot(2) = CDec(datCdx.Compute("SUM(aTot)", strFiltro))
                Catch ex As Exception
                    decTot(2) = Nothing
                End Try
                Try
                    decTot(3) = CDec(datCdx.Compute("COUNT(aCer)", strFiltro))
                Catch ex As Exception
                    decTot(3) = Nothing
                End Try

            Catch ex As Exception
                ' *** NADA
            End Try
        End If

    End Sub

    Private Sub Exhibe_Totales()
        ' Count uses no separators, and the money totals use two decimals with group separators:
        ' 1234.5 shows as 1,234.50.
        lblTotal.Text = Format(decTot(3), "###0").ToString
        lblDepositos.Text = Format(decTot(1), "#,##0.00").ToString
        lblConsumos.Text = Format(decTot(2), "#,##0.00").ToString
    End Sub

    Private Sub Inicializa_Totales()

        lblTotal.Text = ""
        lblDepositos.Text = ""
        lblConsumos.Text = ""

    End Sub


    ''' <summary>
    ''' Each fragment is added only when its control is active: a key or name with text, or a combo
    ''' not on its first entry. The age and date ranges are always added. With client key A1 and the
    ''' sex combo on its third entry, the result is (aCer = 'A1') AND (aSex = '1') AND the age range
    ''' AND the date range.
    ''' </summary>
    Private Sub Asigna_strFiltro()

        strFiltro = ""

        If txtClaveCer.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilCer
            Else
                strFiltro = strFiltro & " AND " & strFilCer
            End If
        End If

        If cmbSexo.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilSexo
            Else
                strFiltro = strFiltro & " AND " & strFilSexo
            End If
        End If

        If cmbDia.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilDia
            Else
                strFiltro = strFiltro & " AND " & strFilDia
            End If
        End If

        If cmbMes.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilMes
            Else
                strFiltro = strFiltro & " AND " & strFilMes
            End If
        End If

        If cmbEdoCivil.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilEdoCivil
            Else
                strFiltro = strFiltro & " AND " & strFilEdoCivil
            End If
        End If

        If cmbVerif.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilVerif
            Else
                strFiltro = strFiltro & " AND " & strFilVerif
            End If
        End If

        If ctxtClaveGrupo.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilGrupo
            Else
                strFiltro = strFiltro & " AND " & strFilGrupo
            End If
        End If

        If ctxtClaveCiudad.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilCiudad
            Else
                strFiltro = strFiltro & " AND " & strFilCiudad
            End If
        End If

        If ctxtClaveEstado.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilEstado
            Else
                strFiltro = strFiltro & " AND " & strFilEstado
            End If
        End If

        ' strFiltro is never empty after this step, so RowFilter and Compute always have at least
        ' the age and date ranges.
        If strFiltro = "" Then
            strFiltro = strFilRangoEdad & " AND " & strFilRangoFechas
        Else
            strFiltro = strFiltro & " AND " & strFilRangoEdad & " AND " & strFilRangoFechas
        End If

        If txtNombre.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilNom
            Else
                strFiltro = strFiltro & " AND " & strFilNom
            End If
        End If

    End Sub
    ''' <summary>
    ''' Fragments are rebuilt on every pass even when their control is inactive. When a combo is on
    ''' entry 0 its fragment keeps its old text, but Asigna_strFiltro does not include it.
    ''' </summary>
    Private Sub Asigna_Filtros()

        strFilCer = "(aCer = " & PreparaStr(txtClaveCer.Text) & ")"
        ' Age bounds come from the numeric controls and are compared inclusively on both ends.
        strFilRangoEdad = "(aEda >= " & PreparaStr(nupMin.Value.ToString) & " AND aEda <= " & PreparaStr(nupMax.Value.ToString) & ")"
        strFilDia = "(aDiaNac = " & PreparaStr(cmbDia.Text) & ")"
        strFilMes = "(aMesNac = " & PreparaStr(cmbMes.Text) & ")"

        ' Combo positions map to stored codes: sex entry 1 gives 0 and entry 2 gives 1. For
        ' marital status, entries 1 to 6 give codes 0 to 5. For verification, entry 1 gives 1 and
        ' entry 2 gives 0.
        Select Case cmbSexo.SelectedIndex
            Case 0
                ' *** NADA
            Case 1
                strFilSexo = "(aSex = " & PreparaStr("0") & ")"
            Case 2
                strFilSexo = "(aSex = " & PreparaStr("1") & ")"
        End Select

        Select Case cmbEdoCivil.SelectedIndex
            Case 0
                ' *** NADA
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

        Select Case cmbVerif.SelectedIndex
            Case 0
                ' *** NADA
            Case 1
                strFilVerif = "(aSta = " & PreparaStr("1") & ")"
            Case 2
                strFilVerif = "(aSta = " & PreparaStr("0") & ")"
        End Select

        strFecha1 = Format(dtpFecha1.Value.Date, "yyyyMMdd")
        strFecha2 = Format(dtpFecha2.Value.Date, "yyyyMMdd")
        ' The sign-up range is inclusive and uses the pickers' date-only values written as short
        ' date strings.
        strFilRangoFechas = "(aFea >= " & PreparaStr(dtpFecha1.Value.ToShortDateString) & " AND aFea <= " & PreparaStr(dtpFecha2.Value.ToShortDateString) & ")"
        ' The key or name text, passed through Texto_Like and followed by *, makes a starts-with
        ' match: a key of 12 matches 12, 120, 12A and so on.
        strFilGrupo = "(aGpo LIKE " & PreparaStr(Texto_Like(ctxtClaveGrupo.Text) & "*") & ")"
        strFilCiudad = "(aCci LIKE " & PreparaStr(Texto_Like(ctxtClaveCiudad.Text) & "*") & ")"
        strFilEstado = "(aCed LIKE " & PreparaStr(Texto_Like(ctxtClaveEstado.Text) & "*") & ")"
        strFilNom = "(aNom LIKE " & PreparaStr(Texto_Like(txtNombre.Text) & "*") & ")"

    End Sub

    Private Sub Leer_Grupo()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            ' The key goes in as a parameter. A blank key is sent as DBNull.Value.
            strGrupos = "SELECT * FROM CerGrupo WHERE CerGrupo_ClaveGrupo = @Clave"
            cmdGrupos = New sqlCommand(strGrupos, cnnBDCer)
            cmdGrupos.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveGrupo.Text))
            dapGrupos.SelectCommand = New sqlCommand(strGrupos, cnnBDCer)
            darGrupos = cmdGrupos.ExecuteReader
            ' Only the first matching row is read, and its second column is taken as the name.
            ' When no row matches, the label keeps its previous text.
            If darGrupos.HasRows = True Then
                If darGrupos.Read() Then
                    Try
                        lblGrupo.Text = darGrupos.GetString(1).Trim
                    Catch ex As Exception
                        ' When the name column is not readable as text, the key is cleared too,
                        ' which fires TextChanged and refilters without the group.
                        ctxtClaveGrupo.Text = ""
                        lblGrupo.Text = ""
                    End Try
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            ' Cleanup runs even when Open fails; the reader is closed only if ExecuteReader had
            ' assigned it.
            cmdGrupos.Dispose()
            dapGrupos.Dispose()
            If Not darGrupos Is Nothing Then darGrupos.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same lookup as for groups against CerCiudad, except that a bad name value clears only the
    ''' label and keeps the key.
    ''' </summary>
    Private Sub Leer_Ciudad()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strCiudades = "SELECT * FROM CerCiudad WHERE CerCiudad_ClaveCiudad = @Clave"
            cmdCiudades = New sqlCommand(strCiudades, cnnBDCer)
            cmdCiudades.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveCiudad.Text))
            dapCiudades.SelectCommand = New sqlCommand(strCiudades, cnnBDCer)
            darCiudades = cmdCiudades.ExecuteReader
            If darCiudades.HasRows = True Then
                If darCiudades.Read() Then
                    Try
                        lblCiudad.Text = darCiudades.GetString(1).Trim
                    Catch ex As Exception
                        lblCiudad.Text = ""
                    End Try
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmdCiudades.Dispose()
            dapCiudades.Dispose()
            If Not darCiudades Is Nothing Then darCiudades.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same lookup against CerEstado; a bad name value clears only the label.
    ''' </summary>
    Private Sub Leer_Estado()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strEstados = "SELECT * FROM CerEstado WHERE CerEstado_ClaveEstado = @Clave"
            cmdEstados = New sqlCommand(strEstados, cnnBDCer)
            cmdEstados.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveEstado.Text))
            dapEstados.SelectCommand = New sqlCommand(strEstados, cnnBDCer)
            darEstados = cmdEstados.ExecuteReader
            If darEstados.HasRows = True Then
                If darEstados.Read() Then
                    Try
                        lblEstado.Text = darEstados.GetString(1).Trim
                    Catch ex As Exception
                        lblEstado.Text = ""
                    End Try
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmdEstados.Dispose()
            dapEstados.Dispose()
            If Not darEstados Is Nothing Then darEstados.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the client by its key and shows the second column as its name; a bad value clears
    ''' only the label.
    ''' </summary>
    Private Sub Leer_Cliente()

        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strClientes = "SELECT * FROM CerClientes WHERE CerClientes_ClaveCer = @Clave"
            cmdClientes = New sqlCommand(strClientes, cnnBDCer)
            cmdClientes.Parameters.AddWithValue("@Clave", ValorParametro(txtClaveCer.Text))
            dapClientes.SelectCommand = New sqlCommand(strClientes, cnnBDCer)
            darClientes = cmdClientes.ExecuteReader
            If darClientes.HasRows = True Then
                If darClientes.Read() Then
                    Try
                        lblCliente.Text = darClientes.GetString(1).Trim
                    Catch ex As Exception
                        lblCliente.Text = ""
                    End Try
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmdClientes.Dispose()
            dapClientes.Dispose()
            If Not darClientes Is Nothing Then darClientes.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Refilters on each keystroke; the name filter is added last and matches names that begin with
    ''' the typed text.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        Procesa_grid()
    End Sub
End Class
