' Shows forms inside the main MDI window, and saves and restores each form's top, left, width and
' height. The values are kept under the application's name in the "FormPosition" settings section,
' keyed by form name plus _Top, _Left, _Width or _Height. LoadFormPosition reads the four
' giMainForm globals to keep restored MDI children inside the parent, so they must hold the
' parent's size before it runs. Errors are logged and reported as False.
Imports System
Imports System.IO.Directory
Imports System.Data.SqlClient
Imports System.Windows.Forms

Module modFormControl
    Private msModuleName As String = "modFormControl"
    ''' <summary>
    ''' These start at 0. If they are still 0 when an MDI child with a nonzero width is restored,
    ''' every saved position counts as out of bounds and the child lands at 0,0.
    ''' </summary>
    Public giMainFormTop As Integer
    Public giMainFormLeft As Integer
    Public giMainFormWidth As Integer
    Public giMainFormHeight As Integer
    '================================================
    ' Form Control
    '================================================

    Public Function LoadFormAsMdiChild(ByRef MyForm As Form, Optional bMaximized As Boolean = False) As Boolean
        LoadFormAsMdiChild = False
        Try
            ' MdiParent is set before Show, so the form opens inside frmMain rather than as a
            ' separate top-level window.
            MyForm.MdiParent = frmMain
            MyForm.Show()
            ' The window state is applied after Show, and Activate then brings the child to the
            ' front of the MDI area.
            If bMaximized Then
                MyForm.WindowState = FormWindowState.Maximized
            Else
                MyForm.WindowState = FormWindowState.Normal
            End If
            MyForm.Activate()
            LoadFormAsMdiChild = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadFormAsMdiChild", ex.Message, Erl())
        End Try
    End Function

    Public Function SaveFormPosition(ByVal MyForm As Form) As Boolean
        SaveFormPosition = False
        Try

            ' SaveSetting stores each value as text under the form's Name, so two forms that share
            ' a name also share one saved position.
            SaveSetting(My.Application.Info.AssemblyName, "FormPosition", MyForm.Name + "_Top", MyForm.Top)
            SaveSetting(My.Application.Info.AssemblyName, "FormPosition", MyForm.Name + "_Left", MyForm.Left)
            SaveSetting(My.Application.Info.AssemblyName, "FormPosition", MyForm.Name + "_Width", MyForm.Width)
            SaveSetting(My.Application.Info.AssemblyName, "FormPosition", MyForm.Name + "_Height", MyForm.Height)
            SaveFormPosition = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveFormPosition", ex.Message, Erl())
        End Try
    End Function

    Public Function LoadFormPosition(ByVal MyForm As Form,
                                     Optional ByVal bSetSize As Boolean = False,
                                     Optional ByRef iLeft As Integer = 0,
                                     Optional ByRef iTop As Integer = 0) As Boolean
        LoadFormPosition = False
        Try

            ' With no saved values the form goes to 0,0 at its current size, because width and
            ' height default to the form's own. A stored value that is not numeric fails the
            ' implicit Integer conversion and ends in the outer Catch with False.
            Dim iT As Integer = GetSetting(My.Application.Info.AssemblyName, "FormPosition", MyForm.Name + "_Top", 0)
            Dim iL As Integer = GetSetting(My.Application.Info.AssemblyName, "FormPosition", MyForm.Name + "_Left", 0)
            Dim iW As Integer = GetSetting(My.Application.Info.AssemblyName, "FormPosition", MyForm.Name + "_Width", MyForm.Width)
            Dim iH As Integer = GetSetting(My.Application.Info.AssemblyName, "FormPosition", MyForm.Name + "_Height", MyForm.Height)

            If MyForm.IsMdiChild Then
                ' Any error inside this block is discarded by the inner Catch, so a placement
                ' problem still ends with True.
                Try
                    Dim bOutOfBounds As Boolean = False
                    If iT < 0 Or iT > giMainFormHeight Then bOutOfBounds = True
                    If iL < 0 Or iL > giMainFormWidth Then bOutOfBounds = True
                    If iW + iL > giMainFormWidth Then bOutOfBounds = True
                    ' For example, with a parent of 1000 by 800, a saved top of 700 and a height
                    ' of 200 give 900, which exceeds 800. The form is out of bounds even though
                    ' its top lies inside.
                    If iH + iT > giMainFormHeight Then bOutOfBounds = True
                    If bOutOfBounds Then
                        ' A saved size larger than the parent puts the child at 0,0 and leaves its
                        ' size unchanged, even when bSetSize is True.
                        If iW > giMainFormWidth Or iH > giMainFormHeight Then
                            MyForm.Top = 0
                            MyForm.Left = 0
                        Else
                            ' "/" divides as floating point and the assignment rounds half to
                            ' even, so (801 - 200) / 2 = 300.5 becomes 300.
                            Dim yTop As Integer = (giMainFormHeight - iH) / 2
                            Dim xLeft As Integer = (giMainFormWidth - iW) / 2
                            MyForm.Top = yTop
                            MyForm.Left = xLeft
                            If bSetSize Then
                                MyForm.Width = iW
                                MyForm.Height = iH
                            End If
                        End If
                    Else
                        MyForm.Top = iT
                        MyForm.Left = iL
                        If bSetSize Then
                            MyForm.Width = iW
                            MyForm.Height = iH
                        End If
                    End If

                Catch ex As Exception
                End Try
            Else
                ' Forms that are not MDI children get the saved values with no bounds check.
                MyForm.Top = iT
                MyForm.Left = iL
                If bSetSize Then
                    MyForm.Width = iW
                    MyForm.Height = iH
                End If
            End If
            ' The ByRef outputs receive the position actually applied, which differs from the
            ' saved one when a child was moved back into bounds.
            iLeft = MyForm.Left
            iTop = MyForm.Top
            LoadFormPosition = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveFormPosition", ex.Message, Erl())
        End Try
    End Function

    Public Function CenterMeOnCallingForm(ByRef MyForm As Form, ByRef CallingForm As Form) As Boolean
        CenterMeOnCallingForm = False
        Try
            Dim XDiff As Integer = (CallingForm.Width - MyForm.Width) / 2

            CenterMeOnCallingForm = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveFormPosition", ex.Message, Erl())
        End Try
    End Function
End Module
