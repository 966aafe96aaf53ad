Imports Microsoft.VisualBasic

Public Class Form1

    'Declarations
    Dim input_month, month2, month3, month5, input_day, day3, day4, input_year, year2, year3 As Integer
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
            ' example, today April 5 and birth day 20: month2 = 31, day3 = 36 - 20 = 16, month3 =
            ' 3.
            If leap = True Then month2 = 29 Else If leap = False Then month2 = 28
            Select Case Now.Month
                Case 1, 2, 4, 6, 8, 9, 11
                    month2 = 31
                Case 5, 7, 10, 12
                    month2 = 30
            End Select
            month3 = Now.Month - 1
            day3 = Now.Day + month2 - input_day
            ' A birth day that the borrowed month lacks counts from that month's last day.
            day4 = Math.Max(day3, Now.Day)
        Else
            month3 = Now.Month
            day3 = Now.Day - input_day
            day4 = day3
        End If

        'Determine the number of months between the date of birth and the current date.
        If input_month > month3 Then
            ' Borrows a year when the birth month is past month3. For example, month3 = 3 and
            ' birth month 7: month5 = 15 - 7 = 8.
            year2 = Now.Year - 1
            month5 = month3 + 12 - input_month
        Else
            year2 = Now.Year
            month5 = month3 - input_month
        End If

        'Determine the number of years between the date of birth and the current date.
        year3 = year2 - input_year


        'Handle fringe cases.
        If (month3 = 4 Or month3 = 6 Or month3 = 9 Or month3 = 11) AndAlso day3 >= 30 Then
            day4 = day3 - 30
            month5 = month5 + 1
        End If

        If (month3 = 1 Or month3 = 3 Or month3 = 5 Or month3 = 7 Or month3 = 8 Or month3 = 10 Or month3 = 12) AndAlso day3 >= 31 Then
            day4 = day3 - 31
            month5 = month5 + 1
        End If

        If leap = True AndAlso month3 = 2 AndAlso day3 >= 29 Then
            day4 = day3 - 29
            month5 = month5 + 1
        End If

        If leap = False AndAlso month3 = 2 AndAlso day3 >= 28 Then
            day4 = day3 - 28
            month5 = month5 + 1
        End If

        If month3 = 0 AndAlso day3 >= 31 Then
            day4 = day3 - 31
            month5 = month5 + 1
        End If

        ' A month count of 12 or more rolls into one extra year.
        If month5 >= 12 Then
            month5 = month5 - 12
            year3 = year3 + 1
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
                rtbYear.Text = year3
                rtbMonth.Text = month5
                rtbDay.Text = day4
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
