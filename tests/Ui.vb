Imports System.Reflection
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What a user does to the forms: clicks, answers the message boxes, and reads the data file.
Module Ui
    ''' <summary>
    ''' This timer runs on the UI message loop, so it still fires while a MsgBox's own modal loop
    ''' blocks the code that showed it.
    ''' </summary>
    Private WithEvents messageBoxAnswerer As New Timer With {.Interval = 200}

    ' Every test begins on a new data file with new default forms.
    Sub NewSession()
        ' Disposing the open forms and then every default form makes the next My.Forms access
        ' create a new instance of each.
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        For Each form As Form In {My.Forms.Login, My.Forms.SignUp, My.Forms.gameMenu, My.Forms.GameGrid, My.Forms.speedySearchersBoard, My.Forms.successfulSignUp, My.Forms.unsuccessfulSignUpOrLogin}
            form.Dispose()
        Next
        ' Deleting the data file means no account or time from an earlier test remains.
        IO.File.Delete("GarbageGrabberoosUsers.mdb")
        messageBoxAnswerer.Enabled = True
    End Sub

    Sub Click(ByVal control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    Sub Raise(ByVal control As Control, ByVal raiser As String, ByVal e As EventArgs)
        ' The control's protected On method is called by reflection, so its handlers run as they
        ' would for a real event, with no input device needed.
        control.GetType().GetMethod(raiser, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    Sub SignUpAs(ByVal username As String, ByVal password As String)
        My.Forms.SignUp.txtUsername.Text = username
        My.Forms.SignUp.txtPassword.Text = password
        Click(My.Forms.SignUp.btnSignUp)
    End Sub

    Sub LogInAs(ByVal username As String, ByVal password As String)
        My.Forms.Login.txtUsername.Text = username
        My.Forms.Login.txtPassword.Text = password
        Click(My.Forms.Login.btnLogin)
    End Sub

    Sub Wait(ByVal milliseconds As Integer)
        Dim clock = Stopwatch.StartNew()
        ' Sleeping alone would hold up the timers, so DoEvents lets tmrGame, Timer1 and the
        ' answerer tick during the wait.
        Do While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Function Rows(ByVal sql As String) As List(Of String)
        Dim cnn As New OleDbConnection("Data Source=GarbageGrabberoosUsers.mdb")
        cnn.Open()
        Dim reader = New OleDbCommand(sql, cnn).ExecuteReader()
        Dim found As New List(Of String)
        While reader.Read()
            ' Every query passed in must return columns named username and value, which is why the
            ' tests alias another column AS value.
            found.Add(reader("username") & " " & reader("value"))
        End While
        cnn.Close()
        Return found
    End Function

    ' MsgBox is modal: the box that it shows is answered with OK.
    Private Sub messageBoxAnswerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles messageBoxAnswerer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
            form.Close()
        Next
    End Sub
End Module
