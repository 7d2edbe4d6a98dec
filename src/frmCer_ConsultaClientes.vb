' A Windows Forms lookup screen that loads every row of the vwCerCliente view into memory once,
' then narrows what the grid shows by rebuilding a DataView RowFilter each time a filter control
' changes. Each change handler calls Procesa_grid, which runs Asigna_Filtros to build one
' expression fragment per criterion, Asigna_strFiltro to join the active fragments with AND,
' applies the result, recounts matching rows and rebinds the grid. The date pickers are bounded by
' the earliest and latest CerClientes registration dates, and group, city and state keys can be
' picked from lookup dialogs whose descriptions are read with parameterized queries.
' Double-clicking a row or using the insert button stores its aCer key in modClaveCer and closes
' the form, while printing hands the current view to a report form and logs the action.
Option Strict Off
Option Explicit On

Imports System.Data.sqlClient
Imports ControlTextBoxString

''' <summary>
''' Inputs and results cross the form boundary through module-level variables (modClaveCer,
''' modClaveGrupo, modClaveCiudad, modClaveEstado, modStrSort, modRep, modDataView, modFec1,
''' modFec2, modstrcnnBDCer) instead of properties. A caller therefore reads modClaveCer after the
''' form closes, and an empty value means no row was chosen, because Load clears it and only
''' Asigna_campos sets it.
''' </summary>
Public Class frmCer_ConsultaClientes

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#Region "Declaraciones"

    Private claExhibeLogo As New claseExhibeLogo
    ''' <summary>
    ''' Shared by Exhibe_grid and the three Leer_ methods. Each of them closes and disposes it in
    ''' Finally, so every user assigns ConnectionString again before calling Open.
    ''' </summary>
    Private cnnBDCer As New SqlConnection          'Objeto conexion.
    Private dapCliente As New SqlDataAdapter

    ''' <summary>
    ''' Filled once in Exhibe_grid and disposed there, but its table stays in use through datCliente
    ''' and davCliente.
    ''' </summary>
    Private dasCliente As New DataSet
    Private cmdCliente As New SqlCommand           'Objeto comando.
    Private strCliente As String                   'Almacena string sql.
    ''' <summary>
    ''' Becomes the DefaultView of datCliente after loading. Every RowFilter change, the grid
    ''' binding, Asigna_campos and printing all work on this one view.
    ''' </summary>
    Private davCliente As New DataView
    ''' <summary>
    ''' Holds every loaded row regardless of the filter; Ejecuta_Proceso uses it for the empty-table
    ''' checks and for Compute counts.
    ''' </summary>
    Private datCliente As New DataTable

    Private dapGrupos As New SqlDataAdapter        'Objeto adaptador de datos.
    Private darGrupos As SqlDataReader             'Objeto lector de datos.
    Private cmdGrupos As New SqlCommand            'Objeto comando.
    Private strGrupos As String                    'Almacena string sql.

    Private dapCiudades As New SqlDataAdapter      'Objeto adaptador de datos.
    Private darCiudades As SqlDataReader           'Objeto lector de datos.
    Private cmdCiudades As New SqlCommand          'Objeto comando.
    Private strCiudades As String                  'Almacena string sql.

    Private dapEstados As New SqlDataAdapter       'Objeto adaptador de datos.
    Private darEstados As SqlDataReader            'Objeto lector de datos.
    Private cmdEstados As New SqlCommand           'Objeto comando.
    Private strEstados As String                   'Almacena string sql.


    ''' <summary>
    ''' Created once with this form and shown again with ShowDialog on each print, so the same
    ''' instance is reused.
    ''' </summary>
    Private frmImpCliente As New frmCer_ImpReportes
    ''' <summary>
    ''' A separate connection used only by Limite_Fechas to read the date bounds.
    ''' </summary>
    Private cnnBDCerFec As New SqlConnection       'Para cursor de fechas.
    Private cmdCer As SqlCommand                   'Para cursor de fechas
    Private strCer As String                       'Para cursor de fechas

    ''' <summary>
    ''' Earliest and latest registration dates, or Today when a query fails; they become the bounds
    ''' of both date pickers.
    ''' </summary>
    Private datFecha1 As Date
    Private datFecha2 As Date


    Private claRegSeg As New claseRegistraSeguridad

    ''' <summary>
    ''' The complete filter expression built by Asigna_strFiltro. It is used both as the view's
    ''' RowFilter and as the filter argument of DataTable.Compute, so the grid and the total always
    ''' agree.
    ''' </summary>
    Private strFiltro As String
    Private strFilRangoEdad As String
    Private strFilRangoFechas As String
    ''' <summary>
    ''' The type, sex, civil status and verification fragments are written only when their combo is
    ''' past index 0, so at index 0 they keep an older value. This does no harm, because
    ''' Asigna_strFiltro leaves them out whenever their index is 0.
    ''' </summary>
    Private strFilTipo As String
    Private strFilSexo As String
    Private strFilEdoCivil As String
    Private strFilVerif As String
    Private strFilGrupo As String
    Private strFilCiudad As String
    Private strFilEstado As String
    Private strFilDia As String
    Private strFilMes As String
    Private strFecha1 As String
    Private strFecha2 As String
    Private strFilNom As String
