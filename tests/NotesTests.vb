''' <summary>
''' Checks Form1's notes through the folder they are written to. A second save for the same minute
''' leaves one listed note, and startup lists saved files between two "---" lines. Choosing a line
''' shows its note, and Timer1 pops up only the note due in the current minute.
''' </summary>
Public Class NotesTests
    ' Where Module3 keeps the notes, below the working directory under Mono.
    Private Const Folder = "C:/Kalendar_zapiski/"

    Private Shared Function OpenWithoutNotes() As Form1
        ' Emptying the folder keeps notes from earlier tests out of the list the new form reads at
        ' load.
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        Return OpenForm1()
    End Function

    ''' <summary>
    ''' Writes a note and sets its date and minute in Form1's own controls, then presses save.
    ''' </summary>
    Private Shared Sub Save(form As Form1, text As String, time As Date)
        form.TextBox1.Text = text
        form.SetMonth.Value = time.Month
        form.SetDay.Value = time.Day
        form.SetHour.Value = time.Hour
        form.SetMin.Value = time.Minute
        form.Button1.PerformClick()
    End Sub

    Private Shared Function Listed(form As Form1) As String()
        Return form.saveslist.Items.Cast(Of Object).Select(Function(item) IO.Path.GetFileName(item.ToString())).ToArray()
    End Function

    ''' <summary>
    ''' The reminder works by the minute: leaves a few seconds of this minute for the ticks.
    ''' </summary>
    Private Shared Function ThisMinute() As Date
        ' From second 55 on, it sleeps past the next minute boundary. At :57 it sleeps 4 seconds
        ' and lands near :01, so the 2.5 seconds of pumping stay in one minute.
        If Date.Now.Second >= 55 Then Threading.Thread.Sleep((61 - Date.Now.Second) * 1000)
        ' Without this, a note shown in an earlier test could leave setzapisi2 equal to the due
        ' name, and Timer1_Tick would skip it.
        setzapisi2 = Nothing
        Return Date.Now
    End Function

    <Fact>
    Public Sub SavingWritesTheNoteAndListsIt_AgainForTheSameMinuteReplacesIt()
        Dim form = OpenWithoutNotes()
        Save(form, "Среща", New Date(2024, 3, 15, 9, 5, 0))
        Save(form, "Среща в 10", New Date(2024, 3, 15, 9, 5, 0))
        ' The name carries month, day, hour and minute unpadded. A second save for the same minute
        ' writes the same file, and the list keeps one entry.
        Assert.Equal({"---", "notice-3-15-9-5.dat", "---"}, Listed(form))
        Assert.Equal("Среща в 10", IO.File.ReadAllText(Folder & "notice-3-15-9-5.dat").TrimEnd())
    End Sub

    <Fact>
    Public Sub StartUpListsEverySavedNoteBetweenTheDashLines()
        OpenWithoutNotes()
        IO.Directory.CreateDirectory(Folder)
        IO.File.WriteAllText(Folder & "notice-1-2-3-4.dat", "а")
        IO.File.WriteAllText(Folder & "notice-12-31-23-59.dat", "б")
        Dim lines = Listed(OpenForm1())
        Assert.Equal(4, lines.Length)
        Assert.Equal("---", lines(0))
        Assert.Equal("---", lines(3))
        ' Directory order is not fixed, so the names are sorted by length, shorter first.
        Assert.Equal({"notice-1-2-3-4.dat", "notice-12-31-23-59.dat"}, lines.Skip(1).Take(2).OrderBy(Function(line) line.Length))
    End Sub

    <Fact>
    Public Sub ChoosingANoteShowsIt_ADashLineShowsNothing()
        Dim form = OpenWithoutNotes()
        Save(form, "Среща", New Date(2024, 3, 15, 9, 5, 0))
        form.TextBox1.Text = ""
        Assert.Equal({"Календар - записки"}, Boxes(Sub() form.saveslist.SelectedIndex = 1, Function() False, 0.5))
        Assert.Equal("Среща", form.TextBox1.Text.TrimEnd())
        form.TextBox1.Text = ""
        ' Index 2 is the closing "---" line, which names no file, so no box shows and the text
        ' stays empty.
        Assert.Empty(Boxes(Sub() form.saveslist.SelectedIndex = 2, Function() False, 0.5))
        Assert.Equal("", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub TheNoteDueThisMinutePopsUpOnce()
        Dim form = OpenWithoutNotes()
        Dim now = ThisMinute()
        Save(form, "Напомняне", now)
        form.TextBox1.Text = ""
        ' Only the pumping lets Timer1 tick. After the first showing setzapisi2 matches the due
        ' name, so later ticks show no second box.
        Assert.Equal({"Календар - записки"}, Boxes(Sub() Return, Function() False, 2.5))
        Assert.Equal("Напомняне", form.TextBox1.Text.TrimEnd())
        Assert.Equal($"notice-{now.Month}-{now.Day}-{now.Hour}-{now.Minute}.dat", form.TextBox3.Text)
    End Sub

    <Fact>
    Public Sub ANoteForAnotherMinuteDoesNotPopUp()
        Dim form = OpenWithoutNotes()
        Dim now = ThisMinute()
        Save(form, "По-късно", now.AddMinutes(1))
        Assert.Empty(Boxes(Sub() Return, Function() False, 2.5))
        ' TextBox3 holds the name for the current minute, but the saved note is for the next one,
        ' so no file matches.
        Assert.Equal($"notice-{now.Month}-{now.Day}-{now.Hour}-{now.Minute}.dat", form.TextBox3.Text)
    End Sub
End Class
