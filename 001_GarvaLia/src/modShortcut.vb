''' <summary>
''' Tells whether a keystroke matches the mnemonic of a GeneralButton on a form. Both finder
''' functions use the form given, or the active form when none is passed. They look only at
''' GeneralButton controls in that form's top-level Controls collection and compare the character
''' after the first &amp; in each caption with the key, ignoring case.
''' </summary>
Module modShortcut

#Region " Structures "

    Structure ShortcutKey_tbl_Structure
        Dim KeyID As Long
        Dim ClassName As String
        Dim ClassIDForClass As Long
        Dim ClassIDType As Integer
        Dim ClassDescription As String
    End Structure

#End Region

#Region " General Shortcut Keys "

    ' The form that has the focus, where FindKey looks when no form is given.
    Public ReadOnly Property ActiveForm As System.Windows.Forms.Form
        Get
            Return System.Windows.Forms.Form.ActiveForm
        End Get
    End Property

    ''' <summary>
    ''' Returns True at the first button whose mnemonic equals KeyString; for example, the caption
    ''' "&amp;Save" matches "s". Any exception, such as having no active form, is swallowed and
    ''' gives False.
    ''' </summary>
    Public Function FindKey(KeyString As String, Optional ParentForm As System.Windows.Forms.Form = Nothing) As Boolean
        Dim RetVal As Boolean = False

        Try
            If ParentForm Is Nothing Then ParentForm = GarvaLia.ActiveForm

            For Each ctrl As GarvaLia.Controls.GeneralButton In ParentForm.Controls.OfType(Of GarvaLia.Controls.GeneralButton)()
                Dim tmp As String = ctrl.Text
                Dim x As Integer = InStr(1, tmp, "&")
                If x > 0 Then
                    If Not (KeyString Is Nothing) Then
                        ' A caption ending in & yields an empty string here, which never matches a
                        ' non-empty key.
                        Dim lcMid As String = UCase(Mid(tmp, x + 1, 1))
                        If UCase(KeyString) = lcMid Then
                            RetVal = True
                            Exit For
                        End If
                    End If
                End If
            Next

        Catch ex As Exception

        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Variable KeyString must be compatible with the return from Windows.Forms.Keys.ToString
    ''' </summary>
    Public Function FindKeyWindowsForms(KeyString As String, Optional ParentForm As System.Windows.Forms.Form = Nothing) As Boolean
        Dim RetVal As Boolean = False

        Try
            If ParentForm Is Nothing Then ParentForm = GarvaLia.ActiveForm

            For Each ctrl As GarvaLia.Controls.GeneralButton In ParentForm.Controls.OfType(Of GarvaLia.Controls.GeneralButton)()
                Dim tmp As String = ctrl.Text
                Dim x As Integer = InStr(1, tmp, "&")
                If x > 0 Then
                    If Not (KeyString Is Nothing) Then
                        Dim lcMid As String = UCase(Mid(tmp, x + 1, 1))
                        ' Digit keys render as D0 to D9 in Keys.ToString, so a digit mnemonic also
                        ' matches its D form: "Option &2" matches "2" or "D2".
                        If UCase(KeyString) = lcMid OrElse (lcMid Like "#" AndAlso UCase(KeyString) = "D" & lcMid) Then
                            RetVal = True
                            Exit For
                        End If
                    End If
                End If
            Next

        Catch ex As Exception

        End Try

        Return RetVal
    End Function

#End Region

End Module
