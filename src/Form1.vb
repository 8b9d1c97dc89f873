Imports System.Drawing.Drawing2D
Public Class Form1
    Private Sub exitButton_Click(sender As Object, e As EventArgs)
        If MessageBox.Show("Are you sure you want to exit this application?", "Close Application", MessageBoxButtons.YesNo) = DialogResult.Yes Then 'allows for a message box to popup and give the user the option of cancelling the action
            [Close]()
        End If
    End Sub

    ''' <summary>
    ''' Every run that is not cancelled at the warning
    ''' clears the inputs afterwards, so each calculation needs fresh input.
    ''' </summary>
    Private Sub calculateButton_Click(sender As Object, e As EventArgs)
        Dim MyMonth As Integer
        Dim MyYear As Integer
        Dim YearParsed As Boolean = Int32.TryParse(Year.Text, MyYear) 'assigns passed year value to myyear in integer format
        ' monthSelect is a drop-down list of "1" to "12", so this fails only when nothing is
        ' selected. A failed parse leaves 0.
        Dim MonthParsed As Boolean = Int32.TryParse(monthSelect.Text, MyMonth) 'assigns passed month value to mymonth in integer format
        Dim CheckBoxNull As Boolean
        If (paydayCheckbox.Checked = True OrElse firstWorkdayCheckbox.Checked = True OrElse lastWorkdayCheckbox.Checked = True) Then 'checks that at least one check box has been selected
            CheckBoxNull = False
        Else
            CheckBoxNull = True
        End If

        ' Cancel stops here and keeps the inputs; after OK processing continues, and with nothing
        ' ticked and valid input the output is empty.
        If CheckBoxNull = True Then
            If MessageBox.Show("You must select something to calculate", "Appication Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If
        End If


        outputText.Text = ""

        ' The range test also rejects the 0 left by a failed parse.
        If YearParsed = True AndAlso MonthParsed = True AndAlso (MyYear > 2010 AndAlso MyYear < 2300) Then 'error checks, only allows a year of 2011-2299
            Dim outputStr As String = ""
            If paydayCheckbox.Checked = True Then 'if the checkbox is checked call function
                ' Results are joined in this fixed order with no separator added here.
                outputStr = outputStr & dateFunctions.calculatePayDays(MyMonth, MyYear)
            End If
            If firstWorkdayCheckbox.Checked = True Then 'if the checkbox is checked call function
                outputStr = outputStr & dateFunctions.firstWorkingDay(MyMonth, MyYear)
            End If
            If lastWorkdayCheckbox.Checked = True Then 'if the checkbox is checked call function
                outputStr = outputStr & dateFunctions.lastWorkingDay(MyMonth, MyYear)
            End If

            outputText.Text = outputStr 'assigns return from functions as the output
        Else
            outputText.Text = "ERROR: Must have valid month and year" 'if input is missing
        End If

        ' Must run before the year and month are reset below, or the label would show empty
        ' values.
        outputLabel.Text = "Output for month: " & monthSelect.Text & ", year: " & Year.Text 'gives output label a value
        paydayCheckbox.Checked = False 'uncheck all checkboxes
        firstWorkdayCheckbox.Checked = False
        lastWorkdayCheckbox.Checked = False

        Year.Text = "" 'set year textbox to nothing
        monthSelect.SelectedIndex = -1 'set month selection to not being selecting anything
    End Sub

    Private Sub clearButton_Click(sender As Object, e As EventArgs)
        paydayCheckbox.Checked = False              'unchecks the checkboxes
        firstWorkdayCheckbox.Checked = False
        lastWorkdayCheckbox.Checked = False

        Year.Text = ""                              'resets textbox
        monthSelect.SelectedIndex = -1              'resets the selection

        outputLabel.Text = ""                       'sets the value of the label and textbox to nothing
        outputText.Text = ""
    End Sub

End Class
