'Two tests making forms on two threads at once can crash Mono's WinForms.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    'Makes and shows Form1, the program's main form.
    Private Shared Function OpenForm1() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Sets the picker first because the button click reads the birth date from it, then leaves the
    ''' result in the three rich text boxes.
    ''' </summary>
    Private Shared Sub ShowAge(form As Form1, birth As Date)
        form.DateTimePicker1.Value = birth
        form.btnShowAge.PerformClick()
    End Sub

    ''' <summary>
    ''' Joining the three box texts gives an empty string only when all three are empty.
    ''' </summary>
    Private Shared Sub AssertTodayAndNoAge(form As Form1)
        Assert.Equal(Today, form.DateTimePicker1.Value)
        Assert.Equal("", form.rtbYear.Text & form.rtbMonth.Text & form.rtbDay.Text)
    End Sub

    <Fact>
    Public Sub OpensWithTodayInThePicker()
        Using form = OpenForm1()
            Assert.Equal(Today, form.DateTimePicker1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ShowAgeMatchesTheCalendar()
        Using form = OpenForm1()
            'Four years back hold every month of a leap and of a common birth year.
            Dim birth As Date = Today.AddYears(-4)
            Do While birth <= Today
                'Whole months until the birth day is reached, then the days since.
                Dim months = (Today.Year - birth.Year) * 12 + Today.Month - birth.Month + If(Today.Day < birth.Day, -1, 0)
                ' For example, today 1 March 2024 and birth 31 January 2024 give 0 + 3 − 1 − 1 = 1
                ' month, and 31 January plus one month is 29 February, which leaves 1 day.
                Dim days = (Today - birth.AddMonths(months)).Days
                ShowAge(form, birth)
                ' Putting the birth date in both strings makes a failure name the day that broke.
                Assert.Equal($"{birth:d}: {months \ 12} {months Mod 12} {days}",
                             $"{birth:d}: {form.rtbYear.Text} {form.rtbMonth.Text} {form.rtbDay.Text}")
                birth = birth.AddDays(1)
            Loop
        End Using
    End Sub

    <Fact>
    Public Sub FutureDateIsRefused()
        Using form = OpenForm1()
            Dim dialog As Form = Nothing
            ' The timer's ticks still arrive while the dialog from the click is open, so the
            ' handler can find any form other than the main one and close it, which lets the click
            ' return.
            Using closer As New Timer() With {.Interval = 200}
                AddHandler closer.Tick,
                    Sub()
                        dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                        If dialog IsNot Nothing Then closer.Stop() : dialog.Close()
                    End Sub
                closer.Start()
                ShowAge(form, Today.AddDays(1))
            End Using
            ' A captured dialog shows that the future date raised some other form before the
            ' checks below.
            Assert.NotNull(dialog)
            AssertTodayAndNoAge(form)
        End Using
    End Sub

    <Fact>
    Public Sub ResetEmptiesTheBoxes()
        Using form = OpenForm1()
            ShowAge(form, Today.AddYears(-1))
            form.btnReset.PerformClick()
            AssertTodayAndNoAge(form)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' No Using here, since the menu item is expected to close and so dispose the form.
        Dim form = OpenForm1()
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutOpensTheDialogAndOKClosesIt()
        Using form = OpenForm1()
            form.AboutToolStripMenuItem.PerformClick()
            ' Single fails if the click opened no About form or more than one.
            Dim about = Application.OpenForms.OfType(Of frmAbout)().Single()
            Assert.True(about.Visible)
            about.btnOK.PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub
End Class
