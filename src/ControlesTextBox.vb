Option Strict Off
Option Explicit On

'Cajas de texto de captura usadas por los diseñadores, cada una en su espacio de nombres.

Namespace Global.ControlTextBoxString
    ''' <summary>
    ''' Adds no behaviour of its own, so it acts exactly like a plain TextBox.
    ''' </summary>
    Public Class clase_TextBoxString
        Inherits System.Windows.Forms.TextBox
    End Class
End Namespace

Namespace Global.ControlTextBoxStringNup
    ''' <summary>
    ''' Like clase_TextBoxString, it adds nothing to TextBox.
    ''' </summary>
    Public Class clase_TextBoxStringNup
        Inherits System.Windows.Forms.TextBox
    End Class
End Namespace

Namespace Global.ControlTextBoxEntero
    ''' <summary>Sólo acepta dígitos.</summary>
    Public Class clase_TextBoxEntero
        Inherits System.Windows.Forms.TextBox

        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            ' Control characters such as Backspace pass through. Any other non-digit is swallowed
            ' by setting Handled before the base class raises KeyPress.
            If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
            ' The base call comes after the check, so KeyPress handlers still see the event, with
            ' Handled already set.
            MyBase.OnKeyPress(e)
        End Sub
    End Class
End Namespace

Namespace Global.ControlTextBoxDecimal
    ''' <summary>Sólo acepta dígitos y un punto decimal.</summary>
    Public Class clase_TextBoxDecimal
        Inherits System.Windows.Forms.TextBox

        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            If e.KeyChar = "."c Then
                ' A dot is refused only if one remains outside the current selection. With "1.5"
                ' fully selected, typing "." is allowed because the selection will be replaced.
                If Me.Text.Remove(Me.SelectionStart, Me.SelectionLength).Contains(".") Then e.Handled = True
            ElseIf Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub
    End Class
End Namespace
