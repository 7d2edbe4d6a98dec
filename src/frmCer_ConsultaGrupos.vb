' Shows every row of the CerGrupo table in a grid so the user can pick a group, and hands its key
' back through the shared modClaveGrupo before closing. On load the form shows the logo, clears
' modClaveGrupo and modStrSort, fills the grid and sets its tooltip. A double-click on a row, or
' toolbar button 2, stores the current row's key and closes the form. Button 4 passes the grid's
' view to the report form with modRep set to 6, then records the action.
Imports System.Data.SqlClient

Public Class frmCer_ConsultaGrupos

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim claExhibeLogo As New claseExhibeLogo
    Dim cnnBDCer As New SqlConnection()
    Dim dapGrupo As New SqlDataAdapter
    Dim dasGrupo As New DataSet
    Dim cmdGrupo As New SqlCommand()
    Dim strGrupo As String
    Dim davGrupo As New DataView
    Dim datGrupo As New DataTable
    Dim claRegSeg As New claseRegistraSeguridad
    Dim frmImpGrupo As New frmCer_ImpReportes

    Private Sub frmCer_ConsultaGrupos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        claExhibeLogo.clase_ExhibeLogo()
        Me.PicLogo.Image = claExhibeLogo.clase_imgLogo
        ' Cleared first so the key stays empty unless a row is chosen before the form closes.
        modClaveGrupo = ""
        Call Exhibe_grid()
        Call Tool_tips()
        modStrSort = ""
    End Sub

    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
        Select Case Me.tbaPrincipal.Buttons.IndexOf(e.Button)
            Case 2
                Try
                    Call Asigna_campos()
                    Me.Close()
                Catch exc As Exception
                End Try
            Case 4
                Try
                    modRep = 6
                    ' The report gets the same DataView the grid is bound to, so a column sort
                    ' made in the grid carries into the report.
                    modDataView = davGrupo

                    frmImpGrupo.ShowDialog()

                    ' Assigned only after the report dialog has returned without error, just
                    ' before Registra_seguridad runs.
                    strTipo = "R"
                    strActividad = "Reporte: Catálogo de Grupos"
                    Call Registra_seguridad()
                Catch exc As Exception
                    MessageBox.Show(exc.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
        End Select

    End Sub

    Private Sub grdGrupo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdGrupo.Click
        ' CurrentRowIndex is -1 or the binding count is zero when the grid is empty, and then
        ' nothing is highlighted.
        If grdGrupo.CurrentRowIndex <> -1 AndAlso grdGrupo.BindingContext(grdGrupo.DataSource).Count > 0 Then
            grdGrupo.Select(grdGrupo.CurrentRowIndex)
        End If
    End Sub

    Private Sub grdGrupo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdGrupo.DoubleClick
        If grdGrupo.CurrentRowIndex <> -1 AndAlso grdGrupo.BindingContext(grdGrupo.DataSource).Count > 0 Then
            Call Asigna_campos()
            Me.Close()
        End If
    End Sub

    Private Sub Inactivar_campos()
        grdGrupo.Enabled = False
        tbaPrincipal.Buttons(2).Enabled = False
        tbaPrincipal.Buttons(4).Enabled = False
    End Sub

    Private Sub Asigna_campos()
        ' The grid row index is used on the DataView, so after a sort it still points at the row
        ' shown in that position.
        modClaveGrupo = davGrupo(grdGrupo.CurrentRowIndex).Item("CerGrupo_ClaveGrupo").ToString.Trim
    End Sub

    Private Sub Tool_tips()
        Me.ToolTip1.SetToolTip(Me.grdGrupo, "Doble click en registro para insertar" & Chr(13) & "Click en columna para ordenar")
    End Sub

    Private Sub Exhibe_grid()
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()
            strGrupo = "SELECT * FROM CerGrupo "
            dapGrupo.SelectCommand = New SqlCommand(strGrupo, cnnBDCer)
            dasGrupo = New DataSet
            ' Loads all rows into a table named "grdGrupo", whose default view becomes the grid's
            ' data source.
            dapGrupo.Fill(dasGrupo, "grdGrupo")
            datGrupo = dasGrupo.Tables("grdGrupo")
            If Not dasGrupo Is Nothing Then
                davGrupo = New DataView
                davGrupo = dasGrupo.Tables("grdGrupo").DefaultView
                grdGrupo.DataSource = davGrupo
                If grdGrupo.CurrentRowIndex <> -1 AndAlso grdGrupo.BindingContext(grdGrupo.DataSource).Count > 0 Then
                    grdGrupo.Select(0)
                End If
            End If
        Catch exc As Exception
            MessageBox.Show("Error al exhibir grid: " & Err.Number & " " & Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs whether or not loading failed, so the connection is closed after each attempt.
            Me.cmdGrupo.Dispose()
            Me.dapGrupo.Dispose()
            Me.dasGrupo.Dispose()
            Me.cnnBDCer.Close()
            Me.cnnBDCer.Dispose()
        End Try
    End Sub
End Class
