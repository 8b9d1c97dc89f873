Imports Xunit

''' <summary>
''' Drives Form1 as its generated Sub Main does. All tests stay in this one class so that they run
''' one after another: the message boxes are found among all open forms.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested containers too and takes the first control with the name; a missing name
        ' makes the index throw, and a control of another type makes CType throw.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Sets the month (its index in the list, -1 for none) and the year, ticks the named boxes and presses Calculate, which must open no box.</summary>
    Private Function Calculate(monthIndex As Integer, year As String, ParamArray boxes As String()) As String
        Find(Of ComboBox)("monthSelect").SelectedIndex = monthIndex
        Find(Of TextBox)("Year").Text = year
        For Each box In boxes
            Find(Of CheckBox)(box).Checked = True
        Next
        ' Asserting False means no box opened. OK is passed only so that a box opening by mistake
        ' is answered and the click returns.
        Assert.False(ClickAndAnswer(Find(Of Button)("calculateButton"), DialogResult.OK))
        Return Find(Of TextBox)("outputText").Text
    End Function

    ''' <summary>Presses the button and answers the message box it opens; returns whether a box was answered.</summary>
    Private Shared Function ClickAndAnswer(button As Button, answer As DialogResult) As Boolean
        Dim answered As Boolean = False
        ' PerformClick does not return while a modal box is open, so a timer does the answering.
        ' The box's own message loop raises Tick on the UI thread every 100 ms, and the first open
        ' form that is not a Form1 is taken as the box. Setting its DialogResult closes it and
        ' ends the click.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If TypeOf open IsNot Form1 Then
                                           ' The timer is stopped before answering so it cannot
                                           ' act again on a later form.
                                           timer.Stop()
                                           answered = True
                                           open.DialogResult = answer
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        button.PerformClick()
        ' If no box opened, the click ran straight through without pumping messages. Tick never
        ' fired, so answered is still False.
        timer.Dispose()
        Return answered
    End Function

    <Fact>
    Public Sub MonthPaydaysAreTheFirstAndThirdFriday()
        ' Index 5 is June, as the label check below shows. June 1, 2026 is a Monday, so the first
        ' and third Fridays fall on the 5th and 19th.
        Assert.Equal("PAYDAY: 5, Friday" & Environment.NewLine & "PAYDAY: 19, Friday" & Environment.NewLine,
                     Calculate(5, "2026", "paydayCheckbox"))
    End Sub

    <Fact>
    Public Sub FirstBusinessDaySkipsTheWeekend()
        ' Index 7 is August. August 1, 2026 is a Saturday, so the first weekday is Monday the 3rd.
        Assert.Equal("FIRST BUSINESS DAY: 3, Monday" & Environment.NewLine, Calculate(7, "2026", "firstWorkdayCheckbox"))
    End Sub

    <Fact>
    Public Sub LastBusinessDaySkipsTheWeekend()
        ' Index 4 is May. May 31, 2026 is a Sunday and the 30th a Saturday, so the last weekday is
        ' Friday the 29th.
        Assert.Equal("LAST BUSINESS DAY: 29, Friday" & Environment.NewLine, Calculate(4, "2026", "lastWorkdayCheckbox"))
    End Sub

    <Fact>
    Public Sub AllThreeComeInOrderAndTheInputsAreReset()
        ' The boxes are ticked in reverse, yet the output still lists paydays first, then the
        ' first and last business days.
        Assert.Equal("PAYDAY: 5, Friday" & Environment.NewLine & "PAYDAY: 19, Friday" & Environment.NewLine &
                     "FIRST BUSINESS DAY: 1, Monday" & Environment.NewLine & "LAST BUSINESS DAY: 30, Tuesday" & Environment.NewLine,
                     Calculate(5, "2026", "lastWorkdayCheckbox", "firstWorkdayCheckbox", "paydayCheckbox"))
        ' After a successful calculation, the label echoes the month number (index plus one) and
        ' the year, and all inputs are cleared.
        Assert.Equal("Output for month: 6, year: 2026", Find(Of Label)("outputLabel").Text)
        Assert.Equal("", Find(Of TextBox)("Year").Text)
        Assert.Equal(-1, Find(Of ComboBox)("monthSelect").SelectedIndex)
        Assert.False(Find(Of CheckBox)("paydayCheckbox").Checked OrElse Find(Of CheckBox)("firstWorkdayCheckbox").Checked OrElse
                     Find(Of CheckBox)("lastWorkdayCheckbox").Checked)
    End Sub

    ''' <summary>
    ''' The years either side of each bound (2011 and 2299) are rejected. An empty year and no month
    ''' are rejected too. The error is written to the output box without opening a box, since
    ''' Calculate asserts none.
    ''' </summary>
    <Theory>
    <InlineData(5, "", False)>
    <InlineData(-1, "2026", False)>
    <InlineData(5, "2010", False)>
    <InlineData(5, "2300", False)>
    <InlineData(5, "2011", True)>
    <InlineData(5, "2299", True)>
    Public Sub OnlyAMonthAndAYearFrom2011To2299AreAccepted(monthIndex As Integer, year As String, accepted As Boolean)
        Dim output = Calculate(monthIndex, year, "paydayCheckbox")
        If accepted Then
            Assert.StartsWith("PAYDAY: ", output)
        Else
            Assert.Equal("ERROR: Must have valid month and year", output)
        End If
    End Sub

    <Fact>
    Public Sub NothingTickedWarnsAndCancelKeepsTheInputsWhileOKGivesNoOutput()
        ' The first calculation clears the checkboxes, so the later clicks run with nothing
        ' ticked. That makes them open a warning box.
        Dim output = Calculate(5, "2026", "paydayCheckbox")
        Find(Of ComboBox)("monthSelect").SelectedIndex = 6
        Find(Of TextBox)("Year").Text = "2027"
        ' Cancel leaves the previous output and the new month and year in place.
        Assert.True(ClickAndAnswer(Find(Of Button)("calculateButton"), DialogResult.Cancel))
        Assert.Equal(output, Find(Of TextBox)("outputText").Text)
        Assert.Equal(6, Find(Of ComboBox)("monthSelect").SelectedIndex)
        Assert.Equal("2027", Find(Of TextBox)("Year").Text)
        ' OK empties the output instead of calculating.
        Assert.True(ClickAndAnswer(Find(Of Button)("calculateButton"), DialogResult.OK))
        Assert.Equal("", Find(Of TextBox)("outputText").Text)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheForm()
        Calculate(5, "2026", "paydayCheckbox")
        Find(Of ComboBox)("monthSelect").SelectedIndex = 2
        Find(Of TextBox)("Year").Text = "2030"
        Find(Of CheckBox)("firstWorkdayCheckbox").Checked = True
        ' Clear resets the inputs, the label and the output at once, without opening a box.
        Find(Of Button)("clearButton").PerformClick()
        Assert.Equal("", Find(Of TextBox)("Year").Text)
        Assert.Equal(-1, Find(Of ComboBox)("monthSelect").SelectedIndex)
        Assert.False(Find(Of CheckBox)("firstWorkdayCheckbox").Checked)
        Assert.Equal("", Find(Of Label)("outputLabel").Text)
        Assert.Equal("", Find(Of TextBox)("outputText").Text)
    End Sub

    <Fact>
    Public Sub ExitClosesOnlyWhenAnsweredYes()
        ' No leaves the form open. Yes disposes it, and Dispose then runs again on the disposed
        ' form.
        Assert.True(ClickAndAnswer(Find(Of Button)("exitButton"), DialogResult.No))
        Assert.False(form.IsDisposed)
        Assert.True(ClickAndAnswer(Find(Of Button)("exitButton"), DialogResult.Yes))
        Assert.True(form.IsDisposed)
    End Sub
End Class
