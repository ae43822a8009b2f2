Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DateString is MM-dd-yyyy: characters 0-1 hold the month, 3-4 the day and 6-9 the year.
        ' It is read once, so every digit comes from the same day.
        Dim Data As String = DateString
        Mounth = Data.Chars(0) : Mounth2 = Data.Chars(1)
        Day = Data.Chars(3) : Day2 = Data.Chars(4)
        Year = Data.Chars(6) : Year2 = Data.Chars(7) : Year3 = Data.Chars(8) : Year4 = Data.Chars(9)
        LoadCity()
        getzapiski()
        Mes.SelectedIndex = (Mounth & Mounth2) - 1
        Godin.Value = Year & Year2 & Year3 & Year4
    End Sub

    Private Sub Godin_ValueChanged(sender As Object, e As EventArgs) Handles Godin.ValueChanged, Mes.SelectedIndexChanged
        ' ToDay lays out the month in Godin and Mes; IzborGodina draws it with the title. The
        ' designer's Minimum already moves Godin inside InitializeComponent, before the default Form1 exists.
        If IsHandleCreated Then ToDay() : IzborGodina()
    End Sub

    Private Sub L1_Click(sender As Object, e As EventArgs) Handles L1.Click, L2.Click, L3.Click, L4.Click, L5.Click, L6.Click, L7.Click, L8.Click, L9.Click, L10.Click, L11.Click, L12.Click, L13.Click, L14.Click, L15.Click, L16.Click, L17.Click, L18.Click, L19.Click, L20.Click, L21.Click, L22.Click, L23.Click, L24.Click, L25.Click, L26.Click, L27.Click, L28.Click, L29.Click, L30.Click, L31.Click, L32.Click, L33.Click, L34.Click, L35.Click, L36.Click, L37.Click, L38.Click
        ' Navigacia joins Day and Day2, so they carry the tens and the units of the clicked day.
        Day = sender.Text \ 10 : Day2 = sender.Text Mod 10
        IzborGodina()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        zapiski()
    End Sub

    Private Sub saveslist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles saveslist.SelectedIndexChanged
        ' Under Mono a listed note reads as its full path, while openzapiski takes the file name.
        ' A "---" line names no file, so openzapiski finds nothing to show.
        setzapisi = IO.Path.GetFileName(saveslist.Text)
        openzapiski()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        getvreme()
        ' setzapisi2 holds the note shown last, so the note due this minute shows once.
        If setzapisi <> setzapisi2 Then openzapiski()
    End Sub

    Private Sub CityList1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CityList1.SelectedIndexChanged
        utc1 = utcCity(CityList1.SelectedIndex)
    End Sub

    Private Sub CityList2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CityList2.SelectedIndexChanged
        utc2 = utcCity(CityList2.SelectedIndex)
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        zoneshow()
        zoneshow2()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form2.Show()
    End Sub
End Class
