' Shows the cities from the vwCerCiudad view in a grid and stores the key of the chosen row in
' modClaveCiudad. On load the form clears that key, fills the grid through Exhibe_grid and sets
' its tooltip. Double-clicking a row or pressing toolbar button 2 copies the row's aCcd value
' through Asigna_campos and closes the form. Toolbar button 4 passes the current view to the
' report form and then logs the action through Registra_seguridad.
Option Strict Off
Option Explicit On
Partial Public Class frmCer_ConsultaCiudades
	Inherits System.Windows.Forms.Form

	Private Sub frmCer_ConsultaCiudades_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Call claExhibeLogo.clase_ExhibeLogo()

		Me.PicLogo.Image = claExhibeLogo.clase_imgLogo

		' Clearing the key here means that closing the form without choosing a row leaves
		' modClaveCiudad empty.
		modClaveCiudad = ""

		Call Exhibe_grid()
		
		Call Tool_tips()
		
		modStrSort = ""
		
	End Sub

	Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
		' Buttons are matched by position, so reordering the toolbar changes which action runs.
		Select Case tbaPrincipal.Buttons.IndexOf(e.Button)
			Case 2
                Try
                    Call Asigna_campos()

                    Me.Close()
                Catch oError As Exception

                End Try

            Case 4
                Try
                    modRep = 4
                    modDataView = davCiudad
                    frmImpCiudad.ShowDialog()

                    ' The security record is written only after the report dialog closes, and only
                    ' if nothing before it threw.
                    strTipo = "R"
                    strActividad = "Reporte: Catálogo de ciudades"
                    Call Registra_seguridad()
                Catch oError As Exception

                End Try

		End Select
	End Sub
	
	Private Sub grdCiudad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCiudad.Click
        ' Guards against selecting a row when the grid is empty or has no current row.
        If grdCiudad.CurrentRowIndex <> -1 AndAlso grdCiudad.BindingContext(grdCiudad.DataSource).Count > 0 Then
            grdCiudad.Select(Me.grdCiudad.CurrentRowIndex)
        End If
    End Sub
	
	Private Sub grdCiudad_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCiudad.DoubleClick
        If grdCiudad.CurrentRowIndex <> -1 AndAlso grdCiudad.BindingContext(grdCiudad.DataSource).Count > 0 Then
            Call Asigna_campos()

            Me.Close()

        End If
    End Sub
	
	Private Sub Inactivar_campos()
		grdCiudad.Enabled = False
		tbaPrincipal.Buttons(2).Enabled = False
		tbaPrincipal.Buttons(4).Enabled = False
	End Sub
	
	Private Sub Asigna_campos()

		' The grid row index is applied directly to davCiudad, which the grid is bound to, so the
		' key comes from the row the user sees.
		modClaveCiudad = davCiudad.Item(grdCiudad.CurrentRowIndex).Item("aCcd").ToString.Trim

    End Sub

    Private Sub Tool_tips()
        ' Chr(13) splits the tooltip text into two lines.
        ToolTip1.SetToolTip(grdCiudad, "Doble click en registro para insertar" & Chr(13) & "Click en columna para ordenar")
    End Sub
    Private claExhibeLogo As New claseExhibeLogo
    Private Sub Exhibe_grid()
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()

            strCiudad = "SELECT * FROM vwCerCiudad "
            dapCiudad.SelectCommand = New SqlClient.SqlCommand(strCiudad, cnnBDCer)

            dasCiudad = New DataSet()
            dapCiudad.Fill(dasCiudad, "grdCiudad")
            datCiudad = dasCiudad.Tables("grdCiudad")

            If dasCiudad Is Nothing Then
            Else
                davCiudad = New DataView()

                ' The grid binds to the table's DefaultView, so sorting by a column reorders that
                ' same view.
                davCiudad = dasCiudad.Tables("grdCiudad").DefaultView

                grdCiudad.DataSource = davCiudad

                If grdCiudad.CurrentRowIndex <> -1 AndAlso grdCiudad.BindingContext(grdCiudad.DataSource).Count > 0 Then
                    grdCiudad.Select(0)
                End If

            End If

        Catch oErr As Exception
            MessageBox.Show("Error al exhibir grid: " & Err.Number & " " & Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' These run on success and on failure, so the connection is always closed; the rows
            ' already loaded stay bound to the grid.
            dapCiudad.Dispose()
            dasCiudad.Dispose()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Exhibe_grid opens, closes and disposes this connection.
    ''' </summary>
    Private cnnBDCer As New SqlClient.SqlConnection
    Private dapCiudad As New SqlClient.SqlDataAdapter
    Private dasCiudad As New DataSet
    Private cmdCiudad As New SqlClient.SqlCommand
    Private strCiudad As String
    Private davCiudad As New DataView
    Private datCiudad As New DataTable
    Private claRegSeg As New claseRegistraSeguridad

    Private frmImpCiudad As New frmCer_ImpReportes
End Class
