''' <summary>
''' The program's numeric boxes. Mono's UpDownBase marks its text as the box's own before it writes
''' the value there, and only a change of that text clears the mark: when the same text is written
''' again (as the box is set up, or once a typed value is taken), the next change the user types is
''' taken as the box's own, and Value ignores it. The mark is cleared once the value is written, as
''' .NET does.
''' </summary>
Public Class NumericUpDownWithUserEdit
    Inherits NumericUpDown

    Protected Overrides Sub UpdateEditText()
        MyBase.UpdateEditText()
        ChangingText = False
    End Sub
End Class
