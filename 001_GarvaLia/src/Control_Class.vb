#Region "Imports"


Imports System.ComponentModel
Imports Microsoft.VisualBasic.Interaction
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Security.Cryptography
#End Region

''' <summary>
''' Keeps a list of registered controls, each with its own enabled flag and back color for every
''' state. Assigning State walks that list and applies read-only, enabled and back color for the new
''' state. Controls are held as late-bound Object, so BackColor, Enabled, name and text are resolved
''' at run time.
''' </summary>
Public Class Control_Class
    Private msModuleName As String

    ''' <summary>
    ''' Entries stay in registration order, and SetControlsToNewState visits them in that order.
    ''' </summary>
    Private moList As List(Of Control_Struc)
    ''' <summary>
    ''' Incremented only after moList.Add succeeds, so it tracks moList.Count as long as entries are
    ''' only added through AddControl.
    ''' </summary>
    Private miCount As Integer
    Private mState As State_enum
    ''' <summary>
    ''' Fallback read color for TextBox, ComboBox and ListView controls registered without their own
    ''' read color.
    ''' </summary>
    Private mBackColorInReadingMode As Color = Color.LemonChiffon
    Private mBackColorInLockedMode As Color = Color.LightPink

    Public ReadOnly Property ControlCount() As Integer
        Get
            Return miCount
        End Get
    End Property

    ''' <summary>
    ''' Reading is 0, Editing is 1, Locked is 3 and Disabled is 4, so no member has the value 2. If
    ''' State were set to 2, lblState would show "UnKnown", and other controls would keep their
    ''' Enabled value and back color.
    ''' </summary>
    Public Enum State_enum
        Reading
        Editing
        Locked = 3
        Disabled = 4
    End Enum

    ''' <summary>
    ''' Color fields left unset hold Color.Empty, and the IsEmpty checks treat that as "no color
    ''' chosen".
    ''' </summary>
    Private Structure Control_Struc
        Dim oControl As Object
        Dim EnabledInReading As Boolean
        Dim EnabledInEditing As Boolean
        Dim EnabledInLocked As Boolean
        Dim EnabledInDisabled As Boolean
        Dim ColorInRead As Color
        Dim ColorInEdit As Color
        Dim ColorInLock As Color
        Dim ColorInDisabled As Color
    End Structure

    Public Property State() As State_enum
        Get
            Return mState
        End Get
        Set(ByVal value As State_enum)
            ' mState must be stored before the refresh, because every helper reads mState instead
            ' of taking the state as an argument.
            mState = value
            ' Runs on every assignment, even when the value is unchanged, so assigning the same
            ' state reapplies all settings.
            SetControlsToNewState()
        End Set
    End Property

    Public Property BackColorInReadingMode() As Color
        Get
            Return mBackColorInReadingMode
        End Get
        Set(ByVal value As Color)
            ' Controls are not recolored here; the new color takes effect on the next State
            ' assignment.
            mBackColorInReadingMode = value
        End Set
    End Property

    Public Property BackColorInLockedMode() As Color
        Get
            Return mBackColorInLockedMode
        End Get
        Set(ByVal value As Color)
            mBackColorInLockedMode = value
        End Set
    End Property

    ' *** NEW ***
    Public Sub New()
        ' Set before anything can fail, so every error log entry from this class carries the
        ' module name.
        msModuleName = "Control_Class"
        Try
            moList = New List(Of Control_Struc)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "New", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Only the reference is stored. Optional colors default to Nothing, which is Color.Empty and
    ''' means "use a default". By default a control is enabled in every state except Disabled.
    ''' </summary>
    Public Sub AddControl(ByRef oControl As Object, Optional EnabledInReading As Boolean = True, Optional EnabledInEditing As Boolean = True, Optional EnabledInLocked As Boolean = True, Optional EnabledInDisabled As Boolean = False, _
                          Optional ColorInRead As Color = nothing, Optional ColorInEdit As Color = Nothing, Optional ColorInLock As Color = nothing, Optional ColorInDisabled As Color = Nothing)

        Try
            Dim oTmp As New Control_Struc

            oTmp.oControl = oControl
            oTmp.EnabledInReading = EnabledInReading
            oTmp.EnabledInEditing = EnabledInEditing
            oTmp.EnabledInLocked = EnabledInLocked
            oTmp.EnabledInDisabled = EnabledInDisabled

            oTmp.ColorInRead = ColorInRead
            oTmp.ColorInEdit = ColorInEdit
            oTmp.ColorInLock = ColorInLock
            oTmp.ColorInDisabled = ColorInDisabled

            moList.Add(oTmp)
            miCount += 1

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddControl", ex.Message, Erl)
        End Try
    End Sub

    Private Sub SetColors(ByRef oControl As Control_Struc)

        ' Comparing a Color with Nothing compares it with the default Color structure, which
        ' equals Color.Empty.
        If oControl.ColorInRead = Nothing Then
            oControl.ColorInRead = Color.LemonChiffon
        End If

        If oControl.ColorInEdit = Nothing Then
            oControl.ColorInEdit = SystemColors.Window
        End If

        If oControl.ColorInLock = Nothing Then
            oControl.ColorInLock = Color.LightPink
        End If
    End Sub

    ''' <summary>
    ''' For Reading and Locked, an empty per-control color falls back to a default based on the
    ''' control's type. For Editing and Disabled, the stored color is assigned directly, even when
    ''' it is empty.
    ''' </summary>
    Private Sub SetBackColor(ByRef MyControl As Control_Struc)
        Try
            Select Case mState
                Case State_enum.Reading
                    If MyControl.ColorInRead.IsEmpty Then
                        SetDefaultColorForControl(MyControl)
                    Else
                        MyControl.oControl.BackColor = MyControl.ColorInRead
                    End If
                Case State_enum.Editing
                    MyControl.oControl.BackColor = MyControl.ColorInEdit
                Case State_enum.Locked
                    If MyControl.ColorInLock.IsEmpty Then
                        SetDefaultColorForControl(MyControl)
                    Else
                        MyControl.oControl.BackColor = MyControl.ColorInLock
                    End If
                Case State_enum.Disabled
                    MyControl.oControl.BackColor = MyControl.ColorInDisabled
            End Select
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetBackColor", ex.Message, Erl)
        End Try
    End Sub
    Private Sub SetDefaultColorForControl(ByRef MyControl As Control_Struc)
        Try

            ' TypeName gives the short name of the runtime class, so a class derived from TextBox
            ' reports its own name and goes to Case Else.
            Select Case TypeName(MyControl.oControl)
                Case "ComboBox"
                    SetMyColor(MyControl, False)
                Case "TextBox"
                    SetMyColor(MyControl, False)
                Case "ListView"
                    SetMyColor(MyControl, False)
                Case Else
                    ' Passing True makes SetMyColor leave BackColor unchanged for every other
                    ' control type.
                    SetMyColor(MyControl, True)
            End Select
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetDefaultColorForControl", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Example: a TextBox registered with no colors while State becomes Locked. SetBackColor sees
    ''' that ColorInLock is empty, SetDefaultColorForControl gets "TextBox", and this method sets
    ''' BackColor to mBackColorInLockedMode, which is LightPink unless changed. Editing always gives
    ''' SystemColors.Window and Disabled gives SystemColors.Control.
    ''' </summary>
    Private Sub SetMyColor(ByRef MyControl As Control_Struc, ByVal ThisIsAControl As Boolean)

        Try
            If ThisIsAControl Then
            Else
                Select Case mState
                    Case State_enum.Reading
                        If MyControl.ColorInRead.IsEmpty Then
                            MyControl.oControl.BackColor = mBackColorInReadingMode
                        Else
                            MyControl.oControl.BackColor = MyControl.ColorInRead
                        End If
                    Case State_enum.Editing
                        MyControl.oControl.BackColor = SystemColors.Window
                    Case State_enum.Locked
                        If MyControl.ColorInLock.IsEmpty Then
                            MyControl.oControl.BackColor = mBackColorInLockedMode
                        Else
                            MyControl.oControl.BackColor = MyControl.ColorInLock
                        End If
                    Case State_enum.Disabled
                        MyControl.oControl.BackColor = SystemColors.Control
                End Select
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetMyColor", ex.Message, Erl)
        End Try
    End Sub
    Private Sub SetControlsToNewState()
        Dim i As Integer
        ' One Try wraps the whole loop, so an exception on one control stops the loop for every
        ' control after it.
        Try

            For i = 0 To moList.Count - 1
                ' A control named lblState is treated as the status display: it only gets the
                ' state name as its text and is never enabled, disabled or recolored.
                If moList.Item(i).oControl.name = "lblState" Then
                    Select Case mState
                        Case State_enum.Disabled
                            moList.Item(i).oControl.text = "Disabled"
                        Case State_enum.Editing
                            moList.Item(i).oControl.text = "Editing"
                        Case State_enum.Locked
                            moList.Item(i).oControl.text = "Locked"
                        Case State_enum.Reading
                            moList.Item(i).oControl.text = "Reading"
                        Case Else
                            moList.Item(i).oControl.text = "UnKnown"
                    End Select
                Else
                    If moList.Item(i).oControl.name = "txtEntries" Then
                    End If
                    ' For every other control the order is read-only first, then Enabled, then
                    ' back color.
                    SetReadOnly(moList.Item(i).oControl)

                    Select Case mState
                        Case State_enum.Reading
                            ' Each state uses the flag that was stored at registration.
                            moList.Item(i).oControl.Enabled = moList.Item(i).EnabledInReading
                        Case State_enum.Editing
                            moList.Item(i).oControl.Enabled = moList.Item(i).EnabledInEditing
                        Case State_enum.Locked
                            moList.Item(i).oControl.Enabled = moList.Item(i).EnabledInLocked
                        Case State_enum.Disabled
                            moList.Item(i).oControl.Enabled = moList.Item(i).EnabledInDisabled
                    End Select

                    ' now set background color
                    SetBackColor(moList(i))
                End If
            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetControlsToNewState", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Only TextBox controls are affected. They are read-only in Reading and Locked, and editable
    ''' in Editing and Disabled.
    ''' </summary>
    Private Sub SetReadOnly(ByRef oControl As Object)
        Try
            If TypeName(oControl) = "TextBox" Then
                If mState = State_enum.Reading Or mState = State_enum.Locked Then
                    oControl.ReadOnly = True
                Else
                    oControl.ReadOnly = False
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetReadOnly", ex.Message, Erl)
        End Try
    End Sub

End Class
