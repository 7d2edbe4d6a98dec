Option Strict Off
Option Explicit On

''' <summary>
''' Columna de texto para las listas de sólo lectura: la celda no se abre para edición.
''' </summary>
Public Class DataGridTextBoxColumnNoActiveCell
    Inherits DataGridTextBoxColumn

    Protected Overloads Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, _
        ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal instantText As String, _
        ByVal cellIsVisible As Boolean)
        'No se abre la celda
    End Sub

End Class
