''' <summary>
''' Copies the entered hours, minutes and seconds into shared fields and starts Timer3; each tick
''' steps them with Timer, shows them, then calls EndT.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hours = TextBox1.Text : Minits = TextBox2.Text : Seconds = TextBox3.Text
        Timer3.Start()
        Button1.Enabled = False
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer()
        TextBox1.Text = Hours : TextBox2.Text = Minits : TextBox3.Text = Seconds
        EndT()
    End Sub
End Class
