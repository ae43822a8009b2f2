''' <summary>
''' Checks Form2's countdown. A run from two seconds ends with one box captioned "Календар", all
''' three boxes at zero, Timer3 stopped and Start enabled again. One tick borrows from minutes or
''' hours when the lower field is zero.
''' </summary>
Public Class CountdownTests
    <Fact>
    Public Sub StartCountsDownToTheMessageAndEnablesStartAgain()
        Dim form = OpenForm1()
        ' Clearing the My.Forms slot makes the next read build a fresh Form2, so no earlier run's
        ' timer carries over.
        Global.Calendar_Dravobex.My.MyProject.Forms.Form2 = Nothing
        form.Button2.PerformClick()
        Dim timer = Global.Calendar_Dravobex.My.MyProject.Forms.Form2
        Assert.True(timer.Visible)
        timer.TextBox1.Text = "0"
        timer.TextBox2.Text = "0"
        timer.TextBox3.Text = "2"
        ' Waits up to five seconds for Start to come back on; the inner assert proves it was
        ' switched off first.
        Dim shown = Boxes(Sub()
                              timer.Button1.PerformClick()
                              Assert.False(timer.Button1.Enabled)
                          End Sub, Function() timer.Button1.Enabled, 5)
        Assert.Equal({"Календар"}, shown)
        Assert.Equal({"0", "0", "0"}, {timer.TextBox1.Text, timer.TextBox2.Text, timer.TextBox3.Text})
        Assert.False(timer.Timer3.Enabled)
    End Sub

    ' Hours, minutes and seconds before one tick, and after it.
    <Theory>
    <InlineData(0, 5, 30, 0, 5, 29)>
    <InlineData(0, 1, 0, 0, 0, 59)>
    <InlineData(1, 0, 0, 0, 59, 59)>
    Public Sub ATickRollsSecondsIntoMinutesAndMinutesIntoHours(h As Double, m As Double, s As Double, h2 As Double, m2 As Double, s2 As Double)
        Hours = h : Minits = m : Seconds = s
        Module2.Timer()
        Assert.Equal({h2, m2, s2}, {Hours, Minits, Seconds})
    End Sub
End Class
