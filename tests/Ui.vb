Imports System.Reflection

' The forms share one default instance and the modules' fields, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does (the tests run under Xvfb).
''' </summary>
Module Ui
    ''' <summary>
    ''' Makes a new Form1 through My.Forms, as the program does, and shows it so that Load runs.
    ''' </summary>
    Function OpenForm1() As Form1
        Global.Calendar_Dravobex.My.MyProject.Forms.Form1 = Nothing
        Dim form = Global.Calendar_Dravobex.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Function Cell(form As Form1, n As Integer) As Label
        Return CType(form.Controls("L" & n), Label)
    End Function

    Sub ClickOn(target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs the action, then pumps messages until done holds or the seconds run out, closing each
    ''' message box that shows meanwhile. Returns the boxes' captions.
    ''' </summary>
    Function Boxes(action As Action, done As Func(Of Boolean), seconds As Double) As List(Of String)
        Dim captions As New List(Of String)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each open In Application.OpenForms.Cast(Of Form).ToList()
                    If open.GetType().Name.Contains("MessageBox") Then captions.Add(open.Text) : open.Close()
                Next
            End Sub
        closer.Start()
        action()
        Dim limit = Date.Now.AddSeconds(seconds)
        While Not done() AndAlso Date.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        closer.Dispose()
        Return captions
    End Function
End Module
