''' <summary>
''' Tests the main date form by driving its controls and checking the pickers, the Julian boxes, the
''' difference label and any message boxes. xUnit builds a new instance for each test, so every test
''' starts with its own freshly shown mainForm and its own MessageBoxCatcher. Dispose undoes what a
''' test may leave behind: it restores the thread culture, stops the catcher and disposes every open
''' window, including help windows a test opened. Tests reach controls through the form's members,
''' use Focus, setting Text and PerformClick to act, then assert on the controls and on the captured
''' "caption text" strings.
''' </summary>
Public Class mainFormTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run for each test instance before the constructor, so every test gets a
    ''' new form.
    ''' </summary>
    Private ReadOnly form As New mainForm
    ''' <summary>
    ''' Created before the form is shown, so boxes raised during Show or by any test action are
    ''' caught.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxCatcher
    ''' <summary>
    ''' Captured before any test changes it; the de-DE row changes the culture of the thread that
    ''' later tests run on.
    ''' </summary>
    Private ReadOnly startCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' The first test checks that, right after Show, both pickers and both boxes already hold
        ' today.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = startCulture
        messages.Dispose()
        ' ToList takes a copy first, because disposing a form removes it from OpenForms, and
        ' changing a collection while enumerating it throws.
        For Each window As Form In Application.OpenForms.OfType(Of Form)().ToList()
            window.Dispose()
        Next
    End Sub

    Private Shared Function todayValue() As String
        ' Builds the yyyyddd value the boxes use, for example 10 April 2023 is day 31+28+31+10 =
        ' 100, giving 2023*1000+100 = 2023100.
        Return (Date.Today.Year * 1000 + Date.Today.DayOfYear).ToString
    End Function

    <Fact>
    Public Sub StartSetsBothPickersAndBoxesToToday()
        Assert.Equal(Date.Today, form.startDateTimePicker.Value.Date)
        Assert.Equal(Date.Today, form.stopDateTimePicker.Value.Date)
        Assert.Equal(todayValue(), form.startJulianDateTextBox.Text)
        Assert.Equal(todayValue(), form.stopJulianDateTextBox.Text)
        Assert.False(form.differenceLabel.Visible)
    End Sub

    ''' <summary>
    ''' The de-DE row writes dates day first with "." and has no AM designator.
    ''' </summary>
    <Theory>
    <InlineData("")>
    <InlineData("de-DE")>
    Public Sub EnteringABoxAndCalculatingSetsThePicker(ByVal cultureName As String)
        ' The empty row keeps the current culture.
        If cultureName <> "" Then Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(cultureName)
        form.startJulianDateTextBox.Focus()
        ' Entering a box clears it and shows the calculate button.
        Assert.Equal("", form.startJulianDateTextBox.Text)
        Assert.True(form.calculateJulianDateButton.Visible)
        form.startJulianDateTextBox.Text = "2023100"
        form.calculateJulianDateButton.PerformClick()
        Assert.Equal(New Date(2023, 4, 10), form.startDateTimePicker.Value.Date)
        Assert.Equal("2023100", form.startJulianDateTextBox.Text)
        Assert.True(form.differenceLabel.Visible)
        Assert.Empty(messages.Shown)
    End Sub

    ''' <summary>
    ''' Rows reach each year branch of calculateDifferenceDateOutput: same year, two years apart and
    ''' more, either date the later, with the leap days between counted.
    ''' </summary>
    <Theory>
    <InlineData("4/10/2023", "4/15/2023", "The Difference is 5 Days.")>
    <InlineData("4/10/2023", "5/10/2023", "The Difference is (30 Days) or (4.29 Weeks).")>
    <InlineData("1/1/2020", "1/1/2023", "The Difference is (1096 Days) or (156.57 Weeks) or (3.00 Years).")>
    <InlineData("1/1/2023", "1/1/2020", "The Difference is (1096 Days) or (156.57 Weeks) or (3.00 Years).")>
    <InlineData("12/31/2023", "1/1/2025", "The Difference is (367 Days) or (52.43 Weeks) or (1.00 Years).")>
    <InlineData("1/1/2025", "12/31/2023", "The Difference is (367 Days) or (52.43 Weeks) or (1.00 Years).")>
    <InlineData("6/1/2021", "6/1/2021", "")>
    <InlineData("2/28/1900", "3/1/1900", "The Difference is 1 Days.")>
    <InlineData("1/1/1901", "1/1/1900", "The Difference is (365 Days) or (52.14 Weeks).")>
    <InlineData("7/4/1776", "12/25/2026", "The Difference is (91484 Days) or (13,069.14 Weeks) or (250.48 Years).")>
    Public Sub PickersShowTheDifference(ByVal startDate As String, ByVal stopDate As String, ByVal expected As String)
        ' Invariant parsing reads month first, so "4/10/2023" is 10 April. In the rows, 1/1/2020
        ' to 1/1/2023 is 366+365+365 = 1096 days, 1096/7 = 156.57 weeks. 2/28/1900 to 3/1/1900 is
        ' 1 day because 1900 is not a leap year.
        form.startDateTimePicker.Value = Date.Parse(startDate, Globalization.CultureInfo.InvariantCulture)
        form.stopDateTimePicker.Value = Date.Parse(stopDate, Globalization.CultureInfo.InvariantCulture)
        Assert.Equal(expected, form.differenceLabel.Text)
        ' The label is visible exactly when it has text, so equal dates hide it.
        Assert.Equal(expected <> "", form.differenceLabel.Visible)
    End Sub

    <Theory>
    <InlineData(True, "1/1/1760", "7/4/1776", "Date Error: Date can not be less than 1776186.")>
    <InlineData(False, "1/1/9980", "7/4/9976", "Date Errorrrrrrr: Date can not be greater than 9976186.")>
    Public Sub PickerDateOutsideTheLimitsIsClamped(ByVal start As Boolean, ByVal entered As String, ByVal clamped As String, ByVal message As String)
        ' The limits are day 186 in both years: 1776 and 9976 are leap years, so 4 July is
        ' 31+29+31+30+31+30+4 = 186.
        Dim picker As DateTimePicker = If(start, form.startDateTimePicker, form.stopDateTimePicker)
        picker.Value = Date.Parse(entered, Globalization.CultureInfo.InvariantCulture)
        Assert.Equal(Date.Parse(clamped, Globalization.CultureInfo.InvariantCulture), picker.Value.Date)
        Assert.Equal(If(start, "1776186", "9976186"), If(start, form.startJulianDateTextBox, form.stopJulianDateTextBox).Text)
        ' Exactly one box must appear, and it is compared to its caption and text joined by a
        ' space.
        Assert.Equal({message}, messages.Shown)
    End Sub

    ''' <summary>
    ''' After 2023100 the last year is 2023, which fills in short entries. A typed value goes through
    ''' the checks, then the picker, and the box is rewritten from the picker. Text that is not a
    ''' number is cleared, and the empty box then keeps its picker's date.
    ''' </summary>
    <Theory>
    <InlineData("100", "2023100", "")>
    <InlineData("24100", "2024100", "")>
    <InlineData("5100", "2025100", "")>
    <InlineData("1900060", "1900060", "")>
    <InlineData("2023400", "2023365", "Day Conversion Error Too many days in the year, 400 Converted to 365")>
    <InlineData("2023000", "2023001", "Day Conversion Error 000 Day Converted to 001")>
    <InlineData("1700100", "1776186", "Julian Date Error: Year can not be less than 1776.|Date Error: Date can not be less than 1776186.")>
    <InlineData("9999999", "9976186", "Julian Date Error: Date can not be greater than 9976186.")>
    <InlineData("abc", "2023100", "Julian Date Error Problems with Entered Date.")>
    Public Sub TypedYearAndDayIsFilledInAndChecked(ByVal typed As String, ByVal expected As String, ByVal shown As String)
        ' A first calculation with 2023100 sets the last year to 2023 before the typed value is
        ' tried.
        form.startJulianDateTextBox.Text = "2023100"
        form.fileCalculateDateMenuItem.PerformClick()
        form.startJulianDateTextBox.Focus()
        ' In the rows, "24100" reads as 2024 and "5100" as 2025. 2023 has 365 days, so day 400
        ' becomes 365. 1700100 raises two boxes, one after the other.
        form.startJulianDateTextBox.Text = typed
        form.fileCalculateDateMenuItem.PerformClick()
        Assert.Equal(expected, form.startJulianDateTextBox.Text)
        Assert.Equal(expected, (form.startDateTimePicker.Value.Year * 1000 + form.startDateTimePicker.Value.DayOfYear).ToString)
        ' Joining with "|" checks both the count and the order of the boxes.
        Assert.Equal(shown, String.Join("|", messages.Shown))
    End Sub

    <Fact>
    Public Sub OneDigitYearKeepsTheDecadeOfALastYearEndingIn0()
        ' With a last year of 2030, the digit 5 gives 2035, staying in the 2030s.
        form.startJulianDateTextBox.Text = "2030100"
        form.fileCalculateDateMenuItem.PerformClick()
        form.startJulianDateTextBox.Text = "5100"
        form.fileCalculateDateMenuItem.PerformClick()
        Assert.Equal("2035100", form.startJulianDateTextBox.Text)
    End Sub

    <Fact>
    Public Sub EnteringTheStopBoxAgainShowsNoMessage()
        ' Leaving the stop box, entering the start box, and then entering the stop box again
        ' raises no message and leaves the stop box empty.
        form.stopJulianDateTextBox.Focus()
        form.startJulianDateTextBox.Focus()
        form.stopJulianDateTextBox.Focus()
        Assert.Equal("", form.stopJulianDateTextBox.Text)
        Assert.Empty(messages.Shown)
    End Sub

    <Fact>
    Public Sub DayAloneInOneBoxKeepsTheDateTypedInTheOther()
        form.startJulianDateTextBox.Focus()
        form.startJulianDateTextBox.Text = "100"
        form.stopJulianDateTextBox.Focus()
        form.stopJulianDateTextBox.Text = "2024200"
        form.calculateJulianDateButton.PerformClick()
        ' A day with no year takes the current year, not the 2024 typed in the other box. Day 100
        ' is January 1 plus 99 days.
        Assert.Equal(New Date(Date.Today.Year, 1, 1).AddDays(99), form.startDateTimePicker.Value.Date)
        ' 2024 is a leap year, so day 200 is 182 days through June plus 18, giving 18 July.
        Assert.Equal(New Date(2024, 7, 18), form.stopDateTimePicker.Value.Date)
    End Sub

    <Fact>
    Public Sub FileMenuResetsBothDatesToToday()
        ' Setting other dates first makes the reset observable.
        form.startDateTimePicker.Value = New Date(2000, 1, 1)
        form.stopDateTimePicker.Value = New Date(2001, 1, 1)
        form.fileResetStartDateMenuItem.PerformClick()
        form.fileResetStopDateMenuItem.PerformClick()
        Assert.Equal(Date.Today, form.startDateTimePicker.Value.Date)
        Assert.Equal(todayValue(), form.stopJulianDateTextBox.Text)
        Assert.False(form.differenceLabel.Visible)
    End Sub

    <Fact>
    Public Sub RightClickItemsReachTheMenuHandlers()
        ' The right-click items are checked on the menu the form actually uses.
        Assert.Same(form.DateCalculatorContextMenu, form.ContextMenu)
        form.startDateTimePicker.Value = New Date(2000, 1, 1)
        form.stopDateTimePicker.Value = New Date(2001, 1, 1)
        form.resetStartDateContextMenuItem.PerformClick()
        form.resetStopDateContextMenuItem.PerformClick()
        Assert.Equal(todayValue(), form.startJulianDateTextBox.Text)
        Assert.Equal(todayValue(), form.stopJulianDateTextBox.Text)
        form.helpCopyrightContextMenuItem.PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of copyrightForm)())
    End Sub

    <Fact>
    Public Sub ExitHidesTheControlsThanksAndCloses()
        Dim thanked As Boolean = False
        Dim authorShown As Boolean = False
        form.fileExitMenuItem.PerformClick()
        ' Exit does its work while the loop pumps messages. The loop gives up after ten seconds,
        ' so a form that never closes fails the test instead of hanging.
        Dim giveUp As Date = Date.Now.AddSeconds(10)
        Do Until form.IsDisposed OrElse Date.Now > giveUp
            Application.DoEvents()
            If form.thankYouLabel.Visible Then
                thanked = True
                ' While the thank-you label is showing, these controls must already be hidden.
                Assert.False(form.startDateTimePicker.Visible Or form.stopJulianDateTextBox.Visible Or form.differenceLabel.Visible)
            End If
            authorShown = authorShown Or form.authorLabel.Visible
            ' The short sleep keeps the loop from spinning, and each pass samples the label states
            ' again.
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(thanked And authorShown)
        Assert.True(form.IsDisposed)
    End Sub

    <Theory>
    <InlineData("helpAboutMenuItem", GetType(aboutForm))>
    <InlineData("helpAboutTheJulianDateFormatMenuItem", GetType(AboutJulianDateForm))>
    <InlineData("helpCopyrightMenuItem", GetType(copyrightForm))>
    <InlineData("helpUpperAndLowerLimitsMenuItem", GetType(UpperAndLowerLimitsForm))>
    Public Sub HelpMenuOpensAWindowThatCloseAndEscClose(ByVal itemName As String, ByVal windowType As Type)
        ' Menu items are looked up by name as non-public instance properties, so one row exists
        ' per help item.
        Dim item As Object = GetType(mainForm).GetProperty(itemName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
        DirectCast(item, MenuItem).PerformClick()
        ' Single throws unless exactly one window of the expected type is open.
        Dim window As Form = Application.OpenForms.OfType(Of Form)().Single(Function(open) open.GetType() Is windowType)
        Dim closeButton As Button = DirectCast(window.Controls("closeButton"), Button)
        ' Being the CancelButton is what lets Escape reach the same close handler.
        Assert.Same(closeButton, window.CancelButton)
        closeButton.PerformClick()
        ' IsDisposed shows the click closed the window rather than only hiding it.
        Assert.True(window.IsDisposed)
    End Sub
End Class
