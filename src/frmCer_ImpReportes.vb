Option Strict Off
Option Explicit On
Imports System.Drawing.Printing

''' <summary>
''' Ventana de reportes. Cada vez que se muestra lee modRep (número de reporte), modDataView (la
''' vista de la rejilla de la pantalla, con su filtro y su orden), modMensaje y modFec1/modFec2, y
''' presenta la vista preliminar; Imprimir lo manda a la impresora predeterminada. Las columnas, sus
''' encabezados y formatos son los de la rejilla de la pantalla que llama.
''' </summary>
Public Class frmCer_ImpReportes
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlBotones As System.Windows.Forms.Panel
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents ppcReporte As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents prdReporte As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Indexed directly by modRep, so slot 0 is an empty placeholder and reports run from 1 to 8.
    ''' Any other modRep throws in Prepara_Reporte, and VisibleChanged shows that as a message.
    ''' </summary>
    Private strTitulos() As String = {"", "Detalle de certificados", "Resumen de certificados", _
        "Anual de consumos", "Catálogo de ciudades", "Catálogo de estados", "Catálogo de grupos", _
        "Catálogo de certificados", "Catálogo de localizaciones"}
    ''' <summary>
    ''' Filled by Prepara_Reporte on each showing. When the source grid is found, its own styles are
    ''' kept here, so their Width, HeaderText, Format and Alignment drive the layout.
    ''' </summary>
    Private colColumnas As New List(Of DataGridColumnStyle)
    'Suma de los anchos de las columnas (pixeles de la rejilla)
    Private intAncho As Integer
    ''' <summary>
    ''' Index into modDataView of the next row to print. It carries over between PrintPage calls so
    ''' each page resumes where the last one stopped.
    ''' </summary>
    Private intRenglon As Integer
    ''' <summary>
    ''' Page number for the header line; like intRenglon, it is reset in BeginPrint.
    ''' </summary>
    Private intPagina As Integer
    Private fntTexto As New Font("Arial", 8)
    Private fntTitulo As New Font("Arial", 12, FontStyle.Bold)
    ''' <summary>
    ''' Chosen on every page in PrintPage and read by Dibuja_Celda; it stays Nothing until the first
    ''' page is drawn.
    ''' </summary>
    Private fntFila As Font

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.pnlBotones = New System.Windows.Forms.Panel
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.btnCerrar = New System.Windows.Forms.Button
        Me.ppcReporte = New System.Windows.Forms.PrintPreviewControl
        Me.prdReporte = New System.Drawing.Printing.PrintDocument
        Me.pnlBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBotones
        '
        Me.pnlBotones.Controls.Add(Me.btnImprimir)
        Me.pnlBotones.Controls.Add(Me.btnCerrar)
        Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBotones.Size = New System.Drawing.Size(800, 32)
        '
        'btnImprimir
        '
        Me.btnImprimir.Location = New System.Drawing.Point(4, 4)
        Me.btnImprimir.Size = New System.Drawing.Size(88, 24)
        Me.btnImprimir.Text = "Imprimir"
        '
        'btnCerrar
        '
        Me.btnCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCerrar.Location = New System.Drawing.Point(96, 4)
        Me.btnCerrar.Size = New System.Drawing.Size(88, 24)
        Me.btnCerrar.Text = "Cerrar"
        '
        'ppcReporte
        '
        Me.ppcReporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppcReporte.Document = Me.prdReporte
        Me.ppcReporte.Zoom = 0.75
        '
        'frmCer_ImpReportes
        '
        Me.CancelButton = Me.btnCerrar
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.ppcReporte)
        Me.Controls.Add(Me.pnlBotones)
        Me.Name = "frmCer_ImpReportes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Certificados - Reportes"
        Me.pnlBotones.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Also fires on hiding, so the report is rebuilt only on showing. InvalidatePreview makes the
    ''' preview render the document again with the new columns and data.
    ''' </summary>
    Private Sub frmCer_ImpReportes_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            Try
                Prepara_Reporte()
                ppcReporte.InvalidatePreview()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            'Sin la ventana de estado, que la vista preliminar deja puesta
            prdReporte.PrintController = New StandardPrintController
            ' Print raises BeginPrint again, so printing starts from row 0 even after the preview
            ' has used up every row.
            prdReporte.Print()
        Catch ex As Exception
            MessageBox.Show("Error al imprimir: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Toma las columnas visibles de la rejilla que muestra modDataView; si no la halla, todas las
    ''' columnas de la vista. Apaisado cuando no caben a lo ancho de la hoja.
    ''' </summary>
    Private Sub Prepara_Reporte()
        Dim grdOrigen As DataGrid = Nothing
        colColumnas.Clear()
        ' Searches every open form, not just the caller, and keeps the first grid bound to this
        ' very DataView object. A grid on another view of the same table does not match.
        For Each frmAbierta As Form In Application.OpenForms
            If grdOrigen Is Nothing Then grdOrigen = Busca_Rejilla(frmAbierta)
        Next
        ' Only the first table style counts. A grid without table styles falls back to the generic
        ' columns below.
        If grdOrigen IsNot Nothing AndAlso grdOrigen.TableStyles.Count > 0 Then
            For Each colEstilo As DataGridColumnStyle In grdOrigen.TableStyles(0).GridColumnStyles
                ' Width-0 (hidden) columns are skipped, as are styles naming no column of the
                ' table, so the row indexer in PrintPage never gets an unknown name.
                If colEstilo.Width > 0 And modDataView.Table.Columns.Contains(colEstilo.MappingName) Then colColumnas.Add(colEstilo)
            Next
        End If
        ' Fallback: one 100-pixel column per table column, headed by its name and unformatted.
        ' Five columns give intAncho 500, which prints portrait.
        If colColumnas.Count = 0 Then
            For Each dcoColumna As DataColumn In modDataView.Table.Columns
                Dim colEstilo As New DataGridTextBoxColumn
                colEstilo.MappingName = dcoColumna.ColumnName
                colEstilo.HeaderText = dcoColumna.ColumnName
                colEstilo.Width = 100
                colColumnas.Add(colEstilo)
            Next
        End If
        intAncho = 0
        For Each colEstilo As DataGridColumnStyle In colColumnas
            intAncho += colEstilo.Width
        Next
        prdReporte.DocumentName = strTitulos(modRep)
        ' Seven fallback columns give 700 > 600, so landscape. This is set before
        ' InvalidatePreview, so the preview already uses it.
        prdReporte.DefaultPageSettings.Landscape = intAncho > 600
    End Sub

    Private Function Busca_Rejilla(ByVal ctlPadre As Control) As DataGrid
        For Each ctlHijo As Control In ctlPadre.Controls
            ' Depth-first through nested containers, comparing the DataSource by reference.
            If TypeOf ctlHijo Is DataGrid AndAlso CType(ctlHijo, DataGrid).DataSource Is modDataView Then Return ctlHijo
            Dim grdHallada As DataGrid = Busca_Rejilla(ctlHijo)
            If grdHallada IsNot Nothing Then Return grdHallada
        Next
        Return Nothing
    End Function

    Private Function Texto_Celda(ByVal objValor As Object, ByVal colEstilo As DataGridColumnStyle) As String
        If objValor Is Nothing OrElse IsDBNull(objValor) Then Return ""
        ' The grid column's Format applies only to IFormattable values such as numbers and dates,
        ' under the current culture. Other values print as trimmed ToString.
        If TypeOf colEstilo Is DataGridTextBoxColumn AndAlso CType(colEstilo, DataGridTextBoxColumn).Format <> "" _
            AndAlso TypeOf objValor Is IFormattable Then
            Return CType(objValor, IFormattable).ToString(CType(colEstilo, DataGridTextBoxColumn).Format, Nothing)
        End If
        Return objValor.ToString.Trim
    End Function

    ''' <summary>El texto de una celda recortado al ancho de su columna.</summary>
    Private Sub Dibuja_Celda(ByVal grfHoja As Graphics, ByVal strTexto As String, ByVal sngX As Single, ByVal sngY As Single, _
        ByVal sngAncho As Single, ByVal bolDerecha As Boolean)
        ' Drops trailing characters one at a time until the text fits the column, so a long value
        ' loses its end. The loop stops at an empty string.
        Do While strTexto.Length > 0 AndAlso grfHoja.MeasureString(strTexto, fntFila).Width > sngAncho
            strTexto = strTexto.Substring(0, strTexto.Length - 1)
        Loop
        ' Right alignment shifts the text by the width left over after trimming.
        If bolDerecha Then sngX += sngAncho - grfHoja.MeasureString(strTexto, fntFila).Width
        grfHoja.DrawString(strTexto, fntFila, Brushes.Black, sngX, sngY)
    End Sub

    ''' <summary>
    ''' Runs at the start of every print run, for the preview's rendering and for Print alike.
    ''' </summary>
    Private Sub prdReporte_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles prdReporte.BeginPrint
        intRenglon = 0
        intPagina = 0
    End Sub

    Private Sub prdReporte_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles prdReporte.PrintPage
        'Todo en puntos, para que texto y líneas coincidan también en la impresora
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' MarginBounds is in hundredths of an inch; times 0.72 gives points, so 100 becomes 72 pt.
        Dim rctHoja As New RectangleF(e.MarginBounds.Left * 0.72F, e.MarginBounds.Top * 0.72F, _
            e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Dim sngY As Single = rctHoja.Top
        Dim sngX As Single
        ' Line height in points: the 8-pt Arial height at 72 per inch, plus 2.
        Dim sngAlto As Single = fntTexto.GetHeight(72) + 2
        Dim sngEscala As Single = 0.75
        ' Each grid pixel gets 0.75 pt unless the columns would overflow. For example, 1200 pixels
        ' on a 720 pt width: 900 > 720, so the scale becomes 0.6.
        If intAncho * sngEscala > rctHoja.Width Then sngEscala = rctHoja.Width / intAncho
        intPagina += 1

        e.Graphics.DrawString(strTitulos(modRep), fntTitulo, Brushes.Black, rctHoja.Left, sngY)
        e.Graphics.DrawString(modstrBDCer + "   " + Format(Now, "dd/MM/yyyy HH:mm") + "   Página " + intPagina.ToString, _
            fntTexto, Brushes.Black, rctHoja.Left, sngY + fntTitulo.GetHeight(72))
        sngY += fntTitulo.GetHeight(72) + sngAlto
        ' Only reports 1–3 print modMensaje. The date range line is printed for reports 1–3 and 7.
        If modRep <= 3 Then
            e.Graphics.DrawString(modMensaje, fntTexto, Brushes.Black, rctHoja.Left, sngY)
            sngY += sngAlto
        End If
        If modRep <= 3 Or modRep = 7 Then
            e.Graphics.DrawString("Del " + modFec1 + " al " + modFec2, fntTexto, Brushes.Black, rctHoja.Left, sngY)
            sngY += sngAlto
        End If
        sngY += sngAlto / 2

        'Cuando las columnas no caben se reducen con todo y letra
        If sngEscala < 0.75 Then fntFila = New Font("Arial", Math.Max(5, 8 * sngEscala / 0.75F)) Else fntFila = fntTexto
        sngX = rctHoja.Left
        For Each colEstilo As DataGridColumnStyle In colColumnas
            ' With scale 0.6 the font is 8 × 0.6 / 0.75 = 6.4 pt, never below 5. Line height stays
            ' that of the 8-pt font.
            Dibuja_Celda(e.Graphics, colEstilo.HeaderText.Trim, sngX, sngY, colEstilo.Width * sngEscala, False)
            sngX += colEstilo.Width * sngEscala
        Next
        sngY += sngAlto * 1.5F

        ' A row prints only if it fits whole above the bottom margin; the title block repeats on
        ' each page.
        Do While intRenglon < modDataView.Count And sngY + sngAlto <= rctHoja.Bottom
            sngX = rctHoja.Left
            For Each colEstilo As DataGridColumnStyle In colColumnas
                ' The row order follows the view's sort and filter, so it matches the screen's
                ' grid.
                Dibuja_Celda(e.Graphics, Texto_Celda(modDataView(intRenglon)(colEstilo.MappingName), colEstilo), sngX, sngY, _
                    colEstilo.Width * sngEscala, colEstilo.Alignment = HorizontalAlignment.Right)
                sngX += colEstilo.Width * sngEscala
            Next
            sngY += sngAlto
            intRenglon += 1
        Loop
        ' An empty view yields a single page holding only the titles and column headers.
        e.HasMorePages = intRenglon < modDataView.Count
    End Sub

End Class
