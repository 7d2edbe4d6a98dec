Imports System.Data.SqlClient

Public Class frmCer_ConsultaLocs
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    ' Declaraciones a nivel de este formulario
    Dim claExhibeLogo As New claseExhibeLogo
    Dim cnnBDCer As New SqlConnection
    Dim dapLoc As New SqlDataAdapter
    Dim dasLoc As New DataSet
    Dim cmdLoc As New SqlCommand
    Dim strLoc As String
    Dim davLoc As New DataView
    Dim datLoc As New DataTable
    Dim claRegSeg As New claseRegistraSeguridad
    Dim frmImpLoc As New frmCer_ImpReportes

    ''' <summary>
    ''' The key is cleared on every load, so closing without picking a row hands back an empty key.
    ''' </summary>
    Private Sub frmCer_ConsultaLocs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Leer imagen del logo
        claExhibeLogo.clase_ExhibeLogo()

        ' Exhibir imagen del logo
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        ' Inicia clave
        modClave = ""

        ' Exhibir grid
        Exhibe_grid()

        ' Exhibir tool tips
        Tool_tips()

        ' Inicializar variable Sort
        modStrSort = ""


    End Sub

    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick

        ' Indexes count the separators too: 2 is Insertar and 4 is Imprimir, so reordering the
        ' toolbar buttons changes what each case does.
        Select Case tbaPrincipal.Buttons.IndexOf(e.Button)

            Case 2 ' Insertar

                Try

                    ' Asignar campos
                    Asigna_campos()

                    ' Closes only after the key is set, so a failed lookup leaves the window open.
                    Me.Close()
                Catch ex As Exception

                End Try


            Case 4 ' Imprimir

                Try

                    ' Indicar reporte
                    modRep = 8
                    ' Pasar modDataView
                    modDataView = davLoc
                    ' Ejecutar formulario de parámetros de reportes
                    frmImpLoc.ShowDialog()

                    ' Registro de bitácora
                    strTipo = "R"
                    ' The log entry is written only if the report dialog returns without an
                    ' exception.
                    strActividad = "Reporte: Catálogo de localizaciones"
                    Registra_seguridad()
                Catch ex As Exception

                End Try

        End Select

    End Sub

    Private Sub grdLoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLoc.Click

        ' An empty grid has no current row.
        If grdLoc.CurrentRowIndex = -1 OrElse grdLoc.BindingContext(grdLoc.DataSource).Count = 0 Then
        Else
            grdLoc.Select(grdLoc.CurrentRowIndex)

        End If

    End Sub

    Private Sub grdLoc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLoc.DoubleClick
        If grdLoc.CurrentRowIndex = -1 OrElse grdLoc.BindingContext(grdLoc.DataSource).Count = 0 Then
            Exit Sub
        End If

        ' Asignar campos
        Asigna_campos()
        Me.Close()

    End Sub

    Private Sub Inactivar_campos()

        ' Inactivar campos
        grdLoc.Enabled = False
        ' Inhibir botón insertar
        tbaPrincipal.Buttons(2).Enabled = False
        ' Inhibir botón imprimir
        tbaPrincipal.Buttons(4).Enabled = False

    End Sub

    Private Sub Asigna_campos()

        ' The grid is bound to davLoc, so after a column sort the row index still points at the
        ' same row in the view. With no current row this throws, and the caller's Try keeps the
        ' form open.
        modClave = davLoc(grdLoc.CurrentRowIndex).Item("aLoc").ToString.Trim

    End Sub

    Private Sub Tool_tips()

        ' Relación de botones vs tool tips
        ToolTip1.SetToolTip(grdLoc, "Doble click en registro para insertar" & ControlChars.Cr & _
                                    "Click en columna para ordenar")

    End Sub

    Private Sub Exhibe_grid()

        Try

            ' **********  Exhibir grid con localizaciones **************
            ' Abrir conexión
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            ' Instrucciones para exhibir datos en grid
            ' Definir string SELECT
            strLoc = "SELECT * FROM vwCerLoc"
            ' Definir adaptador a partir de strLoc y cnnBDCer
            dapLoc.SelectCommand = New SqlCommand(strLoc, cnnBDCer)
            ' Limpiar dasLoc
            dasLoc = New DataSet
            ' Rellenar con dapLoc
            dapLoc.Fill(dasLoc, "grdLoc")
            ' Definir datLoc
            datLoc = dasLoc.Tables("grdLoc")

            If Not dasLoc Is Nothing Then
                ' Los datos de la consulta se guardaron en dasLoc

                ' Definir davLoc
                davLoc = New DataView
                ' The table name "grdLoc" given to Fill must match the table style MappingName, or
                ' the designer's column styles are not applied.
                davLoc = dasLoc.Tables("grdLoc").DefaultView

                ' Pasar datos al grid
                grdLoc.DataSource = davLoc

                ' Exhibir primer registro
                If grdLoc.CurrentRowIndex = -1 OrElse grdLoc.BindingContext(grdLoc.DataSource).Count = 0 Then
                Else
                    grdLoc.Select(0)

                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Error al exhibir grid: " & Err.Number & " " & Err.Description, "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            ' Cerrar conexiones
            dapLoc.Dispose()
            dasLoc.Dispose()
            ' Fill has already loaded the rows into memory, so the grid keeps its data after the
            ' connection closes.
            cnnBDCer.Close()
            cnnBDCer.Dispose()

        End Try

        ' **********  Fin de exhibir grid con localizaciones **************

    End Sub

End Class
