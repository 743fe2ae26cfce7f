''' <summary>
''' The busy cursor over a form while it works.
''' </summary>
Module modCursor
    Private msModuleName As String = "modCursor"

    Public Sub MouseWait(ByVal MyForm As Form)
        Try
            MyForm.Cursor = Cursors.WaitCursor
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MouseWait", ex.Message, Erl())
        End Try
    End Sub

    Public Sub MouseGo(ByVal MyForm As Form)
        Try
            MyForm.Cursor = Cursors.Default
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MouseGo", ex.Message, Erl())
        End Try
    End Sub

End Module
