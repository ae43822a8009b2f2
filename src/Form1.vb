Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DateString is MM-dd-yyyy: characters 0-1 hold the month, 3-4 the day and 6-9 the year.
        Mounth = DateString.Chars(0) : Mounth2 = DateString.Chars(1)
        Day = DateString.Chars(3) : Day2 = DateString.Chars(4)
        Year = DateString.Chars(6) : Year2 = DateString.Chars(7) : Year3 = DateString.Chars(8) : Year4 = DateString.Chars(9)
        LoadCity()
        getzapiski()
        Mes.SelectedIndex = (Mounth & Mounth2) - 1
        Godin.Value = Year & Year2 & Year3 & Year4
    End Sub

    Private Sub Godin_ValueChanged(sender As Object, e As EventArgs) Handles Godin.ValueChanged, Mes.SelectedIndexChanged
        ' ToDay makes SMounth current before IzborGodina draws the month with it. The designer's
        ' Minimum already moves Godin inside InitializeComponent, before the default Form1 exists.
        If IsHandleCreated Then ToDay() : IzborGodina()
    End Sub
End Class
