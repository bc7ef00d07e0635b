' Converts between calendar dates and a number of the form year × 1000 + day of the year, so 4
' July 1776 is 1776186, for a start and a stop date, and reports the number of days between them.
' Moving either date picker runs its calculate...Output method. That method formats the picker
' value with the invariant culture, turns it into the number with ConvertToJulianDate, clamps it
' to the allowed range and writes it to the matching text box, and calculateDifferenceDateOutput
' then reads both boxes. Typing numbers and pressing the calculate button goes the other way:
' convertFromJulianDate builds a date string, the string is assigned to the picker, and the picker
' value is converted back so the box shows the full normalized number. The lastStartYearInteger
' and lastStopYearInteger fields hold the year used to complete short typed years. Exiting starts
' a timer that hides the controls one by one before closing the form.
Option Strict On
Option Explicit On 

Public Class mainForm
    ''' <summary>
    ''' Year bounds used by convertFromJulianDate when clamping a typed year; the date bounds below
    ''' apply to the whole numbers produced from the pickers.
    ''' </summary>
    Const MINIMUM_YEAR_Integer As Integer = 1776
    Const MAXIMUM_YEAR_Integer As Integer = 9976
    ''' <summary>
    ''' The date bounds are the year-and-day form of the two strings below: 1776 and 9976 are both
    ''' leap years, 182 days come before July, and 182 + 4 = 186.
    ''' </summary>
    Const MINIMUM_DATE_Integer As Integer = 1776186
    Const MAXIMUM_DATE_Integer As Integer = 9976186
    ''' <summary>
    ''' Both strings are in the invariant culture's month-first order and are parsed with that
    ''' culture whenever a picker has to be reset to a bound.
    ''' </summary>
    Const MINIMUM_DATE_String As String = "07/04/1776 10:52:46 AM"
    Const MAXIMUM_DATE_String As String = "07/04/9976 10:52:46 AM"

    ''' <summary>
    ''' February is 28 here; ConvertToJulianDate adds the leap day separately after it has summed
    ''' the months.
    ''' </summary>
    Const THE_NUMBER_OF_DAYS_IN_JANUARY_Integer As Integer = 31
    Const THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer As Integer = 28
    Const THE_NUMBER_OF_DAYS_IN_MARCH_Integer As Integer = 31
    Const THE_NUMBER_OF_DAYS_IN_APRIL_Integer As Integer = 30
    Const THE_NUMBER_OF_DAYS_IN_MAY_Integer As Integer = 31
    Const THE_NUMBER_OF_DAYS_IN_JUNE_Integer As Integer = 30
    Const THE_NUMBER_OF_DAYS_IN_JULY_Integer As Integer = 31
    Const THE_NUMBER_OF_DAYS_IN_AUGUST_Integer As Integer = 31
    Const THE_NUMBER_OF_DAYS_IN_SEPTEMBER_Integer As Integer = 30
    Const THE_NUMBER_OF_DAYS_IN_OCTOBER_Integer As Integer = 31
    Const THE_NUMBER_OF_DAYS_IN_NOVEMBER_Integer As Integer = 30
    Const THE_NUMBER_OF_DAYS_IN_DECEMBER_Integer As Integer = 31

    ''' <summary>
    ''' Month numbers returned by the day-of-year search in convertFromJulianDate.
    ''' </summary>
    Const JANUARY_Integer As Integer = 1
    Const FEBRUARY_Integer As Integer = 2
    Const MARCH_Integer As Integer = 3
    Const APRIL_Integer As Integer = 4
    Const MAY_Integer As Integer = 5
    Const JUNE_Integer As Integer = 6
    Const JULY_Integer As Integer = 7
    Const AUGUST_Integer As Integer = 8
    Const SEPTEMBER_Integer As Integer = 9
    Const OCTOBER_Integer As Integer = 10
    Const NOVEMBER_Integer As Integer = 11
    Const DECEMBER_Integer As Integer = 12

    ''' <summary>
    ''' Days that come before the first of each month in a common year, e.g. March is 59 = 31 + 28.
    ''' convertFromJulianDate picks the last month whose value is below the day of the year.
    ''' </summary>
    Const DAYS_IN_YEAR_AS_OF_JANUARY_Integer As Integer = 0
    Const DAYS_IN_YEAR_AS_OF_FEBRUARY_Integer As Integer = 31
    Const DAYS_IN_YEAR_AS_OF_MARCH_Integer As Integer = 59
    Const DAYS_IN_YEAR_AS_OF_APRIL_Integer As Integer = 90
    Const DAYS_IN_YEAR_AS_OF_MAY_Integer As Integer = 120
    Const DAYS_IN_YEAR_AS_OF_JUNE_Integer As Integer = 151
    Const DAYS_IN_YEAR_AS_OF_JULY_Integer As Integer = 181
    Const DAYS_IN_YEAR_AS_OF_AUGUST_Integer As Integer = 212
    Const DAYS_IN_YEAR_AS_OF_SEPTEMBER_Integer As Integer = 243
    Const DAYS_IN_YEAR_AS_OF_OCTOBER_Integer As Integer = 273
    Const DAYS_IN_YEAR_AS_OF_NOVEMBER_Integer As Integer = 304
    Const DAYS_IN_YEAR_AS_OF_DECEMBER_Integer As Integer = 334
    ''' <summary>
    ''' Also used as the multiplier for whole years between two dates, and as the clamp day when a
    ''' year is pulled down to the maximum.
    ''' </summary>
    Const DAYS_IN_THE_YEAR_Integer As Integer = 365

    ''' <summary>
    ''' Leap-year counterpart of the table above; every value from March on is one larger because
    ''' February has 29 days.
    ''' </summary>
    Const DAYS_IN_LEAP_YEAR_AS_OF_JANUARY_Integer As Integer = 0
    Const DAYS_IN_LEAP_YEAR_AS_OF_FEBRUARY_Integer As Integer = 31
    Const DAYS_IN_LEAP_YEAR_AS_OF_MARCH_Integer As Integer = 60
    Const DAYS_IN_LEAP_YEAR_AS_OF_APRIL_Integer As Integer = 91
    Const DAYS_IN_LEAP_YEAR_AS_OF_MAY_Integer As Integer = 121
    Const DAYS_IN_LEAP_YEAR_AS_OF_JUNE_Integer As Integer = 152
    Const DAYS_IN_LEAP_YEAR_AS_OF_JULY_Integer As Integer = 182
    Const DAYS_IN_LEAP_YEAR_AS_OF_AUGUST_Integer As Integer = 213
    Const DAYS_IN_LEAP_YEAR_AS_OF_SEPTEMBER_Integer As Integer = 244
    Const DAYS_IN_LEAP_YEAR_AS_OF_OCTOBER_Integer As Integer = 274
    Const DAYS_IN_LEAP_YEAR_AS_OF_NOVEMBER_Integer As Integer = 305
    Const DAYS_IN_LEAP_YEAR_AS_OF_DECEMBER_Integer As Integer = 335
    Const DAYS_IN_THE_LEAP_YEAR_Integer As Integer = 366

    ''' <summary>
    ''' Reference years for completing one-, two- or three-digit typed years. mainForm_Load replaces
    ''' the 2000 defaults with the current year, and the calculate button updates each one after a
    ''' conversion.
    ''' </summary>
    Dim lastStartYearInteger As Integer = 2000
    Dim lastStopYearInteger As Integer = 2000
    ''' <summary>
    ''' Fallback numbers used when calculateDifferenceDateOutput cannot parse a text box; 2000001 is
    ''' day 1 of year 2000.
    ''' </summary>
    Dim lastStartJulianDateInteger As Integer = 2000001
    Dim lastStopJulianDateInteger As Integer = 2000001

    ''' <summary>
    ''' Runs the UI thread as a single-threaded apartment, which Windows Forms needs for clipboard,
    ''' drag-and-drop and common dialogs.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Run blocks until the form closes, so the program ends when exitTimer_Tick calls
        ' Me.Close.
        System.Windows.Forms.Application.Run(New mainForm)
    End Sub

    Public Sub New()
        ' InitializeComponent creates the controls that every handler below touches, so it must
        ' run before any of them can fire.
        MyBase.New()
        InitializeComponent()
    End Sub


#Region "Calculations and Form Events"


    ''' <summary>
    ''' Applies typed numbers to the pickers. For each side whose box has text, the number is
    ''' expanded into a date, pushed into the picker, and then converted back so the box holds the
    ''' full seven-digit form; a side with an empty box is refilled from its picker instead.
    ''' Afterwards the button hides itself and the title label returns, the reverse of what the text
    ''' boxes' Enter handlers show.
    ''' </summary>
    Private Sub calculateJulianDateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles calculateJulianDateButton.Click
        Dim startDateInteger As Integer
        Dim stopDateInteger As Integer

        Dim startDateString As String = ""
        Dim stopDateString As String = ""

        Dim startJulianDateString As String = ""
        Dim stopJulianDateString As String = ""

        Dim dateTimeString As String = ""

        startDateInteger = 0
        stopDateInteger = 0

        dateTimeString = ""

        startJulianDateString = startJulianDateTextBox.Text

        If startJulianDateString <> "" Then
            ' lastStartYearInteger fills in the missing leading digits of a short year; for
            ' example, with 2024 stored, "5123" becomes year 2025, day 123.
            startDateString = convertFromJulianDate(sender, e, startJulianDateString, lastStartYearInteger)
            ' Assigning the picker raises its ValueChanged handler when the date changes, which
            ' recalculates the start box, applies the range clamp and refreshes the difference.
            startDateTimePicker.Value = Convert.ToDateTime(startDateString, Globalization.CultureInfo.InvariantCulture)

            ' Reading the value back means the number is built from the date the picker actually
            ' holds after any clamp, not from the raw text.
            dateTimeString = Convert.ToString(startDateTimePicker.Value, Globalization.CultureInfo.InvariantCulture)
            startDateInteger = ConvertToJulianDate(sender, e, dateTimeString)

            ' Writing the recomputed number turns short or day-only entries into the full form;
            ' for example, "60" with reference 2024 becomes 29 February 2024 and then 2024060.
            startJulianDateTextBox.Text = startDateInteger.ToString
            startJulianDateString = startJulianDateTextBox.Text

            startDateInteger = Integer.Parse(startJulianDateString)
            ' Convert.ToInt16 rounds the quotient to the nearest integer. The day part is at most
            ' 366, so the fraction stays below .5 and the result is the year, e.g. 2024366 / 1000
            ' = 2024.366 gives 2024.
            lastStartYearInteger = Convert.ToInt16(startDateInteger / 1000)
        Else
            ' An empty box takes its number from the picker instead, including the range clamp and
            ' the difference.
            calculateStartJulianDateOutput(sender, e)
        End If

        stopJulianDateString = stopJulianDateTextBox.Text

        If stopJulianDateString <> "" Then
            ' Same sequence for the stop side, completing short entries from lastStopYearInteger.
            stopDateString = convertFromJulianDate(sender, e, stopJulianDateString, lastStopYearInteger)
            stopDateTimePicker.Value = Convert.ToDateTime(stopDateString, Globalization.CultureInfo.InvariantCulture)

            dateTimeString = Convert.ToString(stopDateTimePicker.Value, Globalization.CultureInfo.InvariantCulture)
            stopDateInteger = ConvertToJulianDate(sender, e, dateTimeString)

            stopJulianDateTextBox.Text = stopDateInteger.ToString
            stopJulianDateString = stopJulianDateTextBox.Text

            stopDateInteger = Integer.Parse(stopJulianDateString)
            lastStopYearInteger = Convert.ToInt16(stopDateInteger / 1000)
        Else
            calculateStopJulianDateOutput(sender, e)
        End If

        ' Swaps the button back for the title label, undoing what entering a text box showed.
        calculateJulianDateButton.Visible = False
        julianDateTitleLabel.Visible = True
        julianDateTitleLabel.Focus()

    End Sub


    ''' <summary>
    ''' Converts the start picker's date to the year-and-day number and puts it in the start box.
    ''' Dates outside 1776186 to 9976186 are pulled back to the nearest bound with an error message:
    ''' 1 January 1776 gives 1776001, which is below the minimum, so the box shows 1776186 and the
    ''' picker is reset to 4 July 1776. The method ends by recalculating the difference, which reads
    ''' the box just written.
    ''' </summary>
    Public Sub calculateStartJulianDateOutput(ByVal sender As Object, ByVal e As Object)
        Dim dateTimeString As String = ""

        Dim dateInteger As Integer = 0

        Dim outputString As String

        outputString = ""

        ' Invariant formatting gives the zero-padded, month-first "MM/dd/yyyy" prefix that
        ' ConvertToJulianDate reads by character position.
        dateTimeString = Convert.ToString(startDateTimePicker.Value, Globalization.CultureInfo.InvariantCulture)

        dateInteger = ConvertToJulianDate(sender, e, dateTimeString)

        If dateInteger < MINIMUM_DATE_Integer Then
            ' The message quotes the bound in its number form, 1776186, not as a calendar date.
            outputString = "Date can not be less than " & MINIMUM_DATE_Integer & "."
            MessageBox.Show(outputString, "Date Error:", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            dateInteger = MINIMUM_DATE_Integer
            ' Resetting the picker raises ValueChanged, which runs this method again with the
            ' bound date before this call continues. The bound is in range, so that inner run
            ' shows no message.
            startDateTimePicker.Value = Convert.ToDateTime(MINIMUM_DATE_String, Globalization.CultureInfo.InvariantCulture)

        End If

        If dateInteger > MAXIMUM_DATE_Integer Then
            outputString = "Date can not be greater than " & MAXIMUM_DATE_Integer & "."
            MessageBox.Show(outputString, "Date Error:", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            dateInteger = MAXIMUM_DATE_Integer
            startDateTimePicker.Value = Convert.ToDateTime(MAXIMUM_DATE_String, Globalization.CultureInfo.InvariantCulture)
        End If

        ' Writing the box raises its TextChanged check, which accepts any number up to the
        ' maximum.
        startJulianDateTextBox.Text = dateInteger.ToString

        calculateDifferenceDateOutput(sender, e)

    End Sub


    ''' <summary>
    ''' Stop-side twin of calculateStartJulianDateOutput with the same bounds and messages. Only the
    ''' order of updates in the over-maximum branch differs.
    ''' </summary>
    Public Sub calculateStopJulianDateOutput(ByVal sender As Object, ByVal e As Object)
        Dim dateTimeString As String = ""

        Dim dateInteger As Integer = 0

        Dim outputString As String

        outputString = ""

        dateTimeString = Convert.ToString(stopDateTimePicker.Value, Globalization.CultureInfo.InvariantCulture)

        dateInteger = ConvertToJulianDate(sender, e, dateTimeString)

        If dateInteger < MINIMUM_DATE_Integer Then
            outputString = "Date can not be less than " & MINIMUM_DATE_Integer & "."
            MessageBox.Show(outputString, "Date Errorrrrrr:", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            dateInteger = MINIMUM_DATE_Integer
            stopDateTimePicker.Value = Convert.ToDateTime(MINIMUM_DATE_String, Globalization.CultureInfo.InvariantCulture)
        End If

        If dateInteger > MAXIMUM_DATE_Integer Then
            dateInteger = MAXIMUM_DATE_Integer
            stopJulianDateTextBox.Text = MAXIMUM_DATE_Integer.ToString
            stopDateTimePicker.Value = Convert.ToDateTime(MAXIMUM_DATE_String, Globalization.CultureInfo.InvariantCulture)
            outputString = "Date can not be greater than " & MAXIMUM_DATE_Integer & "."
            MessageBox.Show(outputString, "Date Errorrrrrrr:", MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
        End If

        ' The box is overwritten here in every case, so it ends with the clamped number even after
        ' the earlier write in the maximum branch.
        stopJulianDateTextBox.Text = dateInteger.ToString

        calculateDifferenceDateOutput(sender, e)

    End Sub

    ''' <summary>
    ''' Computes the day count from the numbers in the two boxes without converting them back to
    ''' dates. It adds the remaining part of the earlier year, the day of the later year, and the
    ''' whole years in between. The result goes to differenceLabel, with weeks and years added for
    ''' longer spans. Both boxes must hold the full year-and-day form, because the year is taken
    ''' from the thousands.
    ''' </summary>
    Public Sub calculateDifferenceDateOutput(ByVal sender As Object, ByVal e As Object)


        Dim startDateYTDInteger As Integer
        Dim stopDateYTDInteger As Integer

        Dim leapYearRemainderInteger As Integer
        Dim yearNumberInteger As Integer

        Dim outputString As String = ""
        Dim jdString As String = ""

        Dim yearsBetweenInteger As Integer
        Dim yearBeforeStartInteger As Integer
        Dim yearAfterStartInteger As Integer
        Dim yearBeforeStopInteger As Integer
        Dim yearAfterStopInteger As Integer

        Dim jdStringError As Exception
        Dim numberOfLeapYearsInteger As Integer

        Dim startYearNumberInteger As Integer
        Dim stopYearNumberInteger As Integer
        Dim startYearYTDInteger As Integer
        Dim stopYearYTDInteger As Integer

        Dim differenceInteger As Integer


        startDateYTDInteger = 0
        stopDateYTDInteger = 0

        startYearNumberInteger = 0
        stopYearNumberInteger = 0
        startYearYTDInteger = 0
        stopYearYTDInteger = 0

        outputString = ""
        jdString = ""

        Dim isStartLeapYear As Boolean = False
        Dim isStopLeapYear As Boolean = False


        yearNumberInteger = 0

        differenceInteger = 0

        numberOfLeapYearsInteger = 0

        leapYearRemainderInteger = 0

        ' A parse failure on either box, such as an empty box while the user is typing, replaces
        ' both numbers with the fallback fields.
        Try
            jdString = startJulianDateTextBox.Text

            startDateYTDInteger = Integer.Parse(jdString)

            jdString = stopJulianDateTextBox.Text

            stopDateYTDInteger = Integer.Parse(jdString)

        Catch jdStringError
            startDateYTDInteger = lastStartJulianDateInteger
            stopDateYTDInteger = lastStopJulianDateInteger
        End Try


        ' The split depends on the number being year × 1000 + day. As in the button handler, the
        ' day part never lifts the quotient's fraction to .5, so Convert.ToInt16 yields the year.
        startYearYTDInteger = startDateYTDInteger Mod 1000
        startYearNumberInteger = Convert.ToInt16(startDateYTDInteger / 1000)

        stopYearYTDInteger = stopDateYTDInteger Mod 1000
        stopYearNumberInteger = Convert.ToInt16(stopDateYTDInteger / 1000)

        ' Each flag is used below when its year is the earlier one.
        leapYearRemainderInteger = startYearNumberInteger Mod If(startYearNumberInteger Mod 100 = 0, 400, 4)

        If leapYearRemainderInteger > 0 Then
            isStartLeapYear = False
        Else
            isStartLeapYear = True
        End If

        leapYearRemainderInteger = stopYearNumberInteger Mod If(stopYearNumberInteger Mod 100 = 0, 400, 4)

        If leapYearRemainderInteger > 0 Then
            isStopLeapYear = False
        Else
            isStopLeapYear = True
        End If

        numberOfLeapYearsInteger = 0
        yearsBetweenInteger = 0

        ' The branches count the whole years strictly between into yearsBetweenInteger, plus the
        ' leap years among them.
        ' Example: 2020 to 2024 counts 2021..2023, which is 3 years and no leap year. Adjacent or
        ' equal years reach the last branch and count 0.
        yearAfterStartInteger = startYearNumberInteger + 1
        yearBeforeStartInteger = startYearNumberInteger - 1
        yearAfterStopInteger = stopYearNumberInteger + 1
        yearBeforeStopInteger = stopYearNumberInteger - 1

        ' The first two branches handle years exactly two apart, where one year lies between; the
        ' loops handle gaps of three or more years, in either order.
        If yearBeforeStopInteger = yearAfterStartInteger Then
            yearsBetweenInteger = 1
            yearNumberInteger = yearBeforeStopInteger
            leapYearRemainderInteger = yearNumberInteger Mod If(yearNumberInteger Mod 100 = 0, 400, 4)

            If leapYearRemainderInteger = 0 Then
                numberOfLeapYearsInteger = 1
            End If

        ElseIf yearBeforeStartInteger = yearAfterStopInteger Then
            yearsBetweenInteger = 1
            yearNumberInteger = yearBeforeStartInteger
            leapYearRemainderInteger = yearNumberInteger Mod If(yearNumberInteger Mod 100 = 0, 400, 4)

            If leapYearRemainderInteger = 0 Then
                numberOfLeapYearsInteger = 1
            End If

        ElseIf yearBeforeStopInteger > yearAfterStartInteger Then

            ' Each year counted here adds 365 days below, and each leap year among them adds one
            ' more.
            For yearNumberInteger = yearAfterStartInteger To yearBeforeStopInteger
                yearsBetweenInteger = yearsBetweenInteger + 1
                leapYearRemainderInteger = yearNumberInteger Mod If(yearNumberInteger Mod 100 = 0, 400, 4)

                If leapYearRemainderInteger = 0 Then
                    numberOfLeapYearsInteger = numberOfLeapYearsInteger + 1
                End If
            Next


        ElseIf yearBeforeStartInteger > yearAfterStopInteger Then

            For yearNumberInteger = yearAfterStopInteger To yearBeforeStartInteger
                yearsBetweenInteger = yearsBetweenInteger + 1
                leapYearRemainderInteger = yearNumberInteger Mod If(yearNumberInteger Mod 100 = 0, 400, 4)

                If leapYearRemainderInteger = 0 Then
                    numberOfLeapYearsInteger = numberOfLeapYearsInteger + 1
                End If

            Next
        Else
            numberOfLeapYearsInteger = 0
        End If

        differenceInteger = 0

        ' Later stop year: the days left in the start year after its day, plus the stop day, plus
        ' 365 for each whole year between and one for each leap year among them. Example: 2020060
        ' to 2022060 gives (366 − 60) + 60 + 365 + 0 = 731.
        If stopYearNumberInteger > startYearNumberInteger Then
            If isStartLeapYear = False Then

                differenceInteger = (stopYearYTDInteger + _
                                (DAYS_IN_THE_YEAR_Integer - startYearYTDInteger))

            Else

                differenceInteger = (stopYearYTDInteger + _
                                (DAYS_IN_THE_LEAP_YEAR_Integer - startYearYTDInteger))

            End If


            differenceInteger = differenceInteger + _
                (yearsBetweenInteger * DAYS_IN_THE_YEAR_Integer)

            differenceInteger = differenceInteger + numberOfLeapYearsInteger


        ElseIf startYearNumberInteger > stopYearNumberInteger Then
            ' Earlier stop year: the same sum with the roles swapped, so the count does not depend
            ' on which date is later.
            If isStopLeapYear = False Then

                differenceInteger = (startYearYTDInteger + _
                                (DAYS_IN_THE_YEAR_Integer - stopYearYTDInteger))

            Else

                differenceInteger = (startYearYTDInteger + _
                                (DAYS_IN_THE_LEAP_YEAR_Integer - stopYearYTDInteger))

            End If


            differenceInteger = differenceInteger + _
                    (yearsBetweenInteger * DAYS_IN_THE_YEAR_Integer)

            differenceInteger = differenceInteger + numberOfLeapYearsInteger

        Else
            ' Same year: the plain distance between the two day numbers; for example, 2024010 and
            ' 2024003 give 7.
            If stopYearYTDInteger > startYearYTDInteger Then
                differenceInteger = stopYearYTDInteger - startYearYTDInteger

            ElseIf startYearYTDInteger > stopYearYTDInteger Then
                differenceInteger = startYearYTDInteger - stopYearYTDInteger
            Else
                differenceInteger = 0
            End If

            yearsBetweenInteger = 0

        End If

        outputString = "The Difference is " & differenceInteger.ToString & " Days"

        ' Spans longer than a week add a weeks figure computed with floating-point division; for
        ' example, 10 days give 10 / 7 ≈ 1.43 weeks, formatted with the "N" number format.
        If differenceInteger > 7 Then

            outputString = "The Difference is (" & differenceInteger.ToString & _
                           " Days) or (" & _
                           (differenceInteger / 7).ToString("N") & _
                           " Weeks)"

        End If


        ' Spans over 366 days add a years figure: the counted leap days are removed and the rest
        ' is divided by 365. Only leap years strictly between the two dates are removed, so 731
        ' days with none between show about 2.00 years.
        If differenceInteger > DAYS_IN_THE_LEAP_YEAR_Integer Then

            outputString = outputString & " or (" & _
                           ((differenceInteger - numberOfLeapYearsInteger) / 365).ToString("N") & _
                           " Years)"

        End If

        outputString = outputString & "."

        ' Equal numbers hide the label rather than showing a zero difference.
        If startDateYTDInteger = stopDateYTDInteger Then

            differenceLabel.Text = ""
            differenceLabel.Visible = False

        Else

            differenceLabel.Text = outputString
            differenceLabel.Visible = True

        End If


    End Sub


    ''' <summary>
    ''' Each context menu item forwards to its main menu handler, so both menus behave the same way.
    ''' </summary>
    Private Sub exitContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitContextMenuItem.Click
        fileExitMenuItem_Click(sender, e)
    End Sub

    Private Sub helpAboutContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpAboutContextMenuItem.Click
        helpAboutMenuItem_Click(sender, e)
    End Sub

    Private Sub helpAboutJulianDateContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpAboutJulianDateContextMenuItem.Click
        helpAboutTheJulianDateFormatMenuItem_Click(sender, e)
    End Sub


    Private Sub helpCopyrightContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpCopyrightContextMenuItem.Click
        helpCopyrightMenuItem_Click(sender, e)
    End Sub


    Private Sub helpUpperAndLowerLimitsContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpUpperAndLowerLimitsContextMenuItem.Click
        helpUpperAndLowerLimitsMenuItem_Click(sender, e)
    End Sub

    Private Sub resetStartDateContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetStartDateContextMenuItem.Click
        fileResetStartDateMenuItem_Click(sender, e)
    End Sub

    Private Sub resetStopDateContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetStopDateContextMenuItem.Click
        fileResetStopDateMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Turns a typed number into a "M/D/YYYY 10:52:46 AM" string. A number up to 366 is taken as a
    ''' day in lastCalculatedYearInteger; otherwise the thousands give the year and the last three
    ''' digits give the day. Years of one to three digits are completed from the reference year,
    ''' out-of-range years are clamped with a message, and the day is then located in the month
    ''' table for the resulting year.
    ''' </summary>
    Function convertFromJulianDate(ByVal sender As Object, ByVal e As Object, ByVal julianDateString As String, ByVal lastCalculatedYearInteger As Integer) As String

        Dim dayOfTheYearInteger As Integer = 0
        Dim dayOfTheMonthInteger As Integer = 0
        Dim monthInteger As Integer = 0
        Dim yearInteger As Integer = 0
        Dim jdInteger As Integer = 0
        Dim julianDateErrorException As Exception
        Dim outputString As String
        Dim baseYearInteger As Integer = 0
        Dim isLeapYear As Boolean = True
        Dim leapYearRemainderInteger As Integer = 0
        Dim dateTimeString As String = ""
        dayOfTheYearInteger = 0

        outputString = ""

        Try
            jdInteger = Integer.Parse(julianDateString)

            ' Up to 366 the input is only a day, so the year stays 0 here and is taken from the
            ' reference year below.
            If jdInteger <= DAYS_IN_THE_LEAP_YEAR_Integer Then
                yearInteger = 0
            Else
                yearInteger = jdInteger \ 1000
            End If

            dayOfTheYearInteger = jdInteger Mod 1000

        Catch julianDateErrorException
            ' On an unparsable string the day stays 0 and the year falls back to the reference
            ' year, so after the "000 Day" message the result is 1 January of that year. The two
            ' output calls first refill both boxes from the pickers.
            MessageBox.Show("Problems Converting Input from Julian Date.", _
                            """Convert_From_Julian_Date"" Error:", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            yearInteger = lastCalculatedYearInteger
            calculateStartJulianDateOutput(sender, e)
            calculateStopJulianDateOutput(sender, e)
        End Try

        ' Completion keeps the typed digits as the low digits of the year and takes the higher
        ' digits from the reference year's decade, century or millennium.
        If yearInteger = 0 Then

            yearInteger = lastCalculatedYearInteger

        ElseIf yearInteger < 10 Then
            ' (L − 5) / 10, rounded with midpoints away from zero, gives the reference year's
            ' decade. With 2019: 2014 / 10 = 201.4 → 201 → 2010. With 2010: 2005 / 10 = 200.5 →
            ' 201 → 2010.
            baseYearInteger = lastCalculatedYearInteger - 5
            baseYearInteger = Convert.ToInt16(Math.Round(baseYearInteger / 10, MidpointRounding.AwayFromZero))
            baseYearInteger = baseYearInteger * 10
            yearInteger = yearInteger + baseYearInteger

        ElseIf yearInteger < 100 Then
            ' Two digits take the century. With reference 2000 and entry 24060: (2000 − 50) / 100
            ' = 19.5 → 20, so the year is 2024 and the day is 60.
            baseYearInteger = lastCalculatedYearInteger - 50
            baseYearInteger = Convert.ToInt16(Math.Round(baseYearInteger / 100, MidpointRounding.AwayFromZero))
            baseYearInteger = baseYearInteger * 100
            yearInteger = yearInteger + baseYearInteger
        ElseIf yearInteger < 1000 Then
            ' Three digits take the millennium. With reference 2024 and entry 976100: (2024 − 500)
            ' / 1000 = 1.524 → 2, giving year 2976, day 100.
            baseYearInteger = lastCalculatedYearInteger - 500
            baseYearInteger = Convert.ToInt16(Math.Round(baseYearInteger / 1000, MidpointRounding.AwayFromZero))
            baseYearInteger = baseYearInteger * 1000
            yearInteger = yearInteger + baseYearInteger
        Else
            ' year is good
            yearInteger = yearInteger
        End If

        ' The year clamp uses day 1 of the lowest year and day 365 of the highest. The date-level
        ' bounds are applied afterwards, when the result is assigned to a picker and its
        ' ValueChanged handler runs.
        If yearInteger < MINIMUM_YEAR_Integer Then
            outputString = "Year can not be less than " & MINIMUM_YEAR_Integer & "."
            MessageBox.Show(outputString, "Julian Date Error:", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            yearInteger = MINIMUM_YEAR_Integer
            dayOfTheYearInteger = 1
        End If

        If yearInteger > MAXIMUM_YEAR_Integer Then
            outputString = "Year can not be greater than " & MAXIMUM_YEAR_Integer & "."
            MessageBox.Show(outputString, "Julian Date Error:", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            yearInteger = MAXIMUM_YEAR_Integer
            dayOfTheYearInteger = DAYS_IN_THE_YEAR_Integer
        End If

        ' The leap flag decides which cumulative table the search below uses.
        leapYearRemainderInteger = yearInteger Mod If(yearInteger Mod 100 = 0, 400, 4)

        If leapYearRemainderInteger = 0 Then isLeapYear = True Else isLeapYear = False

        ' Each branch picks the last month whose cumulative count is below the day and subtracts
        ' that count. Day 60 in a common year is past 59, so it is 1 March; in a leap year 60 is
        ' not past 60, so it is 29 February.
        If isLeapYear = False Then
            ' Days beyond the year's length become 31 December with a warning; day 0 falls to the
            ' final branch and becomes 1 January.
            If dayOfTheYearInteger > DAYS_IN_THE_YEAR_Integer Then
                monthInteger = DECEMBER_Integer
                dayOfTheMonthInteger = THE_NUMBER_OF_DAYS_IN_DECEMBER_Integer
                outputString = "Too many days in the year, " & dayOfTheYearInteger.ToString & _
                               " Converted to " & DAYS_IN_THE_YEAR_Integer.ToString
                MessageBox.Show(outputString, "Day Conversion Error", MessageBoxButtons.OK, _
                                MessageBoxIcon.Warning)

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_DECEMBER_Integer Then
                monthInteger = DECEMBER_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_DECEMBER_Integer


            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_NOVEMBER_Integer Then
                monthInteger = NOVEMBER_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_NOVEMBER_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_OCTOBER_Integer Then
                monthInteger = OCTOBER_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_OCTOBER_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_SEPTEMBER_Integer Then
                monthInteger = SEPTEMBER_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_SEPTEMBER_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_AUGUST_Integer Then
                monthInteger = AUGUST_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_AUGUST_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_JULY_Integer Then
                monthInteger = JULY_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_JULY_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_JUNE_Integer Then
                monthInteger = JUNE_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_JUNE_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_MAY_Integer Then
                monthInteger = MAY_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_MAY_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_APRIL_Integer Then
                monthInteger = APRIL_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_APRIL_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_MARCH_Integer Then
                monthInteger = MARCH_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_MARCH_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_FEBRUARY_Integer Then
                monthInteger = FEBRUARY_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_FEBRUARY_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_YEAR_AS_OF_JANUARY_Integer Then
                monthInteger = JANUARY_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_YEAR_AS_OF_JANUARY_Integer
            Else
                monthInteger = JANUARY_Integer
                dayOfTheMonthInteger = 1
                MessageBox.Show("000 Day Converted to 001", "Day Conversion Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else

            If dayOfTheYearInteger > DAYS_IN_THE_LEAP_YEAR_Integer Then
                monthInteger = DECEMBER_Integer
                dayOfTheMonthInteger = THE_NUMBER_OF_DAYS_IN_DECEMBER_Integer
                outputString = "Too many days in the year, " & dayOfTheYearInteger.ToString & _
                               " Converted to " & DAYS_IN_THE_LEAP_YEAR_Integer.ToString
                MessageBox.Show(outputString, "Day Conversion Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_DECEMBER_Integer Then
                monthInteger = DECEMBER_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_DECEMBER_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_NOVEMBER_Integer Then
                monthInteger = NOVEMBER_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_NOVEMBER_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_OCTOBER_Integer Then
                monthInteger = OCTOBER_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_OCTOBER_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_SEPTEMBER_Integer Then
                monthInteger = SEPTEMBER_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_SEPTEMBER_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_AUGUST_Integer Then
                monthInteger = AUGUST_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_AUGUST_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_JULY_Integer Then
                monthInteger = JULY_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_JULY_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_JUNE_Integer Then
                monthInteger = JUNE_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_JUNE_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_MAY_Integer Then
                monthInteger = MAY_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_MAY_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_APRIL_Integer Then
                monthInteger = APRIL_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_APRIL_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_MARCH_Integer Then
                monthInteger = MARCH_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_MARCH_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_FEBRUARY_Integer Then
                monthInteger = FEBRUARY_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_FEBRUARY_Integer

            ElseIf dayOfTheYearInteger > DAYS_IN_LEAP_YEAR_AS_OF_JANUARY_Integer Then
                monthInteger = JANUARY_Integer
                dayOfTheMonthInteger = dayOfTheYearInteger - DAYS_IN_LEAP_YEAR_AS_OF_JANUARY_Integer
            Else
                monthInteger = JANUARY_Integer
                dayOfTheMonthInteger = 1
                MessageBox.Show("000 Day Converted to 001", "Day Conversion Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If

        ' Month and day are not zero-padded. Callers read this with the invariant culture, which
        ' is month first. The fixed time matches MINIMUM_DATE_String and MAXIMUM_DATE_String.
        dateTimeString = monthInteger.ToString & "/" & dayOfTheMonthInteger.ToString & "/" & yearInteger.ToString & _
                             " 10:52:46 AM"

        Return dateTimeString
    End Function

    ''' <summary>
    ''' Parses a date string by character position rather than with DateTime parsing, and returns
    ''' year × 1000 + day of the year. Month and day may each have one or two digits, separated by
    ''' "/", followed by a four-digit year; the characters after position 10, such as the time, are
    ''' never read. A part whose layout matches none of the branches contributes 0.
    ''' </summary>
    Function ConvertToJulianDate(ByVal sender As Object, ByVal e As Object, ByVal dateTimeString As String) As Integer

        Dim dateTimeStringPosition As Integer
        ' Room for 21 entries, of which only positions 0 to 10 are filled and read.
        Dim elementInteger(20) As Integer

        Dim yearInteger As Integer
        Dim monthInteger As Integer
        Dim dayOfTheMonthInteger As Integer
        Dim jdInteger As Integer
        Dim leapYearRemainderInteger As Integer
        Dim isLeapYear As Boolean

        yearInteger = 0
        monthInteger = 0
        dayOfTheMonthInteger = 0
        jdInteger = 0
        leapYearRemainderInteger = 0
        isLeapYear = False

        dateTimeStringPosition = 0

        ' Reads characters 0 through 10 one at a time, enough for "MM/DD/YYYY" plus one. A
        ' non-digit, or a position past the end of a short string, throws and is caught, and
        ' Asc("/") = 47 is stored as a separator marker. No digit value 0 to 9 can equal it.
        Do

            Try
                ' CStr of a Char gives a one-character string, so Integer.Parse sees a single
                ' digit or fails.
                elementInteger(dateTimeStringPosition) = Integer.Parse(CStr(dateTimeString.Chars(dateTimeStringPosition)))
            Catch parseConversionError As Exception

                elementInteger(dateTimeStringPosition) = Asc("/")

            End Try

            dateTimeStringPosition = dateTimeStringPosition + 1

        Loop Until dateTimeStringPosition > 10


        ' The year starts one place after the second slash, which sits at position 3, 4 or 5
        ' depending on the month and day widths. Its digits are added both as the year and as the
        ' thousands of the result; for example, "07/04/1776" has the slash at 5, giving 1776 and
        ' 1776000.
        If elementInteger(3) = Asc("/") Then

            yearInteger = yearInteger + (elementInteger(4) * 1000)
            yearInteger = yearInteger + (elementInteger(5) * 100)
            yearInteger = yearInteger + (elementInteger(6) * 10)
            yearInteger = yearInteger + (elementInteger(7) * 1)

            jdInteger = jdInteger + (elementInteger(4) * 1000000)
            jdInteger = jdInteger + (elementInteger(5) * 100000)
            jdInteger = jdInteger + (elementInteger(6) * 10000)
            jdInteger = jdInteger + (elementInteger(7) * 1000)

        ElseIf elementInteger(4) = Asc("/") Then

            yearInteger = yearInteger + (elementInteger(5) * 1000)
            yearInteger = yearInteger + (elementInteger(6) * 100)
            yearInteger = yearInteger + (elementInteger(7) * 10)
            yearInteger = yearInteger + (elementInteger(8) * 1)

            jdInteger = jdInteger + (elementInteger(5) * 1000000)
            jdInteger = jdInteger + (elementInteger(6) * 100000)
            jdInteger = jdInteger + (elementInteger(7) * 10000)
            jdInteger = jdInteger + (elementInteger(8) * 1000)

        ElseIf elementInteger(5) = Asc("/") Then

            yearInteger = yearInteger + (elementInteger(6) * 1000)
            yearInteger = yearInteger + (elementInteger(7) * 100)
            yearInteger = yearInteger + (elementInteger(8) * 10)
            yearInteger = yearInteger + (elementInteger(9) * 1)

            jdInteger = jdInteger + (elementInteger(6) * 1000000)
            jdInteger = jdInteger + (elementInteger(7) * 100000)
            jdInteger = jdInteger + (elementInteger(8) * 10000)
            jdInteger = jdInteger + (elementInteger(9) * 1000)
        Else
            ' A year of 0 still passes the leap test below, since 0 Mod 400 is 0.
            yearInteger = 0
        End If

        ' A slash at position 1 means a one-digit month and at position 2 a two-digit month; for
        ' example, "07" gives 0 × 10 + 7 = 7.
        If elementInteger(1) = Asc("/") Then
            monthInteger = elementInteger(0)
        ElseIf elementInteger(2) = Asc("/") Then
            monthInteger = elementInteger(0) * 10
            monthInteger = monthInteger + elementInteger(1) * 1
        Else
            monthInteger = 0
        End If


        ' The day sits between the two slashes, and the four checks cover each pairing of one- or
        ' two-digit month and day. With slashes at 2 and 5, positions 3 and 4 are read, so "04"
        ' gives 4.
        If elementInteger(1) = Asc("/") And elementInteger(3) = Asc("/") Then
            dayOfTheMonthInteger = elementInteger(2)
        ElseIf elementInteger(1) = Asc("/") And elementInteger(4) = Asc("/") Then
            dayOfTheMonthInteger = dayOfTheMonthInteger + (elementInteger(2) * 10)
            dayOfTheMonthInteger = dayOfTheMonthInteger + elementInteger(3) * 1
        ElseIf elementInteger(2) = Asc("/") And elementInteger(4) = Asc("/") Then
            dayOfTheMonthInteger = elementInteger(3)
        ElseIf elementInteger(2) = Asc("/") And elementInteger(5) = Asc("/") Then
            dayOfTheMonthInteger = dayOfTheMonthInteger + (elementInteger(3) * 10)
            dayOfTheMonthInteger = dayOfTheMonthInteger + (elementInteger(4) * 1)
        Else
            dayOfTheMonthInteger = 0
        End If

        ' Adds the days of all months before this one, with February counted as 28, then the day
        ' of the month. Example: July adds 31 + 28 + 31 + 30 + 31 + 30 = 181, so 4 July gives 185
        ' before the leap check.
        Select Case monthInteger
            Case 1
                'January has 31 days; it is the first month: 
                jdInteger = jdInteger + DAYS_IN_YEAR_AS_OF_JANUARY_Integer
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 2
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_JANUARY_Integer
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 3
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 4
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 5
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 6
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 7
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 8
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 9
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 10
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 11
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + dayOfTheMonthInteger
            Case 12
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + THE_NUMBER_OF_DAYS_IN_FEBRUARY_Integer
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + 31
                jdInteger = jdInteger + 30
                jdInteger = jdInteger + dayOfTheMonthInteger
            ' An unrecognised month adds nothing, not even the day of the month, leaving only the
            ' year part.
            Case Else
                jdInteger = jdInteger + 0
        End Select

        ' Leap years follow the Gregorian calendar: every year divisible by 4, but a century year
        ' only when divisible by 400. The extra February day counts only for months after February.
        leapYearRemainderInteger = yearInteger Mod If(yearInteger Mod 100 = 0, 400, 4)

        ' Example: 4 July 1776 falls after February in a leap year, so 185 becomes 186 and the
        ' result is 1776186.
        If leapYearRemainderInteger = 0 Then
            isLeapYear = True
            If monthInteger > 2 Then
                jdInteger = jdInteger + 1

            Else
                jdInteger = jdInteger + 0

            End If
        Else
            isLeapYear = False
            jdInteger = jdInteger + 0


        End If

        Return jdInteger

    End Function

    ''' <summary>
    ''' Fires on user edits and on every assignment in code that changes the value, such as resets,
    ''' clamps and the calculate button.
    ''' </summary>
    Private Sub startDateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles startDateTimePicker.ValueChanged

        calculateStartJulianDateOutput(sender, e)
        calculateDifferenceDateOutput(sender, e)

    End Sub


    Private Sub stopDateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles stopDateTimePicker.ValueChanged

        calculateStopJulianDateOutput(sender, e)
        calculateDifferenceDateOutput(sender, e)

    End Sub

    ''' <summary>
    ''' Each tick advances a Static counter that keeps its value between calls. The ticks hide one
    ''' more control at a time, then show and hide the thank-you and author labels, and close the
    ''' form on the 18th tick. The counter is incremented before the Select, so it starts at 1 and
    ''' Case 0 is not reached.
    ''' </summary>
    Private Sub exitTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles exitTimer.Tick
        Static timerPositionInteger As Integer = 0

        timerPositionInteger = timerPositionInteger + 1

        Select Case timerPositionInteger
            Case 0

            Case 1
                julianDateTitleLabel.Focus()
                stopJulianDateTextBox.Visible = False

            Case 2
                stopDateTimePicker.Visible = False

            Case 3
                stopDateTitleLabel.Visible = False

            Case 4
                startDateTitleLabel.Visible = False

            Case 5
                startDateTimePicker.Visible = False

            Case 6
                startJulianDateTextBox.Visible = False


            Case 7
                calculateJulianDateButton.Visible = False
                julianDateTitleLabel.Visible = False

            Case 8
                differenceLabel.Visible = False

            Case 9
                thankYouLabel.Visible = True

            Case 10

            Case 11

            Case 12
                authorLabel.Visible = True

            Case 13

            Case 14
                thankYouLabel.Visible = False

            Case 15

            Case 16

                authorLabel.Visible = False

            Case 17

            Case 18
                ' Stopping the timer before Close prevents further ticks from running against a
                ' closing form.
                exitTimer.Stop()
                Me.Close()
            Case Else

                exitTimer.Stop()
                Me.Close()

        End Select

    End Sub

    ''' <summary>
    ''' Starts both dates at the current moment, fills both boxes directly from the pickers, and
    ''' then makes the current year the reference year for both sides.
    ''' </summary>
    Private Sub mainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dateString As String = ""
        Dim julianDateInteger As Integer = 0

        Dim jdString As String = ""

        ' Assigning the pickers can already run their ValueChanged handlers; the conversions below
        ' fill both boxes whether or not those handlers ran.
        startDateTimePicker.Value = Now


        stopDateTimePicker.Value = Now

        dateString = Convert.ToString(startDateTimePicker.Value, Globalization.CultureInfo.InvariantCulture)
        julianDateInteger = ConvertToJulianDate(sender, e, dateString)

        startJulianDateTextBox.Text = julianDateInteger.ToString

        dateString = Convert.ToString(stopDateTimePicker.Value, Globalization.CultureInfo.InvariantCulture)
        julianDateInteger = ConvertToJulianDate(sender, e, dateString)
        stopJulianDateTextBox.Text = julianDateInteger.ToString

        jdString = startJulianDateTextBox.Text
        julianDateInteger = Integer.Parse(jdString)
        ' Same rounding as elsewhere: the day part keeps the quotient's fraction under .5, so this
        ' gives the current year, which both sides share because both pickers were set to Now.
        lastStartYearInteger = Convert.ToInt16(julianDateInteger / 1000)
        lastStopYearInteger = lastStartYearInteger
        ' Focus starts on the button rather than on a text box, whose Enter handler would clear
        ' it.
        calculateJulianDateButton.Select()
    End Sub

#End Region

#Region "Main Menu Events"

    ''' <summary>
    ''' The menu item runs exactly the same steps as the button.
    ''' </summary>
    Private Sub fileCalculateDateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileCalculateDateMenuItem.Click
        calculateJulianDateButton_Click(sender, e)
    End Sub

    Private Sub fileExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileExitMenuItem.Click
        ' Exit does not close at once; the timer's ticks take the form apart step by step and then
        ' close it.
        exitTimer.Start()
    End Sub

    Private Sub fileResetStartDateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileResetStartDateMenuItem.Click
        ' Setting the value raises ValueChanged when the date differs, which updates the start box
        ' and the difference.
        startDateTimePicker.Value = Now
    End Sub

    Private Sub fileResetStopDateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileResetStopDateMenuItem.Click
        stopDateTimePicker.Value = Now
    End Sub

    Private Sub helpAboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpAboutMenuItem.Click
        ' Each help item opens a new non-modal form on every click.
        Dim aboutBox As New aboutForm
        aboutBox.Show()
    End Sub

    Private Sub helpAboutTheJulianDateFormatMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpAboutTheJulianDateFormatMenuItem.Click
        Dim aboutJulianDateBox As New AboutJulianDateForm
        aboutJulianDateBox.Show()
    End Sub

    Private Sub helpCopyrightMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpCopyrightMenuItem.Click
        Dim copyrightBox As New copyrightForm
        copyrightBox.Show()
    End Sub

    Private Sub helpUpperAndLowerLimitsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpUpperAndLowerLimitsMenuItem.Click
        Dim limitsBox As New UpperAndLowerLimitsForm
        limitsBox.Show()
    End Sub

#End Region

#Region "Text Box Events"

    ''' <summary>
    ''' Entering the start box clears it for a fresh entry and shows the calculate button in place
    ''' of the title label. The number comes back either through the button or through the next
    ''' picker change.
    ''' </summary>
    Private Sub startJulianDateTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles startJulianDateTextBox.Enter

        Dim julianDateString As String = ""
        Dim julianDateInteger As Integer = 0
        Dim outputString As String = ""

        julianDateString = startJulianDateTextBox.Text

        If julianDateInteger > MAXIMUM_DATE_Integer Then
            outputString = "Date can not be greater than " & MAXIMUM_DATE_Integer & "."
            MessageBox.Show(outputString, "Julian Date Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            startJulianDateTextBox.Text = MAXIMUM_DATE_Integer.ToString
        End If

        ' Clearing the box raises TextChanged with empty text, which that handler ignores.
        startJulianDateTextBox.Text = ""
        startJulianDateTextBox.Focus()
        julianDateTitleLabel.Visible = False
        calculateJulianDateButton.Visible = True

    End Sub

    ''' <summary>
    ''' Stop-side counterpart of the start Enter handler; the parse and range checks run on the old
    ''' text, and the box is cleared afterwards in every case.
    ''' </summary>
    Private Sub stopJulianDateTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles stopJulianDateTextBox.Enter

        Dim julianDateString As String = ""
        Dim julianDateInteger As Integer = 0
        Dim outputString As String = ""

        julianDateString = stopJulianDateTextBox.Text

        Try
            julianDateInteger = Integer.Parse(julianDateString)
        Catch ex As Exception
            If julianDateString <> "" Then MessageBox.Show("Problems with Entered Date.", "Julian Date Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            julianDateInteger = MAXIMUM_DATE_Integer
            stopJulianDateTextBox.Text = MAXIMUM_DATE_Integer.ToString

        End Try
        If julianDateInteger > MAXIMUM_DATE_Integer Then
            outputString = "Date can not be greater than " & MAXIMUM_DATE_Integer & "."
            MessageBox.Show(outputString, "Julian Date Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            stopJulianDateTextBox.Text = MAXIMUM_DATE_Integer.ToString
        End If

        stopJulianDateTextBox.Text = ""
        stopJulianDateTextBox.Focus()
        julianDateTitleLabel.Visible = False
        calculateJulianDateButton.Visible = True

    End Sub

    ''' <summary>
    ''' Checks each edit of the start box: non-numeric text is rejected and cleared, and numbers
    ''' above 9976186 are replaced by that maximum. Values below the minimum pass here and are
    ''' clamped later by convertFromJulianDate and the output methods.
    ''' </summary>
    Private Sub startJulianDateTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles startJulianDateTextBox.TextChanged

        Dim julianDateString As String = ""
        Dim julianDateInteger As Integer = 0
        Dim outputString As String = ""

        julianDateString = startJulianDateTextBox.Text

        If julianDateString = "" Then
            'stuff is checked by the  other methods  
        Else
            Try
                julianDateInteger = Integer.Parse(julianDateString)
            Catch ex As Exception
                MessageBox.Show("Problems with Entered Date.", "Julian Date Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Setting Text here raises this handler again; the empty text ends that inner call
                ' at once, just as the maximum written below parses and passes.
                startJulianDateTextBox.Text = ""
                startJulianDateTextBox.SelectAll()
                startJulianDateTextBox.Focus()

            End Try
            If julianDateInteger > MAXIMUM_DATE_Integer Then
                outputString = "Date can not be greater than " & MAXIMUM_DATE_Integer & "."
                MessageBox.Show(outputString, "Julian Date Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                startJulianDateTextBox.Text = MAXIMUM_DATE_Integer.ToString
                startJulianDateTextBox.SelectAll()
                startJulianDateTextBox.Focus()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same checks for the stop box, including the re-entry that happens when its text is replaced.
    ''' </summary>
    Private Sub stopJulianDateTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles stopJulianDateTextBox.TextChanged

        Dim julianDateString As String = ""
        Dim julianDateInteger As Integer = 0
        Dim outputString As String = ""

        julianDateString = stopJulianDateTextBox.Text

        If julianDateString = "" Then
            'stuff is checked by the  other methods  
        Else
            Try
                julianDateInteger = Integer.Parse(julianDateString)
            Catch ex As Exception
                MessageBox.Show("Problems with Entered Date.", "Julian Date Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                stopJulianDateTextBox.Text = ""
                stopJulianDateTextBox.SelectAll()
                stopJulianDateTextBox.Focus()

            End Try
            If julianDateInteger > MAXIMUM_DATE_Integer Then
                outputString = "Date can not be greater than " & MAXIMUM_DATE_Integer & "."
                MessageBox.Show(outputString, "Julian Date Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                stopJulianDateTextBox.Text = MAXIMUM_DATE_Integer.ToString
                stopJulianDateTextBox.SelectAll()
                stopJulianDateTextBox.Focus()
            End If

        End If

    End Sub

#End Region

End Class
