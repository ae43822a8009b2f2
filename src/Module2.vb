Module Module2

    Public Seconds As Double
    Public Minits As Double
    Public Hours As Double
    Public Function Timer() As Single
        Seconds = Seconds - 1
        ' After zero, a tick wraps Seconds back to 59 and takes a minute; the minutes wrap into
        ' the hours the same way.
        If Seconds = -1 Then
            Seconds = 59
            Minits = Minits - 1
        End If
        If Minits = -1 Then
            Minits = 59
            Hours = Hours - 1
        End If
    End Function

    Public Function EndT() As Single

        If Form2.TextBox1.Text = 0 And Form2.TextBox2.Text = 0 And Form2.TextBox3.Text = 0 Then
            ' Stopped before the message box so further ticks cannot show it again while it is
            ' open.
            Form2.Timer3.Enabled = False
            MsgBox(Form1.TextBox2.Text, MsgBoxStyle.Information, "Календар")
            Form2.Button1.Enabled = True
        End If
    End Function
End Module
