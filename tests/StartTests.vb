''' <summary>
''' Opens Form1 and checks it shows today: the year and month selectors, the Bulgarian title and
''' status bar, and the day of the year in the label and progress bar. It also checks the visible
''' grid cells, 255 cities in each list and a notes list opening with "---".
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainFormOpensOnToday()
        Dim today = Date.Today
        Dim days = {"Неделя", "Понеделник", "Вторник", "Сряда", "Четвъртък", "Петък", "Събота"}
        Dim months = {"Януари", "Февруари", "Март", "Април", "Май", "Юни", "Юли", "Август", "Септември", "Октомври", "Ноември", "Декември"}
        Dim form = OpenForm1()

        Assert.Equal(today.Year, CInt(form.Godin.Value))
        Assert.Equal(months(today.Month - 1), form.Mes.Text)
        Assert.Equal(days(today.DayOfWeek) & ", " & today.Day & " " & months(today.Month - 1) & ", " & today.Year, form.Text)
        Assert.Equal(today.Day & "." & today.Month & "." & today.Year, form.ToolStripStatusLabel1.Text)
        Assert.Equal("Ден от годината :" & today.DayOfYear, form.Den_Ot_Godina.Text)
        Assert.Equal(today.DayOfYear, form.ProgressBar1.Value)
        ' The grid starts on Monday, so the 1st stands after as many cells as its weekday is past Monday.
        Dim before = (New Date(today.Year, today.Month, 1).DayOfWeek + 6) Mod 7
        For n = 1 To 38
            Dim day = n - before
            Assert.Equal(day >= 1 AndAlso day <= Date.DaysInMonth(today.Year, today.Month), Cell(form, n).Visible)
        Next
        ' Today's cell is the blank cells before the 1st plus the day. A month starting on
        ' Wednesday has 2 blanks, so the 15th is cell 17.
        Assert.Equal(Color.Yellow, Cell(form, before + today.Day).BackColor)
        Assert.Equal(255, form.CityList1.Items.Count)
        Assert.Equal(255, form.CityList2.Items.Count)
        Assert.Equal("---", form.saveslist.Items(0))
    End Sub
End Class
