''' <summary>
''' Declares no members of its own; Form1 shows it and closes it through My.Forms.Msg around a
''' travel search.
''' </summary>
Public Class Msg

End Class
