Public Class ClockTests
    ''' <summary>
    ''' The readout for a zone utc hours from UTC, when the local clock (UTC+2) shows local.
    ''' </summary>
    Private Shared Function Readout(local As Date, utc As Integer) As String
        Dim there = local.AddHours(utc - 2)
        Dim day = If(there.Date > local.Date, "Утре", If(there.Date < local.Date, "Вчера", "Днес"))
        Return there.Hour & there.ToString(":mm:ss") & " " & day
    End Function

    <Fact>
    Public Sub ChosenCitiesShowTheirTimeEverySecond()
        Dim form = OpenForm1()
        form.CityList1.SelectedItem = "Токио, Япония"
        form.CityList2.SelectedItem = "Ню Йорк, САЩ"
        form.TimeZone1.Text = ""
        form.TimeZone2.Text = ""
        Boxes(Sub() Return, Function() form.TimeZone2.Text <> "", 3)
        Dim now = Date.Now
        Assert.Contains(form.TimeZone1.Text, {Readout(now, 9), Readout(now.AddSeconds(-1), 9)})
        Assert.Contains(form.TimeZone2.Text, {Readout(now, -5), Readout(now.AddSeconds(-1), -5)})
    End Sub

    ' TZ is set to a zone where it is now between 00:00 and 01:00, so each way out of zoneshow
    ' and zoneshow2 comes out whatever the time: +2 and more stay today or wrap forward to
    ' tomorrow, London (0) and Paris (+1) wrap back to yesterday.
    <Fact>
    Public Sub ReadoutsCrossMidnightBothWays()
        Dim form = OpenForm1()
        Dim hour = Date.UtcNow.Hour
        Dim zoneBefore = Environment.GetEnvironmentVariable("TZ")
        Environment.SetEnvironmentVariable("TZ", If(hour <= 12, "Etc/GMT+" & hour, "Etc/GMT-" & 24 - hour))
        TimeZoneInfo.ClearCachedData()
        Try
            For Each zone In {(26, "0:\d\d:\d\d Утре"), (2, "0:\d\d:\d\d Днес"), (1, "23:\d\d:\d\d Вчера"), (0, "22:\d\d:\d\d Вчера")}
                utc1 = zone.Item1
                utc2 = zone.Item1
                zoneshow()
                zoneshow2()
                Assert.Matches("^" & zone.Item2 & "$", form.TimeZone1.Text)
                Assert.Matches("^" & zone.Item2 & "$", form.TimeZone2.Text)
            Next
        Finally
            Environment.SetEnvironmentVariable("TZ", zoneBefore)
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub

    <Fact>
    Public Sub OffsetTableHasOneEntryPerCity()
        Dim form = OpenForm1()
        Assert.Equal(form.CityList1.Items.Count, utcCity.Length)
        Assert.Equal(form.CityList1.Items.Cast(Of String), form.CityList2.Items.Cast(Of String))
    End Sub
End Class
