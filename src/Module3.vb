Imports System.IO
Module Module3
    Public Function zapiski() As Integer
        On Error Resume Next
        If My.Computer.FileSystem.DirectoryExists("C:/Kalendar_zapiski") Then
        Else
            MkDir("C:/Kalendar_zapiski")
        End If

        Dim file As StreamWriter
        ' One file per month, day, hour and minute, so saving twice for the same minute replaces
        ' the earlier note.
        file = New StreamWriter("C:/Kalendar_zapiski/" & "notice" & "-" & Form1.SetMonth.Text & "-" & Form1.SetDay.Text & "-" & Form1.SetHour.Text & "-" & Form1.SetMin.Text & ".dat")
        file.WriteLine(Form1.TextBox1.Text)
        file.Close()
        ' On Error Resume Next goes on past a folder or file that cannot be written; say so.
        If Err.Number <> 0 Then MsgBox("Записката не е запазена.", MsgBoxStyle.Critical, "Календар - записки")

        getzapiski()

    End Function

    Public Function openzapiski() As Integer
        On Error Resume Next
        If (File.Exists("C:/Kalendar_zapiski/" & setzapisi)) Then

            Dim file As StreamReader
            file = New StreamReader("C:/Kalendar_zapiski/" & setzapisi)
            Form1.TextBox1.Text = file.ReadToEnd()
            file.Close()
            ' Clears the selection so the loaded text is not left highlighted.
            Form1.TextBox1.Select(0, 0)
            oncetime = False
            setzapisi2 = setzapisi
            MsgBox(Form1.TextBox1.Text, MsgBoxStyle.Information, "Календар - записки")
        End If
    End Function

    Public Function getzapiski() As Integer
        On Error Resume Next
        Form1.saveslist.Items.Clear()
        Form1.saveslist.Items.Add("---")
        Dim DirInfo As New System.IO.DirectoryInfo("C:/Kalendar_zapiski")
        Dim Files() As IO.FileInfo

        Dim File As IO.FileInfo
        Files = DirInfo.GetFiles("*.dat")
        For Each File In Files
            Form1.saveslist.Items.Add(File)
        Next
        Form1.saveslist.Items.Add("---")
    End Function

    Public Function getvreme() As Integer
        ' TimeString is HH:mm:ss, so characters 0-1 hold the hour and 3-4 the minute. It is read
        ' once, so the hour and the minute come from the same moment.
        Dim Vreme As String = TimeString
        Shour = Val(Vreme.Chars(0))
        Shour = Shour & Val(Vreme.Chars(1))
        Smin = Val(Vreme.Chars(3))
        Smin = Smin & Val(Vreme.Chars(4))
        ' Must match the names zapiski writes, or openzapiski will not find the note.
        setzapisi = "notice" & "-" & SMounth & "-" & SDay & "-" & Shour & "-" & Smin & ".dat"
        Form1.TextBox3.Text = setzapisi
    End Function


End Module
