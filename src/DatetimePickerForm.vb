''' <summary>
''' Dialog that lets the user pick a date and a time in two pickers and hands them back as one
''' timestamp. The caller sets the label, the initial timestamp and the position through the Friend
''' setters before showing the form, because Load applies the stored position. After the form
''' closes, the caller reads SelectedTS and TimeOffStr. OK merges the first picker's date with the
''' second picker's time into SelectedDate and also stores the time as a compact HHmmss string.
''' Cancel, Esc, or Enter on the cancel button close the form without touching either value, so
''' SelectedTS returns the initial timestamp.
''' </summary>
Public Class DateTimePickerForm
    ''' <summary>
    ''' Holds the initial timestamp until OK replaces it with the combined picker values.
    ''' </summary>
    Dim SelectedDate As Date
    ''' <summary>
    ''' Set only by OK; it stays Nothing if the dialog is cancelled.
    ''' </summary>
    Dim TimeOff As String
    ''' <summary>
    ''' Computed by SetPositionFrom and applied in Load; both stay zero if that setter is never
    ''' called.
    ''' </summary>
    Dim newtop As Integer
    Dim newleft As Integer

    Friend Sub SetLabel(ByVal aStr As String)
        TextBox1.Text = aStr
    End Sub

    Friend Sub SetInitialTS(ByVal aDate As Date)
        SelectedDate = aDate
        Me.DateTimePicker1.Value = SelectedDate
        Me.DateTimePicker2.Value = SelectedDate
    End Sub

    Friend Sub SetPositionFrom(ByRef aForm As Form)
        newtop = aForm.Top + 30
        ' Centres this form horizontally over aForm, using this form's width before Load. For
        ' example, Left 200, Width 800 and this Width 300 give 200 + 400 - 150 = 450, and the
        ' Double result is converted to Integer on assignment.
        newleft = (aForm.Left + (aForm.Width / 2)) - (Me.Width / 2)
    End Sub

    Friend Function TimeOffStr() As String
        Return TimeOff
    End Function

    Friend Function SelectedTS() As Date
        Return SelectedDate
    End Function

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Each value is formatted to text and the two are rejoined, so the time part of the first
        ' picker and the date part of the second are dropped. For example, a time of 14:07:09
        ' becomes the time of SelectedDate, and TimeOff becomes 140709.
        Dim _date As String = Format(DateTimePicker1.Value, "yyyy-MM-dd")
        Dim _time As String = Format(DateTimePicker2.Value, "HH:mm:ss")
        SelectedDate = CDate(_date & " " & _time)
        TimeOff = Format(Me.DateTimePicker2.Value, "HHmmss")
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanclButton.Click
        Me.Close()
    End Sub

    Private Sub DateTimePickerForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Esc closes without updating the result; Enter confirms unless the cancel button is
        ' active.
        If Asc(e.KeyChar) = Keys.Escape Then
            Me.CancelButton_Click(Me, New System.EventArgs)
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Me.CancelButton is the form's cancel-button property, so Enter while that button has
            ' focus acts like Esc.
            If Me.ActiveControl Is Me.CancelButton Then
                Me.CancelButton_Click(Me, New System.EventArgs)
            Else
                Me.DateTimePicker1.Update()
                Me.OKButton.PerformClick()
            End If

        End If

    End Sub

    Private Sub DateTimePickerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The custom format makes the second picker show only a 24-hour time, matching the
        ' HH:mm:ss that OK reads.
        Me.DateTimePicker2.Format = DateTimePickerFormat.Custom
        Me.DateTimePicker2.CustomFormat = "HH:mm:ss"
        ' The position from SetPositionFrom is applied here, so that call has to come before the
        ' form is shown.
        Me.Top = newtop
        Me.Left = newleft

        ' Calendar drop-down colours follow the form's own colours; the same settings repeat for
        ' the time picker and the label text box.
        Me.DateTimePicker1.CalendarMonthBackground = Me.BackColor
        Me.DateTimePicker1.CalendarTitleBackColor = Me.BackColor
        Me.DateTimePicker1.CalendarForeColor = Me.ForeColor
        Me.DateTimePicker1.CalendarTitleForeColor = Me.ForeColor
        Me.DateTimePicker1.CalendarTrailingForeColor = Me.ForeColor

        Me.DateTimePicker2.CalendarMonthBackground = Me.BackColor
        Me.DateTimePicker2.CalendarTitleBackColor = Me.BackColor
        Me.DateTimePicker2.CalendarForeColor = Me.ForeColor
        Me.DateTimePicker2.CalendarTitleForeColor = Me.ForeColor
        Me.DateTimePicker2.CalendarTrailingForeColor = Me.ForeColor

        Me.TextBox1.BackColor = Me.BackColor
        Me.TextBox1.ForeColor = Me.ForeColor
    End Sub
End Class
