Public Class mainFormTests
    Implements IDisposable

    Private ReadOnly form As New mainForm
    Private ReadOnly messages As New MessageBoxCatcher

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        messages.Dispose()
        For Each window As Form In Application.OpenForms.OfType(Of Form)().ToList()
            window.Dispose()
        Next
    End Sub

    Private Shared Function todayValue() As String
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

    <Theory>
    <InlineData("helpAboutMenuItem", GetType(aboutForm))>
    <InlineData("helpAboutTheJulianDateFormatMenuItem", GetType(AboutJulianDateForm))>
    <InlineData("helpCopyrightMenuItem", GetType(copyrightForm))>
    <InlineData("helpUpperAndLowerLimitsMenuItem", GetType(UpperAndLowerLimitsForm))>
    Public Sub HelpMenuOpensAWindowThatCloseAndEscClose(ByVal itemName As String, ByVal windowType As Type)
        Dim item As Object = GetType(mainForm).GetProperty(itemName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
        DirectCast(item, MenuItem).PerformClick()
        Dim window As Form = Application.OpenForms.OfType(Of Form)().Single(Function(open) open.GetType() Is windowType)
        Dim closeButton As Button = DirectCast(window.Controls("closeButton"), Button)
        Assert.Same(closeButton, window.CancelButton)
        closeButton.PerformClick()
        Assert.True(window.IsDisposed)
    End Sub
End Class
