Namespace Controls

    ' A button whose access key modShortcut looks up.
    Public Class GeneralButton
        Inherits Button
    End Class

End Namespace
