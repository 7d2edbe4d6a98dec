' Shows each client's yearly consumption by month, filtered by client key, age range, sex, marital
' status, verification, birth day or month, registration dates, group, city, state and name, with
' monthly and annual totals for the rows that pass. Exhibe_grid loads the view once into datCdx
' and davCdx. After that, filter changes only re-filter in memory: Asigna_Filtros builds one
' expression fragment per filter, Asigna_strFiltro joins the active fragments with AND into
' strFiltro, and that same string drives both the DataView RowFilter and the DataTable.Compute
' totals. Lookup dialogs return a chosen key through module-level variables, and the Leer_ methods
' then fetch its description with a parameterized query. Printing hands the view and a filter
' summary to the report dialog through module-level variables.
Option Strict On
Option Explicit On 

Imports System.Data.SqlClient

Public Class frmCer_AnualCon
    Inherits System.Windows.Forms.Form
    Private claExhibeLogo As New claseExhibeLogo
    ' variables para el acceso a datos
    Private cnnBDCer As New SqlConnection
    ' declara dataadapter para el acceso a los clientes
    Private dapClientes As New SqlDataAdapter
    Private darClientes As SqlDataReader
    Private cmdClientes As New SqlCommand
    Private strClientes As String
    ' declara dataadapter para grupos
    Private dapGrupos As New SqlDataAdapter
    Private darGrupos As SqlDataReader
    Private cmdGrupos As New SqlCommand
    Private strGrupos As String
    ' declara dataadapter para ciudades
    Private dapCiudades As New SqlDataAdapter
    Private darCiudades As SqlDataReader
    Private cmdCiudades As New SqlCommand
    Private strCiudades As String
    ' declara dataadapter para estados
    Private dapEstados As New SqlDataAdapter
    Private darEstados As SqlDataReader
    Private cmdEstados As New SqlCommand
    Private strEstados As String

    ''' <summary>
    ''' Report dialog shown by the print button. It is created once with the form and shown again on
    ''' each print.
    ''' </summary>
    Private frmImpReporte As New frmCer_ImpReportes

    Private dapCdx As New SqlDataAdapter
    ''' <summary>
    ''' Holds only the table filled from the consumption view. Exhibe_grid keeps datCdx and davCdx
    ''' pointing at that table, and all later filtering and totals work through those two fields.
    ''' </summary>
    Private dasCdx As New DataSet
    Private cmdCdx As New SqlCommand
    Private strCdx As String
    Private davCdx As New DataView
    Private datCdx As New DataTable

    ''' <summary>
    ''' Separate connection used only by Limite_Fechas to read the earliest and latest client
    ''' registration dates.
    ''' </summary>
    Private cnnBDCerFec As New SqlConnection
    Private cmdCer As SqlCommand
    Private strCer As String
    Private datFecha1 As Date
    Private datFecha2 As Date

    ''' <summary>
    ''' Current DataView filter expression, also passed as the Compute filter, so the grid rows and
    ''' the totals always describe the same subset.
    ''' </summary>
    Private strFiltro As String

    Private intI As Integer
    Private intJ As Integer
    Private intRenglon As Integer = -1
    Private intCol As Integer = -1
    Private intColAnt As Integer = -1
    Private strColSort As String


    ''' <summary>
    ''' Slots 1 to 12 hold the monthly sums, 13 the aTot sum and 14 the row count; slot 0 is not
    ''' used. Inicializa_tot clears slots 1 to intMax.
    ''' </summary>
    Private decTot(14) As Decimal
    Private intMax As Integer = 14
    Private ctrStrTot(13) As String

    Private strFilFecha As String
    Private strFilFactura As String
    Private strFilCer As String
    Private strFilTotal As String
    Private strFilCiudad As String
    Private strFilStatus As String
    Private strImpIni As String
    Private strImpFin As String
    Private strFacIni As String
    Private strFacFin As String
    Private strFacMin As String = "EXEC dbo.sp_Min_Facturas"
    Private strFacMax As String = "EXEC dbo.sp_Max_Facturas"

    Private cmdFac As New SqlCommand
    Private strFac As String
    Private intFacMin As Integer
    Private intFacMax As Integer
    Private intFac As Integer
    Private decPorc As Decimal
    Private decAnual As Decimal

    Private strFilRangoEdad As String
    Private strFilRangoFechas As String
    Private strFilTipo As String
    Private strFilSexo As String
    Private strFilEdoCivil As String
    Private strFilVerif As String
    Private strFilGrupo As String
    Private strFilEstado As String
    Private strFilDia As String
    Private strFilMes As String
    Private strFecha1 As String
    Private strFecha2 As String
    Private strFilNom As String

  Public Sub New()
    MyBase.New()

    'El Diseñador de Windows Forms requiere esta llamada.
    InitializeComponent()

  End Sub

  ''' <summary>
  ''' The filters are reset before the grid is loaded, so Exhibe_grid reads cmbTipo index 1 and
  ''' loads vwCerCliAnuCon. The type combo is then locked at index 1, so the same view is used for
  ''' the rest of the form's life.
  ''' </summary>
  Private Sub frmCer_AnualCon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' exhibe logo del sistema
    claExhibeLogo.clase_ExhibeLogo()
    PicLogo.Image = claExhibeLogo.clase_imgLogo
    modStrFiltro = ""
    modStrSort = ""
    Inicializar_filtros()
    Exhibe_grid()
    Calcula_totales()
    Exhibe_Totales()
    cmbTipo.SelectedIndex = 1
    cmbTipo.Text = CType(cmbTipo.SelectedItem, String)
    cmbTipo.Enabled = False
    ' The guard keeps RowFilter from being set while no data has loaded; strFiltro is used as it
    ' stands at this point.
    If datCdx.Rows.Count <> 0 Then
      davCdx.RowFilter = strFiltro
    End If
    txtClaveCer.Focus()
  End Sub


    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)
            ' "Procesar" first restores every filter to its default and re-reads the date limits,
            ' and only then re-filters. Any criteria the user had entered are therefore discarded.
            Case 2 ' procesar
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Inicializar_filtros()
                Procesa_grid()
                System.Windows.Forms.Cursor.Current = Cursors.Default
            Case 4 ' imprimir
                Try
                    ' modRep, modMensaje and modDataView are module-level values set before the
                    ' report dialog opens. The message lists the visible filter values in a fixed
                    ' order, separated by commas.
                    modRep = 3
                    modMensaje = "Filtros: " & nupMin.Text & "-" & nupMax.Text & "," _
                    & " " & cmbDia.Text & "," _
                    & " " & cmbMes.Text & "," _
                    & " " & cmbSexo.Text & "," _
                    & " " & cmbEdoCivil.Text & "," _
                    & " " & cmbVerif.Text & "," _
                    & " " & dtpFecha1.Value.ToShortDateString & "-" _
                    & "" & dtpFecha2.Value.ToShortDateString & "," _
                    & " " & ctxtClaveGrupo.Text & "," _
                    & " " & ctxtClaveCiudad.Text & "," _
                    & " " & ctxtClaveEstado.Text
                    modDataView = davCdx
                    Me.frmImpReporte.ShowDialog()
                    ' The security log entry is written only after the dialog returns. Any
                    ' exception in this block is shown, and then nothing is logged.
                    strTipo = "R"
                    strActividad = "Reporte: Anual Consumos, " & modMensaje
                    Registra_seguridad()
                Catch exc As Exception
                    MessageBox.Show(exc.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                Exit Select
        End Select
    End Sub


  Private Sub grdCdx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCdx.Click
    ' Highlights the clicked row only when the grid is bound to something with at least one row,
    ' so a click on an empty grid does nothing.
    If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
      grdCdx.Select(grdCdx.CurrentRowIndex)
    End If
  End Sub

  Private Sub grdCdx_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCdx.DoubleClick
    If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
      grdCdx.Select(grdCdx.CurrentRowIndex)
    End If
  End Sub

  Private Sub txtClaveCer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClaveCer.TextChanged
    ' Typing a key only re-filters. The client name label is filled only through the lookup menu
    ' (Leer_Cliente); here it is only cleared when the key becomes empty.
    Procesa_grid()
    If Len(txtClaveCer.Text) = 0 Then
      lblCliente.Text = ""
    End If
  End Sub

  ''' <summary>
  ''' Every filter control re-runs the whole filter and totals pass on each change, including the
  ''' changes made by Inicializar_filtros.
  ''' </summary>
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
  ''' A group key typed by hand filters by prefix. The description label is set only by the lookup
  ''' menu and is cleared here when the key is empty.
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

  Private Sub cnmConCli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnmConCli.Click
    ' The lookup form reports its choice in modClaveCer, and an empty value means nothing was
    ' picked. Setting the text box fires its TextChanged handler, which re-filters before
    ' Leer_Cliente fills the name label.
    Dim frmConCli As New frmCer_ConsultaClientes
    frmConCli.ShowDialog()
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
  ''' Same pattern as the client lookup, using modClaveGrupo and Leer_Grupo.
  ''' </summary>
  Private Sub cmnConGpo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnConGpo.Click
    Dim frmConGpo As New frmCer_ConsultaGrupos
    frmConGpo.ShowDialog()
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
  ''' Same pattern, using modClaveCiudad and Leer_Ciudad.
  ''' </summary>
  Private Sub cmnuConCiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuConCiu.Click
    Dim frmConCiu As New frmCer_ConsultaCiudades
    frmConCiu.ShowDialog()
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
  ''' Same pattern, using modClaveEstado and Leer_Estado.
  ''' </summary>
  Private Sub cmnConEdo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnConEdo.Click
    Dim frmConEdo As New frmCer_ConsultaEstados
    frmConEdo.ShowDialog()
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

  'procedimientos propios
  Private Sub Procesa_grid()
    Ejecuta_Proceso()
    ' Setting DataSource to Nothing before binding davCdx again forces the grid to redraw under
    ' the new RowFilter. The first row is then selected when any rows pass.
    grdCdx.DataSource = Nothing
    grdCdx.DataSource = davCdx
    If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
      grdCdx.Select(0)
    End If
  End Sub

  Private Sub Ejecuta_Proceso()
    ' Order matters here: the fragments have to be rebuilt from the current control values before
    ' Asigna_strFiltro joins them, and strFiltro has to be final before Calcula_totales uses it in
    ' Compute.
    Asigna_Filtros()
    Asigna_strFiltro()
    If datCdx.Rows.Count <> 0 Then
      davCdx.RowFilter = strFiltro
    End If

    Calcula_totales()
    Exhibe_Totales()

    ' Keeps the first ten characters of each date picker's text in module-level fields for use
    ' outside this form.
    modFec1 = Mid(dtpFecha1.Text, 1, 10)
    modFec2 = Mid(dtpFecha2.Text, 1, 10)
  End Sub

  Private Sub Tool_tips()
    ToolTip1.SetToolTip(grdCdx, "Doble click en registro para insertar" & Chr(13) _
      & "Click en columna para ordenar")
  End Sub

  Private Sub Exhibe_grid()
    ' Manda exhibir los registros a leer cada registro
    If cmbTipo.SelectedIndex = 0 Then
      Try
        cnnBDCer.ConnectionString = modstrcnnBDCer
        cnnBDCer.Open()
        strCdx = "SELECT * FROM vwCerAnuCon ORDER BY aCer"
        dapCdx.SelectCommand = New SqlCommand(strCdx, cnnBDCer)
        dasCdx = New DataSet
        dapCdx.Fill(dasCdx, "tblGrid")
        datCdx = dasCdx.Tables("tblGrid")

        If Not dasCdx Is Nothing Then
          davCdx = New DataView
          ' The grid binds to the table's DefaultView. RowFilter set on davCdx therefore applies
          ' to the same table that datCdx.Compute totals.
          davCdx = dasCdx.Tables("tblGrid").DefaultView
          grdCdx.DataSource = davCdx

          If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
            grdCdx.Select(0)
          End If
        End If
      Catch exc As Exception
        ' A failed load only shows the message. datCdx then keeps whatever it held before, and the
        ' Rows.Count guards skip filtering and totals while it is empty.
        MessageBox.Show(exc.Message.ToString)
      Finally
        dapCdx.Dispose()
        dasCdx.Dispose()
        cnnBDCer.Close()
        cnnBDCer.Dispose()
      End Try
    Else
      Try
        cnnBDCer.ConnectionString = modstrcnnBDCer
        cnnBDCer.Open()
        strCdx = "SELECT * FROM vwCerCliAnuCon ORDER BY aCer"
        dapCdx.SelectCommand = New SqlCommand(strCdx, cnnBDCer)
        dasCdx = New DataSet
        dapCdx.Fill(dasCdx, "tblGrid")
        datCdx = dasCdx.Tables("tblGrid")

        If Not dasCdx Is Nothing Then
          davCdx = New DataView
          davCdx = dasCdx.Tables("tblGrid").DefaultView
          grdCdx.DataSource = davCdx

          If grdCdx.CurrentRowIndex <> -1 AndAlso grdCdx.BindingContext(grdCdx.DataSource).Count > 0 Then
            grdCdx.Select(0)
          End If
        End If
      Catch exc As Exception
        MessageBox.Show(exc.Message.ToString)
      Finally
        dapCdx.Dispose()
        dasCdx.Dispose()
        cnnBDCer.Close()
        cnnBDCer.Dispose()
      End Try
    End If

  End Sub

  Private Sub Inicializar_filtros()
    ' Every reset below can fire a change handler that calls Procesa_grid, so the grid may be
    ' re-filtered several times during one reset.
    cmbTipo.SelectedIndex = 1
    nupMin.Value = 0
    ' The default age range is 0 to 80. Index 0 of each combo means the filter is not applied, as
    ' Asigna_strFiltro checks.
    nupMax.Value = 80
    cmbSexo.SelectedIndex = 0
    cmbEdoCivil.SelectedIndex = 0
    cmbVerif.SelectedIndex = 0
    cmbDia.SelectedIndex = 0
    cmbMes.SelectedIndex = 0

    ' Resets both date pickers to the full registration range, so the default date filter spans
    ' every client.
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
    For intI = 1 To intMax
      decTot(intI) = 0
    Next
  End Sub

  ''' <summary>
  ''' Turns a value into a quoted literal for a DataView expression: inner single quotes are doubled
  ''' and the result is trimmed. For example, O'Neil becomes 'O''Neil'. Blank or whitespace-only
  ''' input becomes the bare word NULL.
  ''' </summary>
  Private Function PreparaStr(ByVal strValor As String) As String
    If strValor.Trim() = "" Then
      Return "NULL"
    Else
      strValor = Replace(strValor, "'", "''")
      Return "'" + strValor.Trim() + "'"
    End If
  End Function

  Private Function ValorParametro(ByVal strValor As String) As Object
    If strValor.Trim() = "" Then
      Return DBNull.Value
    Else
      Return strValor.Trim()
    End If
  End Function

  Private Sub Limite_Fechas()
    Try
      cnnBDCerFec.ConnectionString = modstrcnnBDCer
      cnnBDCerFec.Open()
      strCer = "SELECT MIN(CerClientes_FecAlta) FROM CerClientes"
      cmdCer = New SqlCommand(strCer, cnnBDCerFec)
      Try
        ' CDate throws when the table is empty (MIN returns NULL) or when the query fails. Either
        ' way the inner Catch falls back to today's date.
        datFecha1 = CDate(cmdCer.ExecuteScalar())
      Catch exc As Exception
        datFecha1 = Today
      End Try

      strCer = "SELECT MAX(CerClientes_FecAlta) FROM CerClientes"
      cmdCer = New SqlCommand(strCer, cnnBDCerFec)

      Try
        datFecha2 = CDate(cmdCer.ExecuteScalar())
      Catch exc As Exception
        datFecha2 = Today
      Finally
      End Try


      ' MinDate is set on both pickers before MaxDate. Any exception here is swallowed by the
      ' outer Catch, which leaves the pickers as they were.
      dtpFecha1.MinDate = datFecha1
      dtpFecha1.MaxDate = datFecha2
      dtpFecha2.MinDate = datFecha1
      dtpFecha2.MaxDate = datFecha2

      ' Setting Text fires the pickers' ValueChanged handlers, which re-filter the grid.
      dtpFecha1.Text = datFecha1.ToShortDateString
      dtpFecha2.Text = datFecha2.ToShortDateString
    Catch exc As Exception

    Finally
      If Not cmdCer Is Nothing Then cmdCer.Dispose()
      cnnBDCerFec.Close()
      cnnBDCerFec.Dispose()
    End Try
  End Sub

  Private Sub Calcula_totales()
    Inicializa_tot()

    intJ = davCdx.Count

    ' With no rows loaded, every total stays at the zero set by Inicializa_tot.
    If datCdx.Rows.Count <> 0 Then

      Try
        Try
          ' Each Compute has its own Try so one failure cannot block the others. When no row
          ' matches, SUM returns DBNull and the cast to Decimal throws, leaving that slot at 0.
          ' COUNT returns 0 in that case.
          decTot(14) = CType(datCdx.Compute("COUNT(aCer)", strFiltro), Decimal)
        Catch exc As Exception

        End Try

        Try
          decTot(1) = CType(datCdx.Compute("SUM(aEne)", strFiltro), Decimal)
        Catch exc As Exception

        End Try

        Try
          decTot(2) = CType(datCdx.Compute("SUM(aFeb)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(3) = CType(datCdx.Compute("SUM(aMar)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(4) = CType(datCdx.Compute("SUM(aAbr)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(5) = CType(datCdx.Compute("SUM(aMay)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(6) = CType(datCdx.Compute("SUM(aJun)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(7) = CType(datCdx.Compute("SUM(aJul)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(8) = CType(datCdx.Compute("SUM(aAgo)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(9) = CType(datCdx.Compute("SUM(aSep)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(10) = CType(datCdx.Compute("SUM(aOct)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(11) = CType(datCdx.Compute("SUM(aNov)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          decTot(12) = CType(datCdx.Compute("SUM(aDic)", strFiltro), Decimal)
        Catch exc As Exception

        End Try
        Try
          ' decTot(13) is the sum of the view's own aTot column for the filtered rows, not a sum
          ' of slots 1 to 12.
          decTot(13) = CType(datCdx.Compute("SUM(aTot)", strFiltro), Decimal)
        Catch exc As Exception

        End Try


      Catch exc As Exception

      End Try
    End If
  End Sub

  Private Sub Exhibe_Totales()
    ' decAnual adds the twelve monthly slots. The annual label below shows decTot(13) instead.
    decAnual = 0
    For intI = 1 To 12
      decAnual = decAnual + decTot(intI)
    Next

    ' The count has no thousands separator (e.g. 1500 shows as "1500"). Monthly values use
    ' "#,##0", which rounds to whole units and groups digits by culture, e.g. 1234.6 shows as
    ' "1,235" with a comma separator.
    lblTotal.Text = Format(decTot(14), "###0").ToString

    lbl01.Text = Format(decTot(1), "#,##0").ToString
    lbl02.Text = Format(decTot(2), "#,##0").ToString
    lbl03.Text = Format(decTot(3), "#,##0").ToString
    lbl04.Text = Format(decTot(4), "#,##0").ToString
    lbl05.Text = Format(decTot(5), "#,##0").ToString
    lbl06.Text = Format(decTot(6), "#,##0").ToString
    lbl07.Text = Format(decTot(7), "#,##0").ToString
    lbl08.Text = Format(decTot(8), "#,##0").ToString
    lbl09.Text = Format(decTot(9), "#,##0").ToString
    lbl10.Text = Format(decTot(10), "#,##0").ToString
    lbl11.Text = Format(decTot(11), "#,##0").ToString
    lbl12.Text = Format(decTot(12), "#,##0").ToString
    lblAnual.Text = Format(decTot(13), "#,##0").ToString

  End Sub

  ''' <summary>
  ''' Blanks every total label without touching decTot.
  ''' </summary>
  Private Sub Inicializa_Totales()
    lblTotal.Text = ""

    lbl01.Text = ""
    lbl02.Text = ""
    lbl03.Text = ""
    lbl04.Text = ""
    lbl05.Text = ""
    lbl06.Text = ""
    lbl07.Text = ""
    lbl08.Text = ""
    lbl09.Text = ""
    lbl10.Text = ""
    lbl11.Text = ""
    lbl12.Text = ""

    lblAnual.Text = ""

  End Sub

  ''' <summary>
  ''' Conditions are appended in a fixed order. The age and date ranges are always appended, and the
  ''' name condition comes last. Example: key A12 with sex index 1 gives "(aCer = 'A12') AND (aSex =
  ''' '0') AND (aEda &gt;= '0' AND aEda &lt;= '80') AND (aFea &gt;= '…' AND aFea &lt;= '…')".
  ''' </summary>
  Private Sub Asigna_strFiltro()
    strFiltro = ""
    ' Each test reads the control directly, while the fragment text comes from the last
    ' Asigna_Filtros call, so the two must run in that order.
    If txtClaveCer.Text <> "" Then
      If strFiltro = "" Then
        strFiltro = strFilCer
      Else
        strFiltro = strFiltro + " AND " + strFilCer
      End If
    End If
    If cmbSexo.SelectedIndex <> 0 Then
      If strFiltro = "" Then
        strFiltro = strFilSexo
      Else
        strFiltro = strFiltro + " AND " + strFilSexo
      End If
    End If
    If cmbEdoCivil.SelectedIndex <> 0 Then
      If strFiltro = "" Then
        strFiltro = strFilEdoCivil
      Else
        strFiltro = strFiltro + " AND " + strFilEdoCivil
      End If
    End If
    If cmbVerif.SelectedIndex <> 0 Then
      If strFiltro = "" Then
        strFiltro = strFilVerif
      Else
        strFiltro = strFiltro + " AND " + strFilVerif
      End If
    End If
    If cmbDia.SelectedIndex <> 0 Then
      If strFiltro = "" Then
        strFiltro = strFilDia
      Else
        strFiltro = strFiltro + " AND " + strFilDia
      End If
    End If
    If cmbMes.SelectedIndex <> 0 Then
      If strFiltro = "" Then
        strFiltro = strFilMes
      Else
        strFiltro = strFiltro + " AND " + strFilMes
      End If
    End If
    If ctxtClaveGrupo.Text <> "" Then
      If strFiltro = "" Then
        strFiltro = strFilGrupo
      Else
        strFiltro = strFiltro + " AND " + strFilGrupo
      End If
    End If
    If ctxtClaveCiudad.Text <> "" Then
      If strFiltro = "" Then
        strFiltro = strFilCiudad
      Else
        strFiltro = strFiltro + " AND " + strFilCiudad
      End If
    End If
    If ctxtClaveEstado.Text <> "" Then
      If strFiltro = "" Then
        strFiltro = strFilEstado
      Else
        strFiltro = strFiltro + " AND " + strFilEstado
      End If
    End If
    ' strFiltro is never empty after this point, because the age and date ranges are always
    ' included.
    If strFiltro = "" Then
      strFiltro = strFilRangoEdad + " AND " + strFilRangoFechas
    Else
      strFiltro = strFiltro + " AND " + strFilRangoEdad + " AND " + strFilRangoFechas
    End If
    If txtNombre.Text <> "" Then
      If strFiltro = "" Then
        strFiltro = strFilNom
      Else
        strFiltro = strFiltro + " AND " + strFilNom
      End If
    End If

  End Sub

  Private Sub Asigna_Filtros()

    ' Every fragment is rebuilt on every pass, whether or not its filter is active.
    ' Asigna_strFiltro decides which ones are used.
    strFilCer = "(aCer = " + PreparaStr(txtClaveCer.Text) + ")"

    ' Age bounds are passed through PreparaStr, so they appear as quoted literals, e.g. (aEda >=
    ' '0' AND aEda <= '80').
    strFilRangoEdad = "(aEda >= " + PreparaStr(nupMin.Value.ToString()) + " AND " _
    + "aEda <= " + PreparaStr(nupMax.Value.ToString()) + ")"

    strFilDia = "(aDiaNac = " + PreparaStr(cmbDia.Text) + ")"
    strFilMes = "(aMesNac = " + PreparaStr(cmbMes.Text) + ")"
    ' Index 0 leaves strFilSexo holding its previous text. That is harmless because
    ' Asigna_strFiltro skips the fragment at index 0. The same holds for marital status and
    ' verification.
    Select Case cmbSexo.SelectedIndex
      Case 0
      Case 1
        strFilSexo = "(aSex = " + PreparaStr("0") + ")"
      Case 2
        strFilSexo = "(aSex = " + PreparaStr("1") + ")"
    End Select

    Select Case cmbEdoCivil.SelectedIndex
      Case 0
      Case 1
        ' Combo positions 1 to 6 map to aEci codes 0 to 5, one less than the index.
        strFilEdoCivil = "(aEci = " + PreparaStr("0") + ")" ' Soltero
      Case 2
        strFilEdoCivil = "(aEci = " + PreparaStr("1") + ")" ' Casado
      Case 3
        strFilEdoCivil = "(aEci = " + PreparaStr("2") + ")" ' Viudo
      Case 4
        strFilEdoCivil = "(aEci = " + PreparaStr("3") + ")" ' Divorciado
      Case 5
        strFilEdoCivil = "(aEci = " + PreparaStr("4") + ")" ' Unión libre
      Case 6
        strFilEdoCivil = "(aEci = " + PreparaStr("5") + ")"
    End Select

    Select Case cmbVerif.SelectedIndex
      Case 0
      Case 1
        ' Verification maps in reverse order: index 1 filters aSta 1 and index 2 filters aSta 0.
        strFilVerif = "(aSta = " + PreparaStr("1") + ")" ' Validados
      Case 2
        strFilVerif = "(aSta = " + PreparaStr("0") + ")" ' No verificados
    End Select

    ' These yyyyMMdd strings are stored in fields only. The row filter below uses the culture's
    ' short date format instead.
    strFecha1 = Format(dtpFecha1.Value.Date, "yyyyMMdd")
    strFecha2 = Format(dtpFecha2.Value.Date, "yyyyMMdd")

    strFilRangoFechas = "(aFea >= " + PreparaStr(dtpFecha1.Value.ToShortDateString) + " AND " _
    + "aFea <= " + PreparaStr(dtpFecha2.Value.ToShortDateString) + ")"

    ' The appended * makes each of these a starts-with match on the text returned by Texto_Like.
    ' PreparaStr then quotes the whole pattern.
    strFilGrupo = "(aGpo LIKE " + PreparaStr(Texto_Like(ctxtClaveGrupo.Text) + "*") + ")"
    strFilCiudad = "(aCci LIKE " + PreparaStr(Texto_Like(ctxtClaveCiudad.Text) + "*") + ")"
    strFilEstado = "(aCed LIKE " + PreparaStr(Texto_Like(ctxtClaveEstado.Text) + "*") + ")"
    strFilNom = "(aNom LIKE " + PreparaStr(Texto_Like(txtNombre.Text) + "*") + ")"


  End Sub


  Private Sub Leer_Grupo()
    ' Manda exhibir los registros a leer cada registro
    Try
      cnnBDCer.ConnectionString = modstrcnnBDCer
      cnnBDCer.Open()
      ' The key is sent as a parameter rather than concatenated into the SQL. The description is
      ' read from the second column (ordinal 1) of the first matching row.
      strGrupos = "SELECT * FROM CerGrupo WHERE CerGrupo_ClaveGrupo = @Clave"
      cmdGrupos = New SqlCommand(strGrupos, cnnBDCer)
      cmdGrupos.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveGrupo.Text))
      dapGrupos.SelectCommand = New SqlCommand(strGrupos, cnnBDCer)
      darGrupos = cmdGrupos.ExecuteReader()
      If darGrupos.HasRows = True Then
        If darGrupos.Read() = True Then
          Try
            ' If reading that column fails, for example because it is NULL, the key is cleared as
            ' well. Clearing it fires ctxtClaveGrupo_TextChanged, which re-filters and blanks the
            ' label.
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
      ' The reader is closed before the shared connection is closed and disposed. A new reader can
      ' only run on this connection once the previous one is closed.
      If Not darGrupos Is Nothing Then darGrupos.Close()
      cnnBDCer.Close()
      cnnBDCer.Dispose()
    End Try

  End Sub

  Private Sub Leer_Ciudad()
    ' Manda exhibir los registros a leer cada registro
    Try
      cnnBDCer.ConnectionString = modstrcnnBDCer
      cnnBDCer.Open()
      strCiudades = "SELECT * FROM CerCiudad WHERE CerCiudad_ClaveCiudad = @Clave"
      cmdCiudades = New SqlCommand(strCiudades, cnnBDCer)
      cmdCiudades.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveCiudad.Text))
      dapCiudades.SelectCommand = New SqlCommand(strCiudades, cnnBDCer)
      darCiudades = cmdCiudades.ExecuteReader()
      If darCiudades.HasRows = True Then
        If darCiudades.Read() = True Then
          Try
            ' Unlike Leer_Grupo, a failed read here clears only the label and keeps the typed city
            ' key, so the filter stays active.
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

  Private Sub Leer_Estado()
    ' Manda exhibir los registros a leer cada registro
    Try
      cnnBDCer.ConnectionString = modstrcnnBDCer
      cnnBDCer.Open()
      strEstados = "SELECT * FROM CerEstado WHERE CerEstado_ClaveEstado = @Clave"
      cmdEstados = New SqlCommand(strEstados, cnnBDCer)
      cmdEstados.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveEstado.Text))
      dapEstados.SelectCommand = New SqlCommand(strEstados, cnnBDCer)
      darEstados = cmdEstados.ExecuteReader()
      If darEstados.HasRows = True Then
        If darEstados.Read() = True Then
          Try
            ' A failed read clears only the state label; the state key and its filter remain.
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

  Private Sub Leer_Cliente()
    ' Manda exhibir los registros a leer cada registro
    Try
      cnnBDCer.ConnectionString = modstrcnnBDCer
      cnnBDCer.Open()
      strClientes = "SELECT * FROM CerClientes WHERE CerClientes_ClaveCer = @Clave"
      cmdClientes = New SqlCommand(strClientes, cnnBDCer)
      cmdClientes.Parameters.AddWithValue("@Clave", ValorParametro(txtClaveCer.Text))
      dapClientes.SelectCommand = New SqlCommand(strClientes, cnnBDCer)
      darClientes = cmdClientes.ExecuteReader()
      If darClientes.HasRows = True Then
        If darClientes.Read() = True Then
          Try
            ' The name comes from the second column of CerClientes for the given key. When no row
            ' matches, lblCliente keeps its previous text.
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

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        ' The name filter is a starts-with LIKE on aNom and is appended after every other
        ' condition.
        Procesa_grid()
    End Sub


End Class
