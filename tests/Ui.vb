Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs test code on one STA thread with a message loop, as the application framework runs the
' program: the forms' default instances (My.Forms) belong to that thread.
Public Module Ui
    Private Loop_ As Control
    Private Ready As New ManualResetEvent(False)

    Private Declare Sub EndProcess Lib "libc" Alias "_exit" (ByVal status As Integer)

    Public Sub Run(ByVal action As Action)
        If Loop_ Is Nothing Then
            Dim t As New Thread(Sub()
                                    Loop_ = New Control()
                                    Loop_.CreateControl()
                                    Dim h = Loop_.Handle
                                    Ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            Ready.WaitOne()
            ' The program ends itself at once (taskkill at exit), never through a runtime shutdown
            ' that aborts its window thread mid-paint; the test run ends the same way once the
            ' runner has written its summary (tests/run reads the result from it).
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() EndProcess(0)
        End If
        Dim err As Exception = Nothing
        Loop_.Invoke(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             err = ex
                         End Try
                     End Sub)
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ' Lets the forms' timers and painting run for the given time.
    Public Sub Pump(ByVal ms As Integer)
        Dim until = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ' Texts of the modal dialogs answered by Answer, oldest first.
    Public Dialogs As New List(Of String)
    Private Answers As New Queue(Of String)
    Private WithEvents DialogTimer As New System.Windows.Forms.Timer With {.Interval = 50}

    ' Queues an answer for the next modal dialog (a TaskDialog of the stand-in or a MessageBox):
    ' once it is open, its button whose Name or Text is the given one ("OK", "Yes", "No",
    ' "Cancel") is pressed, and the texts of its controls are added to Dialogs.
    Public Sub Answer(ByVal button As String)
        Answers.Enqueue(button)
        DialogTimer.Enabled = True
    End Sub

    Private Sub DialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles DialogTimer.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal And Answers.Count > 0 Then
                Dim all As New List(Of Control), texts As New List(Of String)
                Dim queue As New Queue(Of Control)
                queue.Enqueue(f)
                Do While queue.Count > 0
                    Dim c = queue.Dequeue()
                    all.Add(c)
                    If c.Text <> "" Then texts.Add(c.Text)
                    For Each child As Control In c.Controls
                        queue.Enqueue(child)
                    Next
                Loop
                Dim want = Answers.Peek()
                Dim b = all.OfType(Of Button).FirstOrDefault(Function(x) x.Name = want Or x.Text.Replace("&", "") = want)
                If b IsNot Nothing Then
                    Answers.Dequeue()
                    Dialogs.Add(String.Join(vbLf, texts))
                    b.PerformClick()
                    Exit For
                End If
            End If
        Next
        If Answers.Count = 0 Then DialogTimer.Enabled = False
    End Sub

    ' The program's main form, started once as the application framework starts it.
    Public Function MainForm() As ClockNet.Form1
        Dim f = ClockNet.My.MyProject.Forms.Form1
        If Not f.Visible Then
            f.Show()
            Pump(300)
        End If
        Return f
    End Function

    ' Calls a private method of the program (Form1.ReadTask, ReadConfig ...).
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Public Function DataFile(ByVal name As String) As String
        Return IO.Path.Combine(Application.StartupPath, name)
    End Function
End Module