#End Region


#Region "Inicia forma"

    'Al cargar la forma.
    Private Sub frmCer_ConsultaClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '----------------------------------------------------------------------------------------------------
        'Exhibe logo de la empresa.
        '----------------------------------------------------------------------------------------------------
        claExhibeLogo.clase_ExhibeLogo()
        ' Further down, Inicializar_Campos runs before Exhibe_grid, so any change events it raises
        ' call Procesa_grid while datCliente is still the empty initial table. The Rows.Count
        ' guards in Ejecuta_Proceso keep that pass from filtering, and it leaves lblTotal blank.
        PicLogo.Image = claExhibeLogo.clase_imgLogo


        '----------------------------------------------------------------------------------------------------
        'Inicializa la clave de certificado seleccionada.
        '----------------------------------------------------------------------------------------------------
        modClaveCer = ""


        '----------------------------------------------------------------------------------------------------
        'Inicializa campos.
        '----------------------------------------------------------------------------------------------------
        Inicializar_Campos()


        '----------------------------------------------------------------------------------------------------
        'Exhibe datos en grid.
        '----------------------------------------------------------------------------------------------------
        Exhibe_grid()


        '----------------------------------------------------------------------------------------------------
        'Asigna tool tips.
        '----------------------------------------------------------------------------------------------------
        Tool_tips()


        '----------------------------------------------------------------------------------------------------
        'No hay columna activa para sort.
        '----------------------------------------------------------------------------------------------------
        modStrSort = ""

        'Selecciona clientes: certificados.
        cmbTipo.SelectedIndex = 2
        ' Setting SelectedIndex to 2 raises SelectedIndexChanged, which rebuilds strFiltro with
        ' "(aCtp = '1')" and refilters the now-loaded data. Disabling the combo fixes the form to
        ' that client type, and "show all" does not reset it.
        cmbTipo.Text = CType(cmbTipo.SelectedItem(), String)
        cmbTipo.Enabled = False

        'Asigna filtro.
        If datCliente.Rows.Count <> 0 Then
            ' This reapplies the filter the type change just built, under the same empty-table
            ' guard used in Ejecuta_Proceso.
            davCliente.RowFilter = strFiltro
        End If


        '----------------------------------------------------------------------------------------------------
        'Asigna foco.
        '----------------------------------------------------------------------------------------------------
        cmbTipo.Focus()
        ' txtNombre ends up with the focus because it is focused last, so the user can type a name
        ' filter at once.
        txtNombre.Focus()
    End Sub


    'Tipo de cliente.
    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged

        ' Every filter handler follows this pattern: any single change rebuilds the whole
        ' expression from the current state of all controls, not just from the control that
        ' changed.
        Procesa_grid()
    End Sub


    'Edad mínima.
    Private Sub nupMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nupMin.ValueChanged

        ' Nothing keeps the minimum below the maximum. With a minimum of 50 and a maximum of 30,
        ' the fragment becomes "(aEda >= '50' AND aEda <= '30')" and the grid empties.
        Procesa_grid()
    End Sub


    'Edad máxima.
    Private Sub nupMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nupMax.ValueChanged

        Procesa_grid()
    End Sub


    'Sexo.
    Private Sub cmbSexo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSexo.SelectedIndexChanged

        Procesa_grid()
    End Sub


    'Estado civil.
    Private Sub cmbEdoCivil_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEdoCivil.SelectedIndexChanged

        Procesa_grid()
    End Sub


    'Datos verificados.
    Private Sub cmbVerif_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVerif.SelectedIndexChanged

        Procesa_grid()
    End Sub


    'Dia de nacimiento de los clientes.
    Private Sub cmbDia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDia.SelectedIndexChanged

        Procesa_grid()
    End Sub


    'Mes o nacimiento.
    Private Sub cmbMes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMes.SelectedIndexChanged

        Procesa_grid()
    End Sub


    'Antigüedad inicial de los Certificados en la BD.
    Private Sub dtpFecha1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFecha1.ValueChanged

        ' Limite_Fechas also raises this event when it assigns bounds and text, which causes extra
        ' refilter passes during initialization.
        Procesa_grid()
    End Sub


    'Antigüedad final de los Certificados en la BD.
    Private Sub dtpFecha2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFecha2.ValueChanged

        Procesa_grid()
    End Sub


    'Grupo de suscripción.
    Private Sub ctxtClaveGrupo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxtClaveGrupo.TextChanged

        ' This fires on every keystroke, and each keystroke refilters in memory. Typing a key by
        ' hand does not look up its description; only the right-click picker calls Leer_Grupo, so
        ' here the label is only cleared when the box becomes empty.
        Procesa_grid()


        'Borra descripción de la clave.
        If Len(ctxtClaveGrupo.Text) = 0 Then
            Me.lblGrupo.Text = ""
        End If
    End Sub


    'Ciudad.
    Private Sub ctxtClaveCiudad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxtClaveCiudad.TextChanged

        ' Same per-keystroke refilter as the group key; lblCiudad is filled only through the
        ' picker and cleared here when the box is emptied.
        Procesa_grid()


        'Borra descripción de la clave.
        If Len(ctxtClaveCiudad.Text) = 0 Then
            Me.lblCiudad.Text = ""
        End If
    End Sub


    'Estado.
    Private Sub ctxtClaveEstado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxtClaveEstado.TextChanged

        ' Same per-keystroke refilter as the group key; lblEstado is filled only through the
        ' picker and cleared here when the box is emptied.
        Procesa_grid()


        'Borra descripción de la clave.
        If Len(ctxtClaveEstado.Text) = 0 Then
            Me.lblEstado.Text = ""
        End If
    End Sub


    'Forma a llamar por Clic derecho del mouse.
    Private Sub cmnConGpo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnConGpo.Click
        ' The lookup dialog returns its choice through modClaveGrupo instead of a property, so
        ' that variable must be read after ShowDialog returns.
        Dim frmCer_ConsultaGrupos As New frmCer_ConsultaGrupos

        frmCer_ConsultaGrupos.ShowDialog()
        ' An empty modClaveGrupo leaves the current key and label as they are.
        If modClaveGrupo = "" Then
            ctxtClaveGrupo.Focus()
        Else
            ' Leer_Grupo reads its key from ctxtClaveGrupo.Text, so this assignment must come
            ' before the lookup. The assignment also raises TextChanged, which already refilters;
            ' the Procesa_grid call at the end then runs a second pass.
            Me.ctxtClaveGrupo.Text = modClaveGrupo


            'Lee tabla de grupos para tener la descripción del grupo.
            Leer_Grupo()
            ctxtClaveGrupo.Focus()
            ctxtClaveGrupo.SelectAll()
        End If


        'Procesa datos.
        Procesa_grid()
    End Sub


    'Forma a llamar por Clic derecho del mouse.
    Private Sub cmnuConCiu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuConCiu.Click
        ' Same flow as the group picker: the result arrives in modClaveCiudad, and the key is
        ' placed in the text box before Leer_Ciudad reads it.
        Dim frmCer_ConsultaCiudades As New frmCer_ConsultaCiudades

        frmCer_ConsultaCiudades.ShowDialog()
        If modClaveCiudad = "" Then
            ctxtClaveCiudad.Focus()
        Else
            Me.ctxtClaveCiudad.Text = modClaveCiudad


            'Lee tabla de ciudades para obtener la descripción de la Ciudad.
            Leer_Ciudad()
            ctxtClaveCiudad.Focus()
            ctxtClaveCiudad.SelectAll()
        End If


        'Procesa datos.
        Procesa_grid()
    End Sub


    'Forma a llamar por Clic derecho del mouse.
    Private Sub cmnConEdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnConEdo.Click
        ' Same flow as the group picker: the result arrives in modClaveEstado, and the key is
        ' placed in the text box before Leer_Estado reads it.
        Dim frmCer_ConsultaEstados As New frmCer_ConsultaEstados

        frmCer_ConsultaEstados.ShowDialog()
        If modClaveEstado = "" Then
            ctxtClaveEstado.Focus()
        Else
            Me.ctxtClaveEstado.Text = modClaveEstado


            'Lee tabla de estados para obtener la descripción del estado.
            Leer_Estado()
            ctxtClaveEstado.Focus()
            ctxtClaveEstado.SelectAll()
        End If


        'Procesa datos.
        Procesa_grid()
    End Sub

