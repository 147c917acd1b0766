''' <summary>
''' Declares Set_up with no members of its own; tests find it among open forms.
''' </summary>
Public Class Set_up

End Class
