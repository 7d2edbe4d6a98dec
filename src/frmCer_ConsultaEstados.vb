' Loads every row of the CerEstado table into a grid when the form opens, and lets the user pick a
' state by double-clicking a row or pressing the toolbar's insert button. The chosen key is handed
' back through the shared variable modClaveEstado, and then the form closes. Load clears that
' variable first, so a caller that finds it empty knows nothing was chosen. The print button
' passes the grid's view and report number 5 to the report form, then calls Registra_seguridad
' with type "R".
Imports System.Data.SqlClient
Public Class frmCer_ConsultaEstados

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Dim claExhibeLogo As claseExhibeLogo = New claseExhibeLogo
    Dim cnnBDCer As SqlConnection = New SqlConnection
    Dim dapEstado As SqlDataAdapter = New SqlDataAdapter
    Dim dasEstado As DataSet = New DataSet
    Dim cmdEstado As SqlCommand = New SqlCommand
    Dim strEstado As String
    Dim davEstado As DataView = New DataView
    Dim datEstado As DataTable = New DataTable
    Dim claRegSeg As claseRegistraSeguridad = New claseRegistraSeguridad
    Dim frmImpEstado As frmCer_ImpReportes = New frmCer_ImpReportes

    Private Sub frmCer_ConsultaEstados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Exhibición del logotipo
        claExhibeLogo.clase_ExhibeLogo()
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        ' Cleared before the grid loads so the key stays empty if the form is closed without
        ' choosing a row.
        modClaveEstado = ""

        ' Exhibe información en el grid
        Exhibe_grid()

        ' Tool tips
        Tool_tips()

        ' Inicializa variable para manejo de encabezados de columna
        modStrSort = ""

    End Sub

    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick

        ' Buttons are chosen by their position in the toolbar collection: 2 is insert and 4 is
        ' print, the same indices Inactivar_campos disables.
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)
            Case 2
                ' Insertar
                Try
                    ' If reading the key throws, the exception is caught here and the form stays
                    ' open showing the message.
                    Asigna_campos()
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            Case 4
                ' Imprimir
                Try

                    ' The report form is shown modally, so the security entry below is written
                    ' only after the user closes it.
                    modRep = 5
                    modDataView = davEstado
                    frmImpEstado.ShowDialog()

                    strTipo = "R"
                    strActividad = "Reporte: Catálogo de estados"
                    Registra_seguridad()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
        End Select

    End Sub

    Private Sub grdEstado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdEstado.Click

        ' Si el renglón seleccionado tiene información
        If grdEstado.CurrentRowIndex <> -1 AndAlso grdEstado.BindingContext(grdEstado.DataSource).Count > 0 Then
            ' Highlights the whole current row, not just the clicked cell.
            grdEstado.Select(grdEstado.CurrentRowIndex)
        End If

    End Sub

    Private Sub grdEstado_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdEstado.DoubleClick

        ' Si el renglón seleccionado tiene información
        If grdEstado.CurrentRowIndex <> -1 AndAlso grdEstado.BindingContext(grdEstado.DataSource).Count > 0 Then
            'insertar click
            Asigna_campos()
            ' Reached only when a data row exists, so Asigna_campos has a valid index.
            Me.Close()
        End If

    End Sub

    Private Sub Inactivar_campos()

        ' Inactivación del grid y botones de acciones
        grdEstado.Enabled = False
        tbaPrincipal.Buttons(2).Enabled = False
        tbaPrincipal.Buttons(4).Enabled = False

    End Sub

    Private Sub Asigna_campos()

        ' CurrentRowIndex indexes the DataView, the same view the grid is bound to, so it follows
        ' whatever sort order the grid is showing. Trim removes any padding around the key value.
        modClaveEstado = davEstado(grdEstado.CurrentRowIndex)("CerEstado_ClaveEstado").ToString.Trim

    End Sub

    Private Sub Tool_tips()

        ' Chr(13) breaks the tooltip into two lines.
        ToolTip1.SetToolTip(grdEstado, "Doble click en registro para insertar" + Chr(13) + _
            "Click en columna para ordenar")

    End Sub

    Private Sub Exhibe_grid()

        Try

            ' Conexión con la base de datos
            cnnBDCer.ConnectionString = modstrcnnBDCer
            ' Opened explicitly, so it stays open until the Finally block closes it.
            cnnBDCer.Open()

            ' Lectura de los valores existentes
            strEstado = "SELECT * FROM CerEstado "

            ' Definición del adaptador para cargar la información
            dapEstado.SelectCommand = New SqlCommand(strEstado, cnnBDCer)

            ' Definición del dataset a utilizar
            dasEstado = New DataSet
            ' Fill creates a table named "grdEstado" in the new dataset; the view below is looked
            ' up by that name.
            dapEstado.Fill(dasEstado, "grdEstado")
            datEstado = dasEstado.Tables("grdEstado")

            ' Compara y exhibe información en el grid
            If dasEstado IsNot Nothing Then

                davEstado = New DataView

                ' The table's DefaultView is shared, so sorting done through the grid is seen by
                ' Asigna_campos and by the report.
                davEstado = dasEstado.Tables("grdEstado").DefaultView

                grdEstado.DataSource = davEstado

                ' Proceso de registro seleccionado
                If grdEstado.CurrentRowIndex <> -1 AndAlso grdEstado.BindingContext(grdEstado.DataSource).Count > 0 Then
                    ' Highlights the first row when the table has data.
                    grdEstado.Select(0)
                End If

            End If

        Catch ex As Exception

            ' Err.Number and Err.Description take their values from the caught exception.
            MessageBox.Show("Error al exhibir grid: " _
               + Err.Number.ToString + " " + Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            ' Runs whether loading succeeded or failed, so the connection is always closed and not
            ' held while the form is open.
            cmdEstado.Dispose()
            dapEstado.Dispose()
            dasEstado.Dispose()

            cnnBDCer.Close()
            cnnBDCer.Dispose()

        End Try

    End Sub

End Class