#End Region


#Region "Botones"

    'Botones de la forma.
    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick

        ' Actions are chosen by position in the Buttons collection, so reordering the toolbar
        ' changes which action runs. Positions other than 2, 4 and 6 do nothing.
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)

            Case 2  'Exhibe todo.
                ' "Show all" requeries the date bounds and resets every filter except the fixed
                ' client type. Each reset may refilter on its own, and one explicit Procesa_grid
                ' follows.
                Cursor.Current = Cursors.WaitCursor

                'Inicializa campos.
                Inicializar_Campos()

                'Procesa grid.
                Procesa_grid()

                Cursor.Current = Cursors.Default


            Case 4  'Insertar.
                ' If reading the current row throws, for example when the view is empty, Close is
                ' skipped and the form stays open with no message.
                Try
                    Asigna_campos()
                    Me.Close()
                Catch ex As Exception

                End Try


            Case 6  'Imprime datos.
                Try
                    ' modRep and modDataView are shared variables read by frmImpCliente. The view
                    ' handed over is the filtered and sorted davCliente, not the full table.
                    modRep = 7
                    modDataView = davCliente
                    frmImpCliente.ShowDialog()


                    '----------------------------------------------------------------------------------------------------
                    'Registra seguridad: Imprimir.
                    '----------------------------------------------------------------------------------------------------
                    strTipo = "R"
                    ' Registra_seguridad reads strTipo and strActividad, so both must be set
                    ' before the call. It runs only after the report dialog closes, and any
                    ' exception in this block silently skips the log entry.
                    strActividad = "Reporte: Catálogo de Certificados"
                    Registra_seguridad()
                Catch ex As Exception

                End Try


        End Select
    End Sub


    'Selecciona renglón del grid.
    Private Sub grdCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCliente.Click
        ' The guard rejects index -1 and an empty bound list before highlighting the clicked row.
        If grdCliente.CurrentRowIndex <> -1 AndAlso grdCliente.BindingContext(grdCliente.DataSource).Count > 0 Then
            grdCliente.Select(grdCliente.CurrentRowIndex)
        End If
    End Sub


    'Selecciona renglón de clientes con doble click.
    Private Sub grdCliente_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCliente.DoubleClick
        ' The same guard keeps Asigna_campos from indexing the view at -1 or in an empty list
        ' before the key is stored and the form closes.
        If grdCliente.CurrentRowIndex <> -1 AndAlso grdCliente.BindingContext(grdCliente.DataSource).Count > 0 Then
            Asigna_campos()

            Me.Close()
        End If
    End Sub
