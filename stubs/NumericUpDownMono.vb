' Stand-in for one member of Mono's NumericUpDown: Mono 6.8's UpdateEditText sets ChangingText and
' leaves it set when the box already shows the value's text, so the next text, typed or set by the
' program, is taken as the control's own and never parsed into Value. This clears it after each
' update, as .NET's Text setter does; under .NET it changes nothing.
Public Class NumericUpDownMono
    Inherits NumericUpDown

    Protected Overrides Sub UpdateEditText()
        MyBase.UpdateEditText()
        ChangingText = False
    End Sub
End Class
