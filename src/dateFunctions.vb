''' <summary>
''' Builds labeled text lines for chosen days of a given month and year. Each function walks every
''' date from the 1st up to, but not including, the 1st of the next month. It stores the chosen days
''' in an OrderedDictionary keyed by day number, with the DayOfWeek as the value, and then prints
''' one line per entry. The functions share no state and may be called in any order, but the
''' DateTime constructor throws for an invalid month or year.
''' </summary>
Class dateFunctions
    Public Shared Function calculatePayDays(month As Integer, year As Integer) As String
        Dim info As String = ""
        'initialize dates
        Dim startDate As New DateTime(year, month, 1)
        ' The end date is an exclusive bound, and AddMonths moves December into January of the
        ' next year.
        Dim endDate As DateTime = startDate.AddMonths(1)
        Dim current As DateTime
        Dim index As Integer
        'initialize list
        Dim myDays As New Collections.Specialized.OrderedDictionary
        Dim myDaysEnum As IDictionaryEnumerator
        'initialize loop
        index = 0
        current = startDate
        Do While current < endDate
            If current.DayOfWeek.ToString.Equals("Friday") Then
                'add the first and third Friday of the month
                If index = 0 OrElse index = 2 Then
                    myDays.Add(current.Day, current.DayOfWeek)
                End If
                index = index + 1
            End If
            current = current.AddDays(1)
        Loop
        'return days to list
        myDaysEnum = myDays.GetEnumerator()
        Do While myDaysEnum.MoveNext()
            ' The DayOfWeek value converts to its enum name, giving lines such as "PAYDAY: 15,
            ' Friday".
            info = info + "PAYDAY: " + Convert.ToString(myDaysEnum.Key) + ", " + Convert.ToString(myDaysEnum.Value) + Environment.NewLine
        Loop
        Return info
    End Function
    Public Shared Function firstWorkingDay(month As Integer, year As Integer) As String
        'initialize dates
        Dim info As String = ""
        Dim startDate As New DateTime(year, month, 1)
        Dim endDate As DateTime = startDate.AddMonths(1)
        Dim current As DateTime
        Dim myDays As New Collections.Specialized.OrderedDictionary
        Dim myDaysEnum As IDictionaryEnumerator
        'iterate through list
        Dim setOnce As Boolean = True
        current = startDate
        Do While current < endDate
            ' Once setOnce is cleared, later weekdays are skipped while the loop still runs to the
            ' month's end; for June 2024, which starts on a Saturday, Monday the 3rd is kept.
            If setOnce = True AndAlso Not current.DayOfWeek.ToString.Equals("Saturday") AndAlso Not current.DayOfWeek.ToString.Equals("Sunday") Then
                setOnce = False
                myDays.Add(current.Day, current.DayOfWeek)
            End If
            current = current.AddDays(1)
        Loop
        'return days to list
        myDaysEnum = myDays.GetEnumerator()
        Do While myDaysEnum.MoveNext()

            info = info + "FIRST BUSINESS DAY: " + Convert.ToString(myDaysEnum.Key) + ", " + Convert.ToString(myDaysEnum.Value) + Environment.NewLine

        Loop
        Return info
    End Function
    Public Shared Function lastWorkingDay(month As Integer, year As Integer) As String
        Dim info As String = ""
        'initialize dates
        Dim startDate As New DateTime(year, month, 1)
        Dim endDate As DateTime = startDate.AddMonths(1)
        Dim current As DateTime
        'initialize collections
        Dim myDays As New Collections.Specialized.OrderedDictionary
        Dim myDaysEnum As IDictionaryEnumerator
        'iterate through month list and add working days
        current = startDate
        Do While current < endDate
            If Not current.DayOfWeek.ToString.Equals("Saturday") AndAlso Not current.DayOfWeek.ToString.Equals("Sunday") Then
                'add first working day if one doesn't exist
                If myDays.Count = 0 Then
                    myDays.Add(current.Day, current.DayOfWeek)
                End If
                'if a working day exists, remove all working days and add the latest working day to the list
                If myDays.Count > 0 Then
                    myDays.Clear()
                    myDays.Add(current.Day, current.DayOfWeek)
                End If
            End If
            current = current.AddDays(1)
        Loop
        'get last day of collection
        myDaysEnum = myDays.GetEnumerator()
        ' The loop runs at most once, because the dictionary never holds more than one entry.
        Do While myDaysEnum.MoveNext()
            info = info + "LAST BUSINESS DAY: " + Convert.ToString(myDaysEnum.Key) + ", " + Convert.ToString(myDaysEnum.Value) + Environment.NewLine
        Loop
        Return info
    End Function
End Class