#End Region


#Region "Procedimientos y Funciones"

    'Ejecuta consulta y exhibe datos Certificados en grid.
    Private Sub Procesa_grid()

        '----------------------------------------------------------------------------------------------------
        'Ejecuta consulta.
        '----------------------------------------------------------------------------------------------------
        Ejecuta_Proceso()


        '----------------------------------------------------------------------------------------------------
        'Exhibe datos en grid.
        '----------------------------------------------------------------------------------------------------
        grdCliente.DataSource = Nothing
        ' Clearing DataSource first makes the grid bind afresh to the same view, so it picks up
        ' the new RowFilter instead of treating the source as unchanged.
        grdCliente.DataSource = davCliente
        If grdCliente.CurrentRowIndex <> -1 AndAlso grdCliente.BindingContext(grdCliente.DataSource).Count > 0 Then
            ' Highlights the first visible row when the filtered view is not empty.
            grdCliente.Select(0)
        End If
    End Sub


    'Ejecuta consulta.
    Private Sub Ejecuta_Proceso()

        '----------------------------------------------------------------------------------------------------
        'Asigna filtros.
        '----------------------------------------------------------------------------------------------------
        Asigna_Filtros()


        '----------------------------------------------------------------------------------------------------
        'Asigna string del filtro.
        '----------------------------------------------------------------------------------------------------
        Asigna_strFiltro()


        '----------------------------------------------------------------------------------------------------
        'Asigna filtro, si hay registros.
        '----------------------------------------------------------------------------------------------------
        If datCliente.Rows.Count <> 0 Then

            'Asigna filtro.
            davCliente.RowFilter = strFiltro
        End If


        '----------------------------------------------------------------------------------------------------
        'Obtiene cantidad de registros desde la tabla.
        '   -No confunde con cantidad de registros de la cláusula Select.
        '----------------------------------------------------------------------------------------------------
        If datCliente.Rows.Count <> 0 Then
            ' Compute counts the rows of the whole table that match the same expression, without
            ' going through the view. For example, with the fixed type filter alone and 120 rows
            ' having aCtp '1', lblTotal shows 120.
            Try
                lblTotal.Text = CType(datCliente.Compute("COUNT(aCer)", strFiltro), String)
                ' The "###0" format has no thousands separator, so 1500 displays as "1500". The
                ' empty Catch leaves the previous total on screen if the count or the conversion
                ' fails.
                lblTotal.Text = Format(CInt(lblTotal.Text), "###0")
            Catch ex As Exception

            End Try
        Else
            ' An empty table shows a blank total rather than 0.
            lblTotal.Text = ""
        End If


        '----------------------------------------------------------------------------------------------------
        'Carga fechas de filtros.
        '----------------------------------------------------------------------------------------------------
        modFec1 = Mid(dtpFecha1.Text, 1, 10)
        ' Publishes the first 10 characters of each picker's displayed text for other forms, so a
        ' date shown in a longer format is cut to 10 characters.
        modFec2 = Mid(dtpFecha2.Text, 1, 10)
    End Sub


    'Asigna filtro a DataView.
    Private Sub Asigna_strFiltro()

        '----------------------------------------------------------------------------------------------------
        'Los filtros los guarda en su respectivas variables.
        '----------------------------------------------------------------------------------------------------


        strFiltro = ""


        '----------------------------------------------------------------------------------------------------
        'Tipo de cliente.
        '----------------------------------------------------------------------------------------------------
        If cmbTipo.SelectedIndex <> 0 Then
            ' Each optional criterion is appended only when its combo is past index 0 or its text
            ' box is not empty. The empty check avoids a leading " AND ". For example, sex index 1
            ' with the fixed type gives "(aCtp = '1') AND (aCsx = '0')" followed by the ranges.
            If strFiltro = "" Then
                strFiltro = strFilTipo
            Else
                strFiltro = strFiltro & " AND " & strFilTipo
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Sexo.
        '----------------------------------------------------------------------------------------------------
        If cmbSexo.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilSexo
            Else
                strFiltro = strFiltro & " AND " & strFilSexo
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Día de nacimiento.
        '----------------------------------------------------------------------------------------------------
        If cmbDia.SelectedIndex <> 0 Then
            ' Index 0 of the day and month combos means any value; otherwise the combo's text is
            ' compared as a quoted literal.
            If strFiltro = "" Then
                strFiltro = strFilDia
            Else
                strFiltro = strFiltro & " AND " & strFilDia
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Mes de nacimiento.
        '----------------------------------------------------------------------------------------------------
        If cmbMes.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilMes
            Else
                strFiltro = strFiltro & " AND " & strFilMes
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Estado civil.
        '----------------------------------------------------------------------------------------------------
        If cmbEdoCivil.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilEdoCivil
            Else
                strFiltro = strFiltro & " AND " & strFilEdoCivil
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Datos verificados.
        '----------------------------------------------------------------------------------------------------
        If cmbVerif.SelectedIndex <> 0 Then
            If strFiltro = "" Then
                strFiltro = strFilVerif
            Else
                strFiltro = strFiltro & " AND " & strFilVerif
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Grupo de suscripción.
        '----------------------------------------------------------------------------------------------------
        If ctxtClaveGrupo.Text <> "" Then
            ' Group, city and state use the prefix LIKE fragments from Asigna_Filtros. A trailing
            ' * follows the text returned by Texto_Like, so a partial key matches every key that
            ' starts with it.
            If strFiltro = "" Then
                strFiltro = strFilGrupo
            Else
                strFiltro = strFiltro & " AND " & strFilGrupo
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Ciudad.
        '----------------------------------------------------------------------------------------------------
        If ctxtClaveCiudad.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilCiudad
            Else
                strFiltro = strFiltro & " AND " & strFilCiudad
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Estado.
        '----------------------------------------------------------------------------------------------------
        If ctxtClaveEstado.Text <> "" Then
            If strFiltro = "" Then
                strFiltro = strFilEstado
            Else
                strFiltro = strFiltro & " AND " & strFilEstado
            End If
        End If


        '----------------------------------------------------------------------------------------------------
        'Rango de edad.
        '----------------------------------------------------------------------------------------------------
        If strFiltro = "" Then
            ' The age and registration-date ranges are always appended, so strFiltro is never
            ' empty from here on. With the defaults, rows outside ages 0 to 80 or outside the
            ' loaded date span stay hidden.
            strFiltro = strFilRangoEdad & " AND " & strFilRangoFechas
        Else
            strFiltro = strFiltro & " AND " & strFilRangoEdad & " AND " & strFilRangoFechas
        End If


        '----------------------------------------------------------------------------------------------------
        'Nombre.
        '----------------------------------------------------------------------------------------------------
        If txtNombre.Text <> "" Then
            ' The name filter is appended last, as a prefix LIKE on aNom.
            If strFiltro = "" Then
                strFiltro = strFilNom
            Else
                strFiltro = strFiltro & " AND " & strFilNom
            End If
        End If
    End Sub


    'Asigna filtros con su respectivo string.
    Private Sub Asigna_Filtros()

        '----------------------------------------------------------------------------------------------------
        'Tipo de cliente.
        '----------------------------------------------------------------------------------------------------
        Select Case cmbTipo.SelectedIndex
            ' Index 0 means all types and writes nothing; index 1 maps to aCtp '0' and index 2 to
            ' aCtp '1'. PreparaStr writes every value as a quoted literal.
            Case 0
                'Todos.
            Case 1
                strFilTipo = "(aCtp = " & PreparaStr("0") & ")"

            Case 2
                strFilTipo = "(aCtp = " & PreparaStr("1") & ")"

        End Select


        '----------------------------------------------------------------------------------------------------
        'Rango de edad.
        '----------------------------------------------------------------------------------------------------
        strFilRangoEdad = "(aEda >= " & PreparaStr(nupMin.Value.ToString) & " AND aEda <= " & PreparaStr(nupMax.Value.ToString) & ")"


        '----------------------------------------------------------------------------------------------------
        'Nacimiento, día.
        '----------------------------------------------------------------------------------------------------
        strFilDia = "(aDiaNac = " & PreparaStr(cmbDia.Text) & ")"


        '----------------------------------------------------------------------------------------------------
        'Nacimiento, mes.
        '----------------------------------------------------------------------------------------------------
        strFilMes = "(aMesNac = " & PreparaStr(cmbMes.Text) & ")"


        '----------------------------------------------------------------------------------------------------
        'Sexo.
        '----------------------------------------------------------------------------------------------------
        Select Case cmbSexo.SelectedIndex
            Case 0
                'Todos.
            Case 1
                ' Sex follows the same scheme: index 1 maps to aCsx '0' and index 2 maps to aCsx
                ' '1'.
                strFilSexo = "(aCsx = " & PreparaStr("0") & ")"

            Case 2
                strFilSexo = "(aCsx = " & PreparaStr("1") & ")"
        End Select


        '----------------------------------------------------------------------------------------------------
        'Edo.civil.
        '----------------------------------------------------------------------------------------------------
        Select Case cmbEdoCivil.SelectedIndex
            Case 0
                'Todos.
            Case 1
                ' Combo index n maps to aCec code n - 1 for indexes 1 through 6, so index 3 gives
                ' "(aCec = '2')". Any index above 6 keeps the previous fragment.
                strFilEdoCivil = "(aCec = " & PreparaStr("0") & ")"

            Case 2
                strFilEdoCivil = "(aCec = " & PreparaStr("1") & ")"

            Case 3
                strFilEdoCivil = "(aCec = " & PreparaStr("2") & ")"

            Case 4
                strFilEdoCivil = "(aCec = " & PreparaStr("3") & ")"

            Case 5
                strFilEdoCivil = "(aCec = " & PreparaStr("4") & ")"

            Case 6
                strFilEdoCivil = "(aCec = " & PreparaStr("5") & ")"

        End Select


        '----------------------------------------------------------------------------------------------------
        'Datos verificados.
        '----------------------------------------------------------------------------------------------------
        Select Case cmbVerif.SelectedIndex
            Case 0
                'Todos.
            Case 1
                ' The mapping runs in reverse order here: index 1 selects aSta '1' and index 2
                ' selects aSta '0'.
                strFilVerif = "(aSta = " & PreparaStr("1") & ")"

            Case 2
                strFilVerif = "(aSta = " & PreparaStr("0") & ")"
        End Select


        '----------------------------------------------------------------------------------------------------
        'Fechas.
        '----------------------------------------------------------------------------------------------------
        strFecha1 = Format(dtpFecha1.Value.Date, "yyyyMMdd")
        strFecha2 = Format(dtpFecha2.Value.Date, "yyyyMMdd")
        ' The range literals use ToShortDateString, so they follow the current culture's short
        ' date format, and the DataView expression parser has to read them back as dates.
        strFilRangoFechas = "(aFal >= " & PreparaStr(dtpFecha1.Value.ToShortDateString) & " AND aFal <= " & PreparaStr(dtpFecha2.Value.ToShortDateString) & ")"


        '----------------------------------------------------------------------------------------------------
        'Grupo de suscripción.
        '----------------------------------------------------------------------------------------------------
        strFilGrupo = "(aCgp LIKE " & PreparaStr(Texto_Like(ctxtClaveGrupo.Text) & "*") & ")"


        '----------------------------------------------------------------------------------------------------
        'Ciudad.
        '----------------------------------------------------------------------------------------------------
        strFilCiudad = "(aCcd LIKE " & PreparaStr(Texto_Like(ctxtClaveCiudad.Text) & "*") & ")"


        '----------------------------------------------------------------------------------------------------
        'Estado.
        '----------------------------------------------------------------------------------------------------
        strFilEstado = "(aCed LIKE " & PreparaStr(Texto_Like(ctxtClaveEstado.Text) & "*") & ")"


        '----------------------------------------------------------------------------------------------------
        'Nombre.
        '----------------------------------------------------------------------------------------------------
        strFilNom = "(aNom LIKE " & PreparaStr(Texto_Like(txtNombre.Text) & "*") & ")"
    End Sub


    'Asigna valores a varaible pública.
    Private Sub Asigna_campos()
        ' The grid is bound directly to davCliente, so its current row index addresses the same
        ' row in the filtered and sorted view. Trim removes any padding from the stored key.
        modClaveCer = davCliente(grdCliente.CurrentRowIndex).Item("aCer").ToString.Trim
    End Sub


    'Asigna tool tips.
    Private Sub Tool_tips()

        'Grid.
        ToolTip1.SetToolTip(Me.grdCliente, "Doble click en registro para insertar" & Chr(13) & "Click en columna para ordenar")
    End Sub


    'Exhibe datos en grid.
    Private Sub Exhibe_grid()
        ' This runs only from Load. The full view is read once, and all later filtering happens in
        ' memory without querying the database again.
        Try
            'Abre conexión.
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()


            'Obtiene datos.
            strCliente = "SELECT * FROM vwCerCliente ORDER BY aCer"
            ' The query selects every column and row of vwCerCliente ordered by aCer. That order
            ' holds until a column header click changes the sort.
            dapCliente.SelectCommand = New SqlCommand(strCliente, cnnBDCer)
            dasCliente = New DataSet
            ' The DataTable is named "grdCliente", and the same name is used to fetch it back from
            ' the DataSet.
            dapCliente.Fill(dasCliente, "grdCliente")


            'Obtiene la tabla del DataSet.
            datCliente = dasCliente.Tables("grdCliente")


            If Not dasCliente Is Nothing Then
                davCliente = New DataView

                'Llena el objeto tabla con los datos del DataSet.
                davCliente = dasCliente.Tables("grdCliente").DefaultView

                'Llena grid.
                grdCliente.DataSource = davCliente

                'Marca primer renglón en grid.
                If grdCliente.CurrentRowIndex <> -1 AndAlso grdCliente.BindingContext(grdCliente.DataSource).Count > 0 Then
                    grdCliente.Select(0)
                End If
            End If
        Catch ex As Exception
            ' Any load failure is reported with the legacy Err number and description. The grid
            ' then keeps whatever it was bound to before.
            MessageBox.Show("Error al exhibir grid: " & CStr(Err.Number) & " " & Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Disposing the adapter and the DataSet does not discard the table, which datCliente
            ' and davCliente still hold.
            dapCliente.Dispose()
            dasCliente.Dispose()
            'Cierra conexión.
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try
    End Sub


    'Inicializa campos de edición.
    Private Sub Inicializar_Campos()

        '----------------------------------------------------------------------------------------------------
        'Edad max, min.
        '----------------------------------------------------------------------------------------------------
        nupMin.Value = 0
        ' With the default age range of 0 to 80, a client aged 85 is hidden until the maximum is
        ' raised.
        nupMax.Value = 80


        '----------------------------------------------------------------------------------------------------
        'Sexo, Edo.civil.
        '----------------------------------------------------------------------------------------------------
        cmbSexo.SelectedIndex = 0
        ' Index 0 of each combo means no restriction, so Asigna_strFiltro drops that criterion.
        cmbEdoCivil.SelectedIndex = 0
        cmbVerif.SelectedIndex = 0


        '----------------------------------------------------------------------------------------------------
        'Dia, mes default.
        '----------------------------------------------------------------------------------------------------
        cmbDia.SelectedIndex = 0
        ' The day and month combos also return to "any".
        cmbMes.SelectedIndex = 0


        '----------------------------------------------------------------------------------------------------
        'fechas.
        '----------------------------------------------------------------------------------------------------
        Limite_Fechas()


        '----------------------------------------------------------------------------------------------------
        'Ciudad, Estado, Grupo.
        '----------------------------------------------------------------------------------------------------
        Me.ctxtClaveCiudad.Text = ""
        Me.lblCiudad.Text = ""
        Me.ctxtClaveEstado.Text = ""
        Me.lblEstado.Text = ""
        Me.ctxtClaveGrupo.Text = ""
        Me.lblGrupo.Text = ""


        '----------------------------------------------------------------------------------------------------
        'Nombre.
        '----------------------------------------------------------------------------------------------------
        Me.txtNombre.Text = ""
    End Sub


    'Limita antigüedad de Certificado.
    Private Sub Limite_Fechas()

        ' Any failure here, including a failed Open, is swallowed without a message, and the
        ' pickers keep their previous bounds.
        Try
            'Abre conexión.
            cnnBDCerFec.ConnectionString = modstrcnnBDCer
            cnnBDCerFec.Open()


            'Mínima fecha.
            strCer = "SELECT MIN(CerClientes_FecAlta) FROM CerClientes"
            cmdCer = New SqlCommand(strCer, cnnBDCerFec)
            Try
                ' On an empty CerClientes table MIN returns NULL, so ExecuteScalar gives DBNull.
                ' Converting that to Date throws, and the Catch falls back to Today.
                datFecha1 = cmdCer.ExecuteScalar
            Catch ex As Exception
                datFecha1 = Today

            End Try


            'Máxima fecha.
            strCer = "SELECT MAX(CerClientes_FecAlta) FROM CerClientes"
            cmdCer = New SqlCommand(strCer, cnnBDCerFec)
            Try
                datFecha2 = cmdCer.ExecuteScalar
            Catch ex As Exception
                datFecha2 = Today

            End Try


            'Asigna valores a controles.
            dtpFecha1.MinDate = datFecha1
            ' Both pickers share the same bounds, so each can only choose dates inside the
            ' registration span. Assigning bounds or Text can move Value and raise ValueChanged,
            ' which refilters.
            dtpFecha1.MaxDate = datFecha2

            dtpFecha2.MinDate = datFecha1
            dtpFecha2.MaxDate = datFecha2

            ' Picker 1 starts at the earliest registration date and picker 2 at the latest, so the
            ' initial date range covers the whole stored span.
            dtpFecha1.Text = datFecha1.ToShortDateString
            dtpFecha2.Text = datFecha2.ToShortDateString
        Catch ex As Exception
            'No exhibe msg.
        Finally
            ' cmdCer is still Nothing when Open fails on the first call, hence the check before
            ' Dispose.
            If Not cmdCer Is Nothing Then cmdCer.Dispose()
            cnnBDCerFec.Close()
            cnnBDCerFec.Dispose()
        End Try
    End Sub


    'Prepara string para su uso en Sql
    Private Function PreparaStr(ByVal strValor As String) As String

        ' A blank value becomes the unquoted word NULL. Any other value has its single quotes
        ' doubled and is then trimmed and quoted, so d'a becomes 'd''a'.
        If strValor.Trim = "" Then
            Return "NULL"
        Else
            strValor = Replace(strValor, "'", "''")
            Return "'" & strValor.Trim & "'"
        End If
    End Function


    'Prepara valor de parámetro para su uso en Sql
    Private Function ValorParametro(ByVal strValor As String) As Object

        ' A blank value sends DBNull, so the parameter carries SQL NULL instead of an empty
        ' string.
        If strValor.Trim = "" Then
            Return DBNull.Value
        Else
            Return strValor.Trim
        End If
    End Function

    'Lee grupo.
    Private Sub Leer_Grupo()
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            ' The key travels as the @Clave parameter, so quotes in the typed key cannot change
            ' the query text.
            strGrupos = "SELECT * FROM CerGrupo WHERE CerGrupo_ClaveGrupo = @Clave"
            cmdGrupos = New SqlCommand(strGrupos, cnnBDCer)
            cmdGrupos.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveGrupo.Text))

            dapGrupos.SelectCommand = New SqlCommand(strGrupos, cnnBDCer)
            darGrupos = cmdGrupos.ExecuteReader

            ' When no row matches, lblGrupo keeps its previous text; only the first matching row
            ' is read.
            If darGrupos.HasRows Then
                If darGrupos.Read Then
                    ' The second column is taken as the description. If GetString fails, for
                    ' example on a NULL value, both the key and the label are cleared. Clearing
                    ' the key raises TextChanged and refilters.
                    Try
                        'Asigna el grupo.
                        lblGrupo.Text = darGrupos.GetString(1).Trim
                    Catch ex As Exception
                        ctxtClaveGrupo.Text = ""
                        lblGrupo.Text = ""
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Connection or query errors are shown with the exception text, and Finally still
            ' releases the reader and the connection.
            MessageBox.Show(ex.Message.ToString)
        Finally
            ' cmdGrupos is never Nothing here, because the field starts as a new SqlCommand.
            cmdGrupos.Dispose()
            dapGrupos.Dispose()
            If Not darGrupos Is Nothing Then darGrupos.Close()

            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try
    End Sub

    'Lee ciudad.
    Private Sub Leer_Ciudad()
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strCiudades = "SELECT * FROM CerCiudad WHERE CerCiudad_ClaveCiudad = @Clave"
            cmdCiudades = New SqlCommand(strCiudades, cnnBDCer)
            cmdCiudades.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveCiudad.Text))

            dapCiudades.SelectCommand = New SqlCommand(strCiudades, cnnBDCer)
            darCiudades = cmdCiudades.ExecuteReader

            If darCiudades.HasRows Then
                If darCiudades.Read Then
                    Try
                        'Asigna la ciudad.
                        lblCiudad.Text = darCiudades.GetString(1).Trim
                    Catch ex As Exception
                        ' Unlike Leer_Grupo, a failure while reading the description clears only
                        ' the label and keeps the typed city key.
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


    'Lee estado.
    Private Sub Leer_Estado()
        ' This follows the same steps as Leer_Ciudad against CerEstado. A failed read clears only
        ' lblEstado and keeps the key.
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strEstados = "SELECT * FROM CerEstado WHERE CerEstado_ClaveEstado = @Clave"
            cmdEstados = New SqlCommand(strEstados, cnnBDCer)
            cmdEstados.Parameters.AddWithValue("@Clave", ValorParametro(ctxtClaveEstado.Text))

            dapEstados.SelectCommand = New SqlCommand(strEstados, cnnBDCer)
            darEstados = cmdEstados.ExecuteReader

            If darEstados.HasRows Then
                If darEstados.Read Then
                    Try
                        'Asigna el estado.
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


    'Nombre.
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        ' Each keystroke rebuilds the filter and rebinds the grid, so typing a name narrows the
        ' list as the user types.
        Procesa_grid()
    End Sub
#End Region

End Class
