''' <summary>
''' Modal date picker that lets a caller change one end of a date pair, or the whole range, passed
''' by reference. LoadTheForm seeds the MonthCalendar from the caller's dates, shows the form
''' modally, and writes dates back only if OK closed it. The OK button sets mbOK before closing,
''' while Cancel or closing the window leaves it False, so the caller's values stay as they were.
''' mbMultiple is shared between LoadTheForm and DateSelected and decides whether the result comes
''' back as a range or as a single date.
''' </summary>
Public Class frmPickDate
    Private msModuleName As String = "frmPickDate"
    Private moTransparent As New TransparentMoveResize_class(Me)
    Private mbOK As Boolean = False
    Private mbMultiple As Boolean = False

    Public Function LoadTheForm(ByRef Date1 As DateTime, ByRef Date2 As DateTime, ByVal FromStartDate As Boolean, ByRef MultipleSelected As Boolean, ByRef CallingForm As Form) As Boolean

        LoadTheForm = False
        Try
            mbOK = False
            mbMultiple = False


            ' In range mode both dates seed the selection. For example, a Date1 of the 3rd and a
            ' Date2 of the 7th gives End > Start, so mbMultiple starts True. Equal dates give a
            ' one-day range, and mbMultiple stays False.
            If MultipleSelected = True Then
                MonthCalendar1.SetSelectionRange(Date1, Date2)
                mbMultiple = MonthCalendar1.SelectionRange.End > MonthCalendar1.SelectionRange.Start
            Else
                ' In single-date mode, editing the start allows any date down to a fixed lower
                ' bound. Editing the end sets MinDate to Date1, so the end cannot be picked before
                ' the start.
                If FromStartDate = True Then
                    MonthCalendar1.SetDate(Date1)
                    MonthCalendar1.MinDate = "1966-08-01"
                Else
                    MonthCalendar1.SetDate(Date2)
                    MonthCalendar1.MinDate = Date1
                End If
            End If


            ' This call blocks until cmdOk, cmdCancel or the window closes the form, and mbOK
            ' records whether OK was the one.
            ShowDialog(CallingForm)

            ' mbMultiple is set from a preset range and updated in DateSelected, so a preset range
            ' confirmed without a new click is returned as a range.
            If mbOK = True Then
                If mbMultiple = True Then
                    MultipleSelected = True
                    ' Each selection passes through its short date string before it is stored in
                    ' the ByRef DateTime, so only the date part reaches the caller.
                    Date1 = MonthCalendar1.SelectionStart.ToShortDateString()
                    Date2 = MonthCalendar1.SelectionEnd.ToShortDateString()


                Else
                    ' A one-day result replaces only the end being edited and leaves the other
                    ' ByRef date as passed. MultipleSelected is reset so the caller knows a range
                    ' was not chosen.
                    MultipleSelected = False
                    If FromStartDate = True Then
                        Date1 = MonthCalendar1.SelectionStart.ToShortDateString()
                    Else
                        Date2 = MonthCalendar1.SelectionStart.ToShortDateString()
                    End If


                End If


                LoadTheForm = True
            End If

        Catch ex As Exception
            ' On any exception the error is logged and the function returns False, the same result
            ' as a cancel.
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try

    End Function

    Private Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click
        mbOK = True
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    Private Sub MonthCalendar1_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged


    End Sub

    ''' <summary>
    ''' A drag across several days sets mbMultiple and a single-day pick clears it, which overrides
    ''' the value preset in LoadTheForm.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        If MonthCalendar1.SelectionRange.End > MonthCalendar1.SelectionRange.Start Then
            mbMultiple = True
        Else
            mbMultiple = False
        End If
    End Sub

    Private Sub frmPickDate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
