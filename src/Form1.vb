Imports Microsoft.VisualBasic

Public Class Form1

    'Declarations
    Dim input_month, borrowed_days, end_month, months, input_day, raw_days, days, input_year, end_year, years As Integer
    Dim leap As Boolean



    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'When the form loads, the current date is put into the date form.
        DateTimePicker1.Value = Now.Date
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        'Exit the Time Machine.
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        'Brings up the About dialog box.
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' The age is worked out here on every date change and kept in the fields; Show Age only
    ''' displays them, so the shown result reflects the last change.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        'Declare what the month, day, and year is from the date in the dialogbox.
        input_month = DateTimePicker1.Value.Month
        input_day = DateTimePicker1.Value.Day
        input_year = DateTimePicker1.Value.Year

        'Test whether or not this year is a leap year.
        If Now.Year Mod 4 = 0 Then
            leap = True
        Else
            leap = False
        End If

        'Determine the number of days between the date of birth and the current date.
        If input_day > Now.Day Then
            ' When the birth day is past today's day, a month's worth of days is borrowed. For
            ' example, today April 5 and birth day 20: borrowed_days = 31, raw_days = 36 - 20 =
            ' 16, end_month = 3.
            If leap = True Then borrowed_days = 29 Else If leap = False Then borrowed_days = 28
            Select Case Now.Month
                Case 1, 2, 4, 6, 8, 9, 11
                    borrowed_days = 31
                Case 5, 7, 10, 12
                    borrowed_days = 30
            End Select
            end_month = Now.Month - 1
            raw_days = Now.Day + borrowed_days - input_day
            ' A birth day that the borrowed month lacks counts from that month's last day.
            days = Math.Max(raw_days, Now.Day)
        Else
            end_month = Now.Month
            raw_days = Now.Day - input_day
            days = raw_days
        End If

        'Determine the number of months between the date of birth and the current date.
        If input_month > end_month Then
            ' Borrows a year when the birth month is past end_month. For example, end_month = 3
            ' and birth month 7: months = 15 - 7 = 8.
            end_year = Now.Year - 1
            months = end_month + 12 - input_month
        Else
            end_year = Now.Year
            months = end_month - input_month
        End If

        'Determine the number of years between the date of birth and the current date.
        years = end_year - input_year


        'Handle fringe cases.
        If (end_month = 4 Or end_month = 6 Or end_month = 9 Or end_month = 11) AndAlso raw_days >= 30 Then
            days = raw_days - 30
            months = months + 1
        End If

        If (end_month = 1 Or end_month = 3 Or end_month = 5 Or end_month = 7 Or end_month = 8 Or end_month = 10 Or end_month = 12) AndAlso raw_days >= 31 Then
            days = raw_days - 31
            months = months + 1
        End If

        If leap = True AndAlso end_month = 2 AndAlso raw_days >= 29 Then
            days = raw_days - 29
            months = months + 1
        End If

        If leap = False AndAlso end_month = 2 AndAlso raw_days >= 28 Then
            days = raw_days - 28
            months = months + 1
        End If

        If end_month = 0 AndAlso raw_days >= 31 Then
            days = raw_days - 31
            months = months + 1
        End If

        ' A month count of 12 or more rolls into one extra year.
        If months >= 12 Then
            months = months - 12
            years = years + 1
        End If

    End Sub

    Private Sub btnShowAge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAge.Click
        Dim now_date As Date = Now.Date
        Dim input_date As Date = DateTimePicker1.Value

        'Determine whether or not the input date is in the good.
        Select Case input_date
            Case Is > now_date
                ' Future dates show no age, and the picker goes back to today.
                MessageBox.Show("Invalid input.", "", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                DateTimePicker1.Value = Now.Date
                'If it is good, show the date.
            Case Else
                ' These come from the last ValueChanged, not from this click.
                rtbYear.Text = years
                rtbMonth.Text = months
                rtbDay.Text = days
        End Select


    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        'Reset the boxes.
        rtbYear.Text = ""
        rtbMonth.Text = ""
        rtbDay.Text = ""
        DateTimePicker1.Value = Now.Date


    End Sub
End Class
