' PENDING: placeholders that let the whole program compile while each issue writes the real member.
' Each block names its issue; the issue's work deletes the block. This file goes once it is empty.

' issue 15 (phone systems)
Public Class frmPhoneSystemsActiveStatus
    Inherits Form
    Public Function LoadTheForm(ParamArray a() As Object) As Boolean
    End Function
End Class
Public Class frmPhoneSystemsWarning
    Inherits Form
End Class
