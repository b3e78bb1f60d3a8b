Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' form code on one thread with a message loop, as the program runs it, and
''' reaches the forms' own handlers through the events that they are joined to.
''' </summary>
Module Ui
    Private host As Control
    Private ReadOnly messages As New List(Of String)
    Private answer As String

    Sub New()
        ' The thread must not touch this module's fields before this constructor ends.
        Dim ready As New ManualResetEvent(False)
        Dim created As New Control()
        Dim t As New Thread(Sub()
                                created.CreateControl()
                                ' Message boxes are answered at once and their text kept, as a user would read them.
                                AddHandler Application.Idle, AddressOf CloseMessageBoxes
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        host = created
        ' Each run starts from the shipped schema; the stand-in commands come first on PATH, and
        ' the shutdown stand-in writes its log into a folder of the run's own.
        IO.File.Delete(Oledbhelper.DataFile)
        Environment.SetEnvironmentVariable("PATH", IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "veldeVex-tests-" & Process.GetCurrentProcess().Id)).FullName
    End Sub

    ''' <summary>Runs the action on the form thread and hands back what it threw.</summary>
    Sub Run(ByVal action As Action)
        Dim thrown As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            thrown = ex
                        End Try
                    End Sub)
        If thrown IsNot Nothing Then Throw New Exception(thrown.Message, thrown)
    End Sub

    Function Forms() As 天傲多功能定时关机管理系统.My.MyProject.MyForms
        Return 天傲多功能定时关机管理系统.My.MyProject.Forms
    End Function

    ''' <summary>Raises an event of a control or timer through its protected On... method.</summary>
    Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {If(args, EventArgs.Empty).GetType()}, Nothing) _
            .Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    Sub Click(ByVal target As Object)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>Lets the form thread handle its messages and timers until the condition holds.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>The texts of the message boxes shown while the action ran; an input box gets the answer.</summary>
    Function MessagesOf(ByVal action As Action, Optional ByVal input As String = Nothing) As List(Of String)
        messages.Clear()
        answer = input
        action()
        Return New List(Of String)(messages)
    End Function

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.Close()
            ElseIf f.GetType() Is GetType(Form) AndAlso f.Modal AndAlso answer IsNot Nothing Then
                ' Mono's InputBox is a plain modal Form with one TextBox and an OK button.
                f.Controls.OfType(Of TextBox)().Single().Text = answer
                f.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Admin row '1' as the schema ships it.</summary>
    Sub ResetAdmin()
        Sql("update Admin set pass='',status='0',showMain='0',showShutdown='1',showwelcome='0',showIcon='0',ReStart=0 where p_id='1'")
    End Sub

    ''' <summary>Stops SplashScreen1's per-second update of the running time, so SoftLog holds still.</summary>
    Sub HoldRunningTime()
        Dim splash As SplashScreen1 = Forms().SplashScreen1
        splash.Timer2.Stop()
        WaitFor(Function() Not splash.BackgroundWorker_SystemLog.IsBusy)
    End Sub

    ''' <summary>Keeps a test's "this minute" from running into the next one.</summary>
    Sub AwayFromMinuteEnd()
        If Now.Second > 55 Then Thread.Sleep((61 - Now.Second) * 1000)
    End Sub

    ''' <summary>Runs SQL against the program's own database.</summary>
    Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As DataTable
        Return Oledbhelper.ExeAll(text, values)
    End Function
End Module
