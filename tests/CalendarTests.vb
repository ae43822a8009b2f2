Public Class CalendarTests
    ''' <summary>
    ''' Opens the main form, picks the 15th of this month, then sets the year and the month as a
    ''' user does.
    ''' </summary>
    Private Shared Function Browse(year As Integer, month As Integer) As Form1
        Dim form = OpenForm1()
        ClickOn(Enumerable.Range(1, 38).Select(Function(n) Cell(form, n)).First(Function(c) c.Text = "15"))
        form.Godin.Value = year
        form.Mes.SelectedIndex = month - 1
        Return form
    End Function

    ''' <summary>
    ''' The title, the status bar and the day of the year of the selected day.
    ''' </summary>
    Private Shared Sub ShowsTheDay(form As Form1, title As String, status As String, dayOfYear As Integer)
        Assert.Equal(title, form.Text)
        Assert.Equal(status, form.ToolStripStatusLabel1.Text)
        Assert.Equal("Ден от годината :" & dayOfYear, form.Den_Ot_Godina.Text)
        Assert.Equal(dayOfYear, form.ProgressBar1.Value)
    End Sub

    <Fact>
    Public Sub ChangingYearAndMonthRedrawsTheGrid()
        Dim form = Browse(2024, 3)
        For n = 1 To 38
            Assert.Equal(n >= 5 AndAlso n <= 35, Cell(form, n).Visible)
        Next
        Assert.Equal("1", Cell(form, 5).Text)
        Assert.Equal("31", Cell(form, 35).Text)
        Assert.Equal(Color.Tomato, Cell(form, 6).BackColor)
        Assert.Equal(Color.Tomato, Cell(form, 7).BackColor)
        Assert.Equal(form.BackColor, Cell(form, 8).BackColor)
        Assert.Equal(Color.Yellow, Cell(form, 19).BackColor)
        ShowsTheDay(form, "Петък, 15 Март, 2024", "15.3.2024", 75)
    End Sub

    <Fact>
    Public Sub ClickingACellPicksThatDay()
        Dim form = Browse(2024, 3)
        ClickOn(Cell(form, 35))
        Assert.Equal(Color.Yellow, Cell(form, 35).BackColor)
        Assert.Equal(form.BackColor, Cell(form, 19).BackColor)
        ShowsTheDay(form, "Неделя, 31 Март, 2024", "31.3.2024", 91)
    End Sub

    ' A leap February against a common one, a year of the 1900 century code, and a month that
    ' begins on a Sunday (Sbor 0).
    <Theory>
    <InlineData(2024, 2, 4, 29)>
    <InlineData(2021, 2, 1, 28)>
    <InlineData(1999, 9, 3, 30)>
    <InlineData(2024, 9, 7, 30)>
    Public Sub MonthStartsOnItsWeekdayAndEndsOnItsLastDay(year As Integer, month As Integer, first As Integer, days As Integer)
        Dim form = Browse(year, month)
        Dim last = first + days - 1
        For n = 1 To 38
            Assert.Equal(n >= first AndAlso n <= last, Cell(form, n).Visible)
        Next
        Assert.Equal("1", Cell(form, first).Text)
        Assert.Equal(CStr(days), Cell(form, last).Text)
    End Sub
End Class
