Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports RenbeVo

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ayudas de las pruebas: manejan las pantallas reales con sus propios manejadores contra el
''' sustituto de SQL Server y cierran los mensajes y diálogos que abren.
''' </summary>
Public Module modPruebas

    'Textos de los MessageBox que se cerraron y respuesta que se les da
    Public colMensajes As New List(Of String)
    Public Respuesta As DialogResult = DialogResult.Yes
    'Lo que se hace con cada diálogo que abre la pantalla (por omisión se cierra)
    Public AccionDialogo As Action(Of Form)
    Public colDialogos As New List(Of String)
    Private WithEvents tmrVigilante As Timer
    Private colAtendidos As New List(Of Form)

    ''' <summary>Configuración del programa y datos de muestra recién cargados.</summary>
    Public Sub Preparar()
        Carga_Configuracion()
        Ejecutar_Sql(File.ReadAllText(Ruta_Proyecto("stubs", "Muestra.sql")))
        colMensajes.Clear()
        colDialogos.Clear()
        Respuesta = DialogResult.Yes
        AccionDialogo = Nothing
        If tmrVigilante Is Nothing Then
            tmrVigilante = New Timer
            tmrVigilante.Interval = 100
        End If
        tmrVigilante.Start()
    End Sub

    Public Function Ruta_Proyecto(ByVal ParamArray strPartes() As String) As String
        Dim dirActual As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(dirActual.FullName, "stubs", "Muestra.sql"))
            dirActual = dirActual.Parent
        Loop
        Return Path.Combine(dirActual.FullName, Path.Combine(strPartes))
    End Function

    Public Sub Ejecutar_Sql(ByVal strSql As String, Optional ByVal strCnn As String = Nothing)
        Using cnnPrueba As New SqlConnection(If(strCnn, modstrcnnBDCer))
            cnnPrueba.Open()
            Using cmdPrueba As New SqlCommand(strSql, cnnPrueba)
                cmdPrueba.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Consulta(ByVal strSql As String, Optional ByVal strCnn As String = Nothing) As Object
        Using cnnPrueba As New SqlConnection(If(strCnn, modstrcnnBDCer))
            cnnPrueba.Open()
            Using cmdPrueba As New SqlCommand(strSql, cnnPrueba)
                Return cmdPrueba.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Muestra la pantalla (corre su Load) y procesa sus mensajes.</summary>
    Public Function Abrir(Of T As {Form, New})() As T
        Dim frmPantalla As New T
        frmPantalla.Show()
        Application.DoEvents()
        Return frmPantalla
    End Function

    ''' <summary>Llama un manejador o método privado de la pantalla.</summary>
    Public Function Invocar(ByVal objDestino As Object, ByVal strMetodo As String, ByVal ParamArray objArgs() As Object) As Object
        Dim metodo As MethodInfo = objDestino.GetType().GetMethod(strMetodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Dim objResultado As Object = metodo.Invoke(objDestino, objArgs)
        Application.DoEvents()
        Return objResultado
    End Function

    ''' <summary>Oprime el botón de la barra por su índice, como un clic del usuario.</summary>
    Public Sub Boton(ByVal tbaBarra As ToolBar, ByVal intIndice As Integer)
        Invocar(tbaBarra, "OnButtonClick", New ToolBarButtonClickEventArgs(tbaBarra.Buttons(intIndice)))
    End Sub

    ''' <summary>Una tecla sobre un control (KeyDown y KeyUp del control).</summary>
    Public Sub Tecla(ByVal ctlDestino As Control, ByVal keyTecla As Keys)
        Invocar(ctlDestino, "OnKeyDown", New KeyEventArgs(keyTecla))
        Invocar(ctlDestino, "OnKeyUp", New KeyEventArgs(keyTecla))
    End Sub

    ''' <summary>
    ''' En una consulta abierta: pone la rejilla en el renglón cuya columna tiene el valor y
    ''' oprime Insertar (o da doble clic en la rejilla).
    ''' </summary>
    Public Function Elegir(ByVal strRejilla As String, ByVal strColumna As String, ByVal strValor As String, _
        Optional ByVal intInsertar As Integer = 2, Optional ByVal bolDobleClic As Boolean = False) As Action(Of Form)
        Return Sub(frmConsulta As Form)
                   Dim grdConsulta As DataGrid = frmConsulta.Controls.Find(strRejilla, True)(0)
                   Dim davConsulta As DataView = grdConsulta.DataSource
                   For intFila As Integer = 0 To davConsulta.Count - 1
                       If davConsulta(intFila)(strColumna).ToString.Trim = strValor Then grdConsulta.CurrentRowIndex = intFila
                   Next
                   If bolDobleClic Then
                       Invocar(grdConsulta, "OnDoubleClick", EventArgs.Empty)
                   Else
                       Boton(frmConsulta.Controls.Find("tbaPrincipal", True)(0), intInsertar)
                   End If
               End Sub
    End Function

    Private Sub tmrVigilante_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrVigilante.Tick
        Dim colFormas As New List(Of Form)
        For Each frmAbierta As Form In Application.OpenForms
            colFormas.Add(frmAbierta)
        Next
        For Each frmAbierta As Form In colFormas
            If frmAbierta.GetType().Name = "MessageBoxForm" And frmAbierta.Visible Then
                colMensajes.Add(frmAbierta.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmAbierta))
                If frmAbierta.GetType().GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmAbierta) = MessageBoxButtons.OK Then
                    frmAbierta.DialogResult = DialogResult.OK
                Else
                    frmAbierta.DialogResult = Respuesta
                End If
                Exit Sub
            End If
        Next
        For Each frmAbierta As Form In colFormas
            If frmAbierta.Modal And frmAbierta.Visible And Not colAtendidos.Contains(frmAbierta) Then
                colAtendidos.Add(frmAbierta)
                colDialogos.Add(frmAbierta.GetType().Name)
                If AccionDialogo IsNot Nothing Then AccionDialogo(frmAbierta)
                If frmAbierta.Visible Then frmAbierta.Close()
                colAtendidos.Remove(frmAbierta)
            End If
        Next
    End Sub

End Module
