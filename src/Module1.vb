''' <summary>
''' Builds a month calendar on Form1's 38 day labels, L1 to L38, and shows the chosen date's weekday
''' and day of the year, keeping all state in public module fields. IzborGodina does the full
''' refresh. It reads the year from Godin and the month from Mes, then zeroes the grid with
''' Nulirane. Through Navigacia it finds the leap year, month code and weekday of the 1st
''' (Iz4islqvaneDen) and writes days 1–30 from that weekday's column (Kalend); Korekcia then adds
''' day 31 or Korekcia2 trims February. Once the grid is whole it colours cells, sets the title and
''' status bar, hides zero cells and fills the day-of-year label and progress bar. The order matters
''' because each step reads fields or label texts that an earlier step wrote.
''' </summary>
Module Module1
    Public CheckNotice As Boolean 'kvo da pokaja towa
    ''' <summary>
    ''' Day number within the year, written by DenOtGodinkata: 1 to 365, or 366 in a leap year.
    ''' </summary>
    Public Den_Godinka As Integer
    ''' <summary>
    ''' Month lengths of a common year, summed by DenOtGodinkata; February stays 28 here and that
    ''' method adds the leap day itself.
    ''' </summary>
    Public M1 As Integer = 31 : Public M2 As Integer = 28 : Public M3 As Integer = 31 : Public M4 As Integer = 30 : Public M5 As Integer = 31 : Public M6 As Integer = 30 : Public M7 As Integer = 31 : Public M8 As Integer = 31 : Public M9 As Integer = 30 : Public M10 As Integer = 31 : Public M11 As Integer = 30 : Public M12 As Integer = 31 'Mesecite v go
    Public PokazvaneMesec As String
    ''' <summary>
    ''' Weekday of the selected day as text, 0 to 6: 1 is Monday and 0 is Sunday, going by the title
    ''' strings in DenOtSedmicata.
    ''' </summary>
    Public DD As String 'DenOtSedmicata
    Public Day As String : Public Day2 As String
    Public Mounth As String : Public Mounth2 As String
    Public Year As String : Public Year2 As String : Public Year3 As String : Public Year4 As String
    ''' <summary>
    ''' Selected day, month (1 to 12) and full year; every calculation below reads these.
    ''' </summary>
    Public SDay As Integer : Public SMounth As Integer : Public SYear As Integer
    ''' <summary>
    ''' The year's last two digits within its own century, as text, e.g. "85" for 1985 when set by
    ''' IzborGodina.
    ''' </summary>
    Public DvaDniG As String 'Za Godinata
    ''' <summary>
    ''' Holds the month code from the Jan…Dec table below, not the month number.
    ''' </summary>
    Public Mesec As String 'Za izburan mesec 
    ''' <summary>
    ''' Weekday of the 1st of the month, 0 to 6 as text, with the same numbering as DD; Kalend reads
    ''' it to place day 1.
    ''' </summary>
    Public Sbor As String
    ''' <summary>
    ''' Leap-year flag set by Iz4islqvaneDen and read by DenOtGodinkata.
    ''' </summary>
    Public Visokosna As Boolean 'bool
    Public setzapisi As String : Public setzapisi2 As String : Public Shour As Integer : Public Smin As Integer

    ''' <summary>
    ''' Leaves its results in Visokosna, Mesec and Sbor rather than in the return value. SYear,
    ''' SMounth and DvaDniG must already be set.
    ''' </summary>
    Public Function Iz4islqvaneDen() As Integer
        'transkript
        If SYear Mod 4 = 0 And Not SYear Mod 100 = 0 Or SYear Mod 400 = 0 Then
            Visokosna = True
        Else
            Visokosna = False
        End If

        ' The leap lines come after the plain ones and overwrite them. In a leap year January and
        ' February take codes one lower (JanV 6 ≡ −1, FebV 2 = 3 − 1) because the DvaDniG \ 4 term
        ' already counts this year's 29 February, which these months precede. If SMounth is
        ' outside 1 to 12, Mesec keeps its old value.
        If SMounth = 1 Then Mesec = Jan
        If SMounth = 2 Then Mesec = Feb
        If SMounth = 1 And Visokosna = True Then Mesec = JanV
        If SMounth = 2 And Visokosna = True Then Mesec = FebV
        If SMounth = 3 Then Mesec = Mar
        If SMounth = 4 Then Mesec = Apr
        If SMounth = 5 Then Mesec = May
        If SMounth = 6 Then Mesec = Jun
        If SMounth = 7 Then Mesec = Jul
        If SMounth = 8 Then Mesec = Aug
        If SMounth = 9 Then Mesec = Sep
        If SMounth = 10 Then Mesec = Oct
        If SMounth = 11 Then Mesec = Nov
        If SMounth = 12 Then Mesec = Dec
        ' Mesec and DvaDniG are strings, but next to numbers VB converts them and adds instead of
        ' joining. Adding day 1 gives the weekday of the 1st: January 2024 is 6 + 24 + 6 + 6 + 1 =
        ' 43, and 43 Mod 7 = 1, a Monday. A year outside 1900 to 2099 matches neither branch, and
        ' Sbor keeps its previous value.
        If SYear >= 2000 And SYear <= 2099 Then
            Sbor = (God2000_2099_6 + DvaDniG + DvaDniG \ 4 + Mesec + 1) 'Wtoriq vsprashta
            Sbor = Sbor Mod 7 '4etwurtiq wrushta
        End If
        If SYear >= 1900 And SYear <= 1999 Then
            Sbor = (God1900_1999_0 + DvaDniG + DvaDniG \ 4 + Mesec + 1) 'Wtoriq vsprashta
            Sbor = Sbor Mod 7 '4etwurtiq wrushta
        End If

    End Function
    ''' <summary>
    ''' Writes days 1 to 30 into the grid. Day d lands at L(c + d − 1), where c is the first-row
    ''' column of day 1, so a run can reach L36. Day 31 and the February trimming come later, from
    ''' Korekcia and Korekcia2.
    ''' </summary>
    Public Function Kalend() As Integer


        ' Sbor picks the first-row column, Monday first: 1 to 6 map to L1 to L6, and Sunday
        ' arrives as 0 and maps to L7. The line for 7 cannot match because Sbor was reduced Mod 7.
        If Sbor = 1 Then Form1.L1.Text = 1 'kalend
        If Sbor = 2 Then Form1.L2.Text = 1 'kalend
        If Sbor = 3 Then Form1.L3.Text = 1 'kalend
        If Sbor = 4 Then Form1.L4.Text = 1 'kalend
        If Sbor = 5 Then Form1.L5.Text = 1 'kalend
        If Sbor = 6 Then Form1.L6.Text = 1 'kalend
        If Sbor = 7 Then Form1.L7.Text = 1 'kalend
        If Sbor = 0 Then Form1.L7.Text = 1 'kalend
        ' Each block finds day 1 by comparing a label's text with 1, so the grid must be zeroed by
        ' Nulirane first, or a stale 1 could start a second run. Once a block runs it writes 2
        ' into the next label, so no later block matches. Example: Sbor 3 puts 1 in L3, and the L3
        ' block fills L4 to L32 with 2 to 30.
        If Form1.L1.Text = 1 Then
            Form1.L2.Text = 2 : Form1.L3.Text = 3 : Form1.L4.Text = 4 : Form1.L5.Text = 5 : Form1.L6.Text = 6 : Form1.L7.Text = 7 : Form1.L8.Text = 8 : Form1.L9.Text = 9
            Form1.L10.Text = 10 : Form1.L11.Text = 11 : Form1.L12.Text = 12 : Form1.L13.Text = 13 : Form1.L14.Text = 14 : Form1.L15.Text = 15 : Form1.L16.Text = 16 : Form1.L17.Text = 17
            Form1.L18.Text = 18 : Form1.L19.Text = 19 : Form1.L20.Text = 20 : Form1.L21.Text = 21 : Form1.L22.Text = 22 : Form1.L23.Text = 23 : Form1.L24.Text = 24 : Form1.L25.Text = 25
            Form1.L26.Text = 26 : Form1.L27.Text = 27 : Form1.L28.Text = 28 : Form1.L29.Text = 29 : Form1.L30.Text = 30
        End If
        If Form1.L2.Text = 1 Then
            Form1.L3.Text = 2 : Form1.L4.Text = 3 : Form1.L5.Text = 4 : Form1.L6.Text = 5 : Form1.L7.Text = 6 : Form1.L8.Text = 7 : Form1.L9.Text = 8 : Form1.L10.Text = 9
            Form1.L11.Text = 10 : Form1.L12.Text = 11 : Form1.L13.Text = 12 : Form1.L14.Text = 13 : Form1.L15.Text = 14 : Form1.L16.Text = 15 : Form1.L17.Text = 16 : Form1.L18.Text = 17
            Form1.L19.Text = 18 : Form1.L20.Text = 19 : Form1.L21.Text = 20 : Form1.L22.Text = 21 : Form1.L23.Text = 22 : Form1.L24.Text = 23 : Form1.L25.Text = 24 : Form1.L26.Text = 25
            Form1.L27.Text = 26 : Form1.L28.Text = 27 : Form1.L29.Text = 28 : Form1.L30.Text = 29 : Form1.L31.Text = 30
        End If
        If Form1.L3.Text = 1 Then
            Form1.L4.Text = 2 : Form1.L5.Text = 3 : Form1.L6.Text = 4 : Form1.L7.Text = 5 : Form1.L8.Text = 6 : Form1.L9.Text = 7 : Form1.L10.Text = 8 : Form1.L11.Text = 9
            Form1.L12.Text = 10 : Form1.L13.Text = 11 : Form1.L14.Text = 12 : Form1.L15.Text = 13 : Form1.L16.Text = 14 : Form1.L17.Text = 15 : Form1.L18.Text = 16 : Form1.L19.Text = 17
            Form1.L20.Text = 18 : Form1.L21.Text = 19 : Form1.L22.Text = 20 : Form1.L23.Text = 21 : Form1.L24.Text = 22 : Form1.L25.Text = 23 : Form1.L26.Text = 24 : Form1.L27.Text = 25
            Form1.L28.Text = 26 : Form1.L29.Text = 27 : Form1.L30.Text = 28 : Form1.L31.Text = 29 : Form1.L32.Text = 30
        End If
        If Form1.L4.Text = 1 Then
            Form1.L5.Text = 2 : Form1.L6.Text = 3 : Form1.L7.Text = 4 : Form1.L8.Text = 5 : Form1.L9.Text = 6 : Form1.L10.Text = 7 : Form1.L11.Text = 8 : Form1.L12.Text = 9
            Form1.L13.Text = 10 : Form1.L14.Text = 11 : Form1.L15.Text = 12 : Form1.L16.Text = 13 : Form1.L17.Text = 14 : Form1.L18.Text = 15 : Form1.L19.Text = 16 : Form1.L20.Text = 17
            Form1.L21.Text = 18 : Form1.L22.Text = 19 : Form1.L23.Text = 20 : Form1.L24.Text = 21 : Form1.L25.Text = 22 : Form1.L26.Text = 23 : Form1.L27.Text = 24 : Form1.L28.Text = 25
            Form1.L29.Text = 26 : Form1.L30.Text = 27 : Form1.L31.Text = 28 : Form1.L32.Text = 29 : Form1.L33.Text = 30
        End If
        If Form1.L5.Text = 1 Then
            Form1.L6.Text = 2 : Form1.L7.Text = 3 : Form1.L8.Text = 4 : Form1.L9.Text = 5 : Form1.L10.Text = 6 : Form1.L11.Text = 7 : Form1.L12.Text = 8 : Form1.L13.Text = 9
            Form1.L14.Text = 10 : Form1.L15.Text = 11 : Form1.L16.Text = 12 : Form1.L17.Text = 13 : Form1.L18.Text = 14 : Form1.L19.Text = 15 : Form1.L20.Text = 16 : Form1.L21.Text = 17
            Form1.L22.Text = 18 : Form1.L23.Text = 19 : Form1.L24.Text = 20 : Form1.L25.Text = 21 : Form1.L26.Text = 22 : Form1.L27.Text = 23 : Form1.L28.Text = 24 : Form1.L29.Text = 25
            Form1.L30.Text = 26 : Form1.L31.Text = 27 : Form1.L32.Text = 28 : Form1.L33.Text = 29 : Form1.L34.Text = 30
        End If
        If Form1.L6.Text = 1 Then
            Form1.L7.Text = 2 : Form1.L8.Text = 3 : Form1.L9.Text = 4 : Form1.L10.Text = 5 : Form1.L11.Text = 6 : Form1.L12.Text = 7 : Form1.L13.Text = 8 : Form1.L14.Text = 9
            Form1.L15.Text = 10 : Form1.L16.Text = 11 : Form1.L17.Text = 12 : Form1.L18.Text = 13 : Form1.L19.Text = 14 : Form1.L20.Text = 15 : Form1.L21.Text = 16 : Form1.L22.Text = 17
            Form1.L23.Text = 18 : Form1.L24.Text = 19 : Form1.L25.Text = 20 : Form1.L26.Text = 21 : Form1.L27.Text = 22 : Form1.L28.Text = 23 : Form1.L29.Text = 24 : Form1.L30.Text = 25
            Form1.L31.Text = 26 : Form1.L32.Text = 27 : Form1.L33.Text = 28 : Form1.L34.Text = 29 : Form1.L35.Text = 30
        End If
        If Form1.L7.Text = 1 Then
            Form1.L8.Text = 2 : Form1.L9.Text = 3 : Form1.L10.Text = 4 : Form1.L11.Text = 5 : Form1.L12.Text = 6 : Form1.L13.Text = 7 : Form1.L14.Text = 8 : Form1.L15.Text = 9
            Form1.L16.Text = 10 : Form1.L17.Text = 11 : Form1.L18.Text = 12 : Form1.L19.Text = 13 : Form1.L20.Text = 14 : Form1.L21.Text = 15 : Form1.L22.Text = 16 : Form1.L23.Text = 17
            Form1.L24.Text = 18 : Form1.L25.Text = 19 : Form1.L26.Text = 20 : Form1.L27.Text = 21 : Form1.L28.Text = 22 : Form1.L29.Text = 23 : Form1.L30.Text = 24 : Form1.L31.Text = 25
            Form1.L32.Text = 26 : Form1.L33.Text = 27 : Form1.L34.Text = 28 : Form1.L35.Text = 29 : Form1.L36.Text = 30
        End If

    End Function
    ''' <summary>
    ''' Adds day 31 at L(c + 30) for 31-day months, e.g. start L2 gives L32. In a single-line If,
    ''' every statement after Then belongs to the condition, so the 29 and 30 writes are conditional
    ''' too and repeat the values Kalend wrote.
    ''' </summary>
    Public Function Korekcia() As Integer


        If Form1.L1.Text = 1 Then Form1.L31.Text = 31
        If Form1.L2.Text = 1 Then Form1.L30.Text = 29 : Form1.L31.Text = 30 : Form1.L32.Text = 31
        If Form1.L3.Text = 1 Then Form1.L31.Text = 29 : Form1.L32.Text = 30 : Form1.L33.Text = 31
        If Form1.L4.Text = 1 Then Form1.L32.Text = 29 : Form1.L33.Text = 30 : Form1.L34.Text = 31
        If Form1.L5.Text = 1 Then Form1.L33.Text = 29 : Form1.L34.Text = 30 : Form1.L35.Text = 31
        If Form1.L6.Text = 1 Then Form1.L36.Text = 31
        If Form1.L7.Text = 1 Then Form1.L35.Text = 29 : Form1.L36.Text = 30 : Form1.L37.Text = 31

    End Function
    ''' <summary>
    ''' For February, first zeroes every cell from day 29 onward, starting at L(c + 28), and then in
    ''' a leap year writes 29 back. Example: February 2023 starts on a Wednesday (6 + 23 + 5 + 3 + 1
    ''' = 38, 38 Mod 7 = 3, so L3). L31 to L35 become 0 and the month ends with 28 at L30.
    ''' </summary>
    Public Function Korekcia2() As Integer
        If Form1.L1.Text = 1 Then Form1.L29.Text = "0" : Form1.L30.Text = "0" : Form1.L31.Text = "0" : Form1.L32.Text = "0" : Form1.L33.Text = "0"
        If Form1.L2.Text = 1 Then Form1.L30.Text = "0" : Form1.L31.Text = "0" : Form1.L32.Text = "0" : Form1.L33.Text = "0" : Form1.L34.Text = "0"
        If Form1.L3.Text = 1 Then Form1.L31.Text = "0" : Form1.L32.Text = "0" : Form1.L33.Text = "0" : Form1.L34.Text = "0" : Form1.L35.Text = "0"
        If Form1.L4.Text = 1 Then Form1.L32.Text = "0" : Form1.L33.Text = "0" : Form1.L34.Text = "0" : Form1.L35.Text = "0"
        If Form1.L5.Text = 1 Then Form1.L33.Text = "0" : Form1.L34.Text = "0" : Form1.L35.Text = "0" : Form1.L36.Text = "0" : Form1.L37.Text = "0"
        If Form1.L6.Text = 1 Then Form1.L34.Text = "0" : Form1.L35.Text = "0" : Form1.L36.Text = "0" : Form1.L37.Text = "0" : Form1.L38.Text = "0"
        If Form1.L7.Text = 1 Then Form1.L35.Text = "0" : Form1.L36.Text = "0" : Form1.L37.Text = "0" : Form1.L38.Text = "0"

        ' IzborGodina and ToDay call Korekcia2 only for the February entry. There Mesec is 3 in a
        ' common year, so equality with FebV (2) marks a leap February; August's equal code 2
        ' never reaches this test.
        If Mesec = FebV Then
            If Form1.L1.Text = 1 Then Form1.L29.Text = "29" : Form1.L30.Text = "0" : Form1.L31.Text = "0" : Form1.L32.Text = "0"
            If Form1.L2.Text = 1 Then Form1.L30.Text = "29" : Form1.L31.Text = "0" : Form1.L32.Text = "0" : Form1.L33.Text = "0"
            If Form1.L3.Text = 1 Then Form1.L31.Text = "29" : Form1.L32.Text = "0" : Form1.L33.Text = "0" : Form1.L34.Text = "0"
            If Form1.L4.Text = 1 Then Form1.L32.Text = "29" : Form1.L33.Text = "0" : Form1.L34.Text = "0" : Form1.L35.Text = "0"
            If Form1.L5.Text = 1 Then Form1.L33.Text = "29" : Form1.L34.Text = "0" : Form1.L35.Text = "0" : Form1.L36.Text = "0"
            If Form1.L6.Text = 1 Then Form1.L34.Text = "29" : Form1.L35.Text = "0" : Form1.L36.Text = "0"
            If Form1.L7.Text = 1 Then Form1.L35.Text = "29" : Form1.L36.Text = "0" : Form1.L37.Text = "0"
        End If


    End Function
    ''' <summary>
    ''' Paints the cell whose number equals SDay yellow. Other cells get Tomato in columns six and
    ''' seven (L6, L7, L13, L14 … L34, L35) and Color.Empty elsewhere, which restores the default
    ''' background. After the corrections each day number appears once, so at most one cell turns
    ''' yellow.
    ''' </summary>
    Public Function PokazvaneData() As Integer
        If SDay = Form1.L1.Text Then Form1.L1.BackColor = Color.Yellow Else Form1.L1.BackColor = Color.Empty
        If SDay = Form1.L2.Text Then Form1.L2.BackColor = Color.Yellow Else Form1.L2.BackColor = Color.Empty
        If SDay = Form1.L3.Text Then Form1.L3.BackColor = Color.Yellow Else Form1.L3.BackColor = Color.Empty
        If SDay = Form1.L4.Text Then Form1.L4.BackColor = Color.Yellow Else Form1.L4.BackColor = Color.Empty
        If SDay = Form1.L5.Text Then Form1.L5.BackColor = Color.Yellow Else Form1.L5.BackColor = Color.Empty
        If SDay = Form1.L6.Text Then Form1.L6.BackColor = Color.Yellow Else Form1.L6.BackColor = Color.Tomato
        If SDay = Form1.L7.Text Then Form1.L7.BackColor = Color.Yellow Else Form1.L7.BackColor = Color.Tomato
        If SDay = Form1.L8.Text Then Form1.L8.BackColor = Color.Yellow Else Form1.L8.BackColor = Color.Empty
        If SDay = Form1.L9.Text Then Form1.L9.BackColor = Color.Yellow Else Form1.L9.BackColor = Color.Empty
        If SDay = Form1.L10.Text Then Form1.L10.BackColor = Color.Yellow Else Form1.L10.BackColor = Color.Empty
        If SDay = Form1.L11.Text Then Form1.L11.BackColor = Color.Yellow Else Form1.L11.BackColor = Color.Empty
        If SDay = Form1.L12.Text Then Form1.L12.BackColor = Color.Yellow Else Form1.L12.BackColor = Color.Empty
        If SDay = Form1.L13.Text Then Form1.L13.BackColor = Color.Yellow Else Form1.L13.BackColor = Color.Tomato
        If SDay = Form1.L14.Text Then Form1.L14.BackColor = Color.Yellow Else Form1.L14.BackColor = Color.Tomato
        If SDay = Form1.L15.Text Then Form1.L15.BackColor = Color.Yellow Else Form1.L15.BackColor = Color.Empty
        If SDay = Form1.L16.Text Then Form1.L16.BackColor = Color.Yellow Else Form1.L16.BackColor = Color.Empty
        If SDay = Form1.L17.Text Then Form1.L17.BackColor = Color.Yellow Else Form1.L17.BackColor = Color.Empty
        If SDay = Form1.L18.Text Then Form1.L18.BackColor = Color.Yellow Else Form1.L18.BackColor = Color.Empty
        If SDay = Form1.L19.Text Then Form1.L19.BackColor = Color.Yellow Else Form1.L19.BackColor = Color.Empty
        If SDay = Form1.L20.Text Then Form1.L20.BackColor = Color.Yellow Else Form1.L20.BackColor = Color.Tomato
        If SDay = Form1.L21.Text Then Form1.L21.BackColor = Color.Yellow Else Form1.L21.BackColor = Color.Tomato
        If SDay = Form1.L22.Text Then Form1.L22.BackColor = Color.Yellow Else Form1.L22.BackColor = Color.Empty
        If SDay = Form1.L23.Text Then Form1.L23.BackColor = Color.Yellow Else Form1.L23.BackColor = Color.Empty
        If SDay = Form1.L24.Text Then Form1.L24.BackColor = Color.Yellow Else Form1.L24.BackColor = Color.Empty
        If SDay = Form1.L25.Text Then Form1.L25.BackColor = Color.Yellow Else Form1.L25.BackColor = Color.Empty
        If SDay = Form1.L26.Text Then Form1.L26.BackColor = Color.Yellow Else Form1.L26.BackColor = Color.Empty
        If SDay = Form1.L27.Text Then Form1.L27.BackColor = Color.Yellow Else Form1.L27.BackColor = Color.Tomato
        If SDay = Form1.L28.Text Then Form1.L28.BackColor = Color.Yellow Else Form1.L28.BackColor = Color.Tomato
        If SDay = Form1.L29.Text Then Form1.L29.BackColor = Color.Yellow Else Form1.L29.BackColor = Color.Empty
        If SDay = Form1.L30.Text Then Form1.L30.BackColor = Color.Yellow Else Form1.L30.BackColor = Color.Empty
        If SDay = Form1.L31.Text Then Form1.L31.BackColor = Color.Yellow Else Form1.L31.BackColor = Color.Empty
        If SDay = Form1.L32.Text Then Form1.L32.BackColor = Color.Yellow Else Form1.L32.BackColor = Color.Empty
        If SDay = Form1.L33.Text Then Form1.L33.BackColor = Color.Yellow Else Form1.L33.BackColor = Color.Empty
        If SDay = Form1.L34.Text Then Form1.L34.BackColor = Color.Yellow Else Form1.L34.BackColor = Color.Tomato
        If SDay = Form1.L35.Text Then Form1.L35.BackColor = Color.Yellow Else Form1.L35.BackColor = Color.Tomato
        If SDay = Form1.L36.Text Then Form1.L36.BackColor = Color.Yellow Else Form1.L36.BackColor = Color.Empty
        If SDay = Form1.L37.Text Then Form1.L37.BackColor = Color.Yellow Else Form1.L37.BackColor = Color.Empty
        If SDay = Form1.L38.Text Then Form1.L38.BackColor = Color.Yellow Else Form1.L38.BackColor = Color.Empty
    End Function
    ''' <summary>
    ''' Turns the selection into SDay and SMounth and rebuilds days 1 to 30. SYear and DvaDniG must
    ''' be set and the grid zeroed before this runs.
    ''' </summary>
    Public Function Navigacia() As Integer
        ' String + String joins text here, and the Integer target then converts the result: Day
        ' "1" and Day2 "5" give 15, not 6.
        SDay = Day + Day2
        ' Iz4islqvaneDen picks the month code by SMounth, so it takes the month in Mes first.
        SMounth = Form1.Mes.SelectedIndex + 1

        Iz4islqvaneDen()
        Kalend()

    End Function
    ''' <summary>
    ''' Every refresh starts here. Kalend and the corrections find day 1 by looking for 1 in L1 to
    ''' L7, and SkrivaneNula hides cells reading 0. The integer literals also become the text "0".
    ''' </summary>
    Public Function Nulirane() As Integer
        Form1.L1.Text = "0" : Form1.L2.Text = "0" : Form1.L3.Text = 0 : Form1.L4.Text = 0 : Form1.L5.Text = 0 : Form1.L6.Text = 0 : Form1.L7.Text = 0 : Form1.L8.Text = 0 : Form1.L9.Text = 0 : Form1.L10.Text = 0 : Form1.L11.Text = 0 : Form1.L12.Text = 0 : Form1.L13.Text = 0 : Form1.L14.Text = 0 : Form1.L15.Text = 0 : Form1.L16.Text = 0 : Form1.L17.Text = 0 : Form1.L18.Text = 0 : Form1.L19.Text = 0
        Form1.L20.Text = 0 : Form1.L21.Text = 0 : Form1.L22.Text = 0 : Form1.L23.Text = 0 : Form1.L24.Text = 0 : Form1.L25.Text = 0 : Form1.L26.Text = 0 : Form1.L27.Text = 0 : Form1.L28.Text = 0 : Form1.L29.Text = 0 : Form1.L30.Text = 0 : Form1.L31.Text = 0 : Form1.L32.Text = 0 : Form1.L33.Text = 0 : Form1.L34.Text = 0
        Form1.L35.Text = 0 : Form1.L36.Text = "0" : Form1.L37.Text = "0" : Form1.L38.Text = "0"
    End Function
    ''' <summary>
    ''' Runs the same rebuild as IzborGodina up to the month corrections. It takes DvaDniG as year −
    ''' 2000 for any year and stops before the colouring, title, hiding and day-of-year steps.
    ''' </summary>
    Public Function ToDay() As Integer
        SYear = (Form1.Godin.Value) : DvaDniG = Form1.Godin.Value - 2000
        Nulirane()
        Navigacia()
        ' SMounth gets the value Navigacia already gave it; what the cases decide is the
        ' correction: Korekcia for 31-day months, Korekcia2 for February, and none for April,
        ' June, September and November.
        Select Case Form1.Mes.SelectedIndex
            Case 0 : SMounth = 1 : Korekcia()
            Case 1 : SMounth = 2 : Korekcia2()
            Case 2 : SMounth = 3 : Korekcia()
            Case 3 : SMounth = 4
            Case 4 : SMounth = 5 : Korekcia()
            Case 5 : SMounth = 6
            Case 6 : SMounth = 7 : Korekcia()
            Case 7 : SMounth = 8 : Korekcia()
            Case 8 : SMounth = 9
            Case 9 : SMounth = 10 : Korekcia()
            Case 10 : SMounth = 11
            Case 11 : SMounth = 12 : Korekcia()
        End Select
    End Function
    ''' <summary>
    ''' Uses the same sum as Iz4islqvaneDen with SDay in place of 1, which gives the selected day's
    ''' weekday. It reuses Mesec and DvaDniG, so Navigacia must run first. Example: 15 January 2024
    ''' gives 6 + 24 + 6 + 6 + 15 = 57, and 57 Mod 7 = 1, a Monday. Years outside 1900 to 2099 leave
    ''' DD from the previous call.
    ''' </summary>
    Public Function DenOtSedmicata() As Integer
        If SYear >= 2000 And SYear <= 2099 Then DD = (God2000_2099_6 + DvaDniG + DvaDniG \ 4 + Mesec + SDay) : DD = DD Mod 7
        If SYear >= 1900 And SYear <= 1999 Then DD = (God1900_1999_0 + DvaDniG + DvaDniG \ 4 + Mesec + SDay) : DD = DD Mod 7

        ' The month number chooses the Bulgarian month name used in the title.
        If SMounth = 1 Then PokazvaneMesec = "Януари"
        If SMounth = 2 Then PokazvaneMesec = "Февруари"
        If SMounth = 3 Then PokazvaneMesec = "Март"
        If SMounth = 4 Then PokazvaneMesec = "Април"
        If SMounth = 5 Then PokazvaneMesec = "Май"
        If SMounth = 6 Then PokazvaneMesec = "Юни"
        If SMounth = 7 Then PokazvaneMesec = "Юли"
        If SMounth = 8 Then PokazvaneMesec = "Август"
        If SMounth = 9 Then PokazvaneMesec = "Септември"
        If SMounth = 10 Then PokazvaneMesec = "Октомври"
        If SMounth = 11 Then PokazvaneMesec = "Ноември"
        If SMounth = 12 Then PokazvaneMesec = "Декември"

        ' DD 1 to 6 give Monday to Saturday and 0 gives Sunday; 7 cannot come out of Mod 7. The
        ' title reads weekday, day, month name, year.
        If DD = 1 Then Form1.Text = ("Понеделник, " & SDay & " " & PokazvaneMesec & ", " & SYear)
        If DD = 2 Then Form1.Text = ("Вторник, " & SDay & " " & PokazvaneMesec & ", " & SYear)
        If DD = 3 Then Form1.Text = ("Сряда, " & SDay & " " & PokazvaneMesec & ", " & SYear)
        If DD = 4 Then Form1.Text = ("Четвъртък, " & SDay & " " & PokazvaneMesec & ", " & SYear)
        If DD = 5 Then Form1.Text = ("Петък, " & SDay & " " & PokazvaneMesec & ", " & SYear)
        If DD = 6 Then Form1.Text = ("Събота, " & SDay & " " & PokazvaneMesec & ", " & SYear)
        If DD = 7 Then Form1.Text = ("Неделя, " & SDay & " " & PokazvaneMesec & ", " & SYear)
        If DD = 0 Then Form1.Text = ("Неделя, " & SDay & " " & PokazvaneMesec & ", " & SYear)
        ' The status bar gets day.month.year with no zero padding, e.g. 5.3.2024.
        Form1.ToolStripStatusLabel1.Text = (SDay & "." & SMounth & "." & SYear)
    End Function
    ''' <summary>
    ''' Hides cells holding 0 and shows the rest. Only L1 to L6 and L29 to L38 are tested because
    ''' day 1 lands in L1 to L7: L7 therefore always holds 1 to 7, and L28 holds 22 to 28 in every
    ''' layout.
    ''' </summary>
    Public Function SkrivaneNula() As Integer

        If Form1.L1.Text = 0 Then Form1.L1.Visible = False Else Form1.L1.Visible = True
        If Form1.L2.Text = 0 Then Form1.L2.Visible = False Else Form1.L2.Visible = True
        If Form1.L3.Text = 0 Then Form1.L3.Visible = False Else Form1.L3.Visible = True
        If Form1.L4.Text = 0 Then Form1.L4.Visible = False Else Form1.L4.Visible = True
        If Form1.L5.Text = 0 Then Form1.L5.Visible = False Else Form1.L5.Visible = True
        If Form1.L6.Text = 0 Then Form1.L6.Visible = False Else Form1.L6.Visible = True
        If Form1.L29.Text = 0 Then Form1.L29.Visible = False Else Form1.L29.Visible = True
        If Form1.L30.Text = 0 Then Form1.L30.Visible = False Else Form1.L30.Visible = True
        If Form1.L31.Text = 0 Then Form1.L31.Visible = False Else Form1.L31.Visible = True
        If Form1.L32.Text = 0 Then Form1.L32.Visible = False Else Form1.L32.Visible = True
        If Form1.L33.Text = 0 Then Form1.L33.Visible = False Else Form1.L33.Visible = True
        If Form1.L34.Text = 0 Then Form1.L34.Visible = False Else Form1.L34.Visible = True
        If Form1.L35.Text = 0 Then Form1.L35.Visible = False Else Form1.L35.Visible = True
        If Form1.L36.Text = 0 Then Form1.L36.Visible = False Else Form1.L36.Visible = True
        If Form1.L37.Text = 0 Then Form1.L37.Visible = False Else Form1.L37.Visible = True
        If Form1.L38.Text = 0 Then Form1.L38.Visible = False Else Form1.L38.Visible = True
    End Function
    ''' <summary>
    ''' Each line adds the full months up to SMounth and subtracts the unused part of the current
    ''' one, which equals the earlier months plus SDay. Example: 15 December in a common year is 365
    ''' − (31 − 15) = 349. It needs Visokosna from the last Iz4islqvaneDen run.
    ''' </summary>
    Public Function DenOtGodinkata() As Integer
        Den_Godinka = 0
        If Visokosna = False Then
            If SMounth = 1 Then Den_Godinka = SDay
            If SMounth = 2 Then Den_Godinka = M1 + M2 - (M2 - SDay)
            If SMounth = 3 Then Den_Godinka = M1 + M2 + M3 - (M3 - SDay)
            If SMounth = 4 Then Den_Godinka = M1 + M2 + M3 + M4 - (M4 - SDay)
            If SMounth = 5 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 - (M5 - SDay)
            If SMounth = 6 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 - (M6 - SDay)
            If SMounth = 7 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 - (M7 - SDay)
            If SMounth = 8 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 - (M8 - SDay)
            If SMounth = 9 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 - (M9 - SDay)
            If SMounth = 10 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10 - (M10 - SDay)
            If SMounth = 11 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10 + M11 - (M11 - SDay)
            If SMounth = 12 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10 + M11 + M12 - (M12 - SDay)
        Else
            ' A leap year counts February as 29, and every month from March adds 1 for 29
            ' February: 1 March 2024 gives 90 − 30 + 1 = 61.
            If SMounth = 1 Then Den_Godinka = SDay
            If SMounth = 2 Then Den_Godinka = M1 + 29 - (29 - SDay)
            If SMounth = 3 Then Den_Godinka = M1 + M2 + M3 - (M3 - SDay) + 1
            If SMounth = 4 Then Den_Godinka = M1 + M2 + M3 + M4 - (M4 - SDay) + 1
            If SMounth = 5 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 - (M5 - SDay) + 1
            If SMounth = 6 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 - (M6 - SDay) + 1
            If SMounth = 7 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 - (M7 - SDay) + 1
            If SMounth = 8 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 - (M8 - SDay) + 1
            If SMounth = 9 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 - (M9 - SDay) + 1
            If SMounth = 10 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10 - (M10 - SDay) + 1
            If SMounth = 11 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10 + M11 - (M11 - SDay) + 1
            If SMounth = 12 Then Den_Godinka = M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10 + M11 + M12 - (M12 - SDay) + 1
        End If
        Form1.Den_Ot_Godina.Text = "Ден от годината :" & Den_Godinka
        ' ProgressBar.Value throws ArgumentOutOfRangeException outside the bar's Minimum–Maximum
        ' range, so that range has to cover 1 to 366. Den_Godinka stays 0 when SMounth is outside
        ' 1 to 12.
        Form1.ProgressBar1.Value = Den_Godinka
    End Function
    ''' <summary>
    ''' Full refresh of the grid and the date display for the year in Godin and the month in Mes.
    ''' </summary>
    Public Function IzborGodina() As Integer
        SYear = (Form1.Godin.Value)
        ' The two-digit year counts from the year's own century, 1985 giving 85 and 2024 giving
        ' 24. This matches the 1900s and 2000s century codes that Iz4islqvaneDen adds.
        If SYear >= 2000 Then
            DvaDniG = Form1.Godin.Value - 2000
        Else
            DvaDniG = Form1.Godin.Value - 1900
        End If

        Nulirane()
        Navigacia()
        Select Case Form1.Mes.SelectedIndex
            Case 0 : SMounth = 1 : Korekcia()
            Case 1 : SMounth = 2 : Korekcia2()
            Case 2 : SMounth = 3 : Korekcia()
            Case 3 : SMounth = 4
            Case 4 : SMounth = 5 : Korekcia()
            Case 5 : SMounth = 6
            Case 6 : SMounth = 7 : Korekcia()
            Case 7 : SMounth = 8 : Korekcia()
            Case 8 : SMounth = 9
            Case 9 : SMounth = 10 : Korekcia()
            Case 10 : SMounth = 11
            Case 11 : SMounth = 12 : Korekcia()
        End Select
        ' The cells are coloured once the grid is whole: Korekcia and Korekcia2 write day 31 or a
        ' leap 29 after Kalend.
        PokazvaneData()
        ' These steps reuse Mesec, DvaDniG and Visokosna left by Navigacia. SkrivaneNula runs
        ' after the corrections so that February cells zeroed by Korekcia2 are hidden.
        DenOtSedmicata()
        SkrivaneNula()
        DenOtGodinkata()
    End Function

    ''' <summary>
    ''' Century codes for the weekday sum; Iz4islqvaneDen and DenOtSedmicata read the 1900 and 2000
    ''' values. Declared without As, these and the month codes are Object values that VB converts
    ''' during the arithmetic.
    ''' </summary>
    Public God1752_1799_4 = 4 'Задължително отстройка първо 
    Public God1800_1899_2 = 2 'Неввъзможно е
    Public God1900_1999_0 = 0
    Public God2000_2099_6 = 6
    Public God2100_2199_4 = 4
    ''' <summary>
    ''' Month codes for the weekday sum. Each is the previous code plus the previous month's
    ''' common-year length, Mod 7: Feb = 0 + 31 → 3, Apr = 3 + 31 = 34 → 6, Dec = 3 + 30 = 33 → 5.
    ''' JanV and FebV are the leap-year values.
    ''' </summary>
    Public Jan = 0 : Public JanV = 6
    Public Feb = 3 : Public FebV = 2
    Public Mar = 3
    Public Apr = 6
    Public May = 1
    Public Jun = 4
    Public Jul = 6
    Public Aug = 2
    Public Sep = 5
    Public Oct = 0
    Public Nov = 3
    Public Dec = 5
    Public oncetime As Boolean = True


End Module
