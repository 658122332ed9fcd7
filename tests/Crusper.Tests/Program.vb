Imports System.Threading

' One program runs at a time: it owns the screen, the pointer and the settings.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs Crusper through its own start (the Main that the compiler writes for My.Application) on a
''' thread of its own, and drives it as a user would from a WinForms timer started before Form1:
''' the timer ticks inside BackLoop's DoEvents and inside modal dialogs, each tick runs one step of
''' the script, and the number a step yields is the wait in milliseconds before the next.
''' </summary>
Module Program

    Public ReadOnly Property Forms As Crusper.My.MyProject.MyForms
        Get
            Return Crusper.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Settings As Crusper.My.MySettings
        Get
            Return Crusper.My.MySettings.Default
        End Get
    End Property

    Public ReadOnly Property AppDir As String = Path.GetDirectoryName(GetType(Crusper.Form1).Assembly.Location)
    Public ReadOnly Property ScriptsFile As String = Path.Combine(AppDir, "Scripts.cru")
    Public ReadOnly Property Screen As Rectangle = Windows.Forms.Screen.PrimaryScreen.Bounds
    Public ReadOnly Property TopLeft As New Point(0, 0)
    Public ReadOnly Property TopRight As New Point(Screen.Width - 1, 0)
    Public ReadOnly Property BottomLeft As New Point(0, Screen.Height - 1)
    Public ReadOnly Property BottomRight As New Point(Screen.Width - 1, Screen.Height - 1)

    ''' <summary>Settings of a user who has set the corners up: no first run, a one second delay.</summary>
    Public Sub SetUp(Optional ByVal autoPlay As Boolean = True)
        Settings.First = False
        Settings.DoNothing = 1
        Settings.AutoPlay = autoPlay
        Settings.LoadWindows = False
        Settings.TLeft = TopLeft
        Settings.TRight = TopRight
        Settings.BLeft = BottomLeft
        Settings.BRight = BottomRight
        Settings.Save()
        Cursor.Position = New Point(Screen.Width \ 2, Screen.Height \ 3)
    End Sub

    ''' <summary>Runs the program with the script; fails with the script's own exception, with one
    ''' that the program leaves unhandled (the test host lets it live on), or when the program has
    ''' not ended within the time.</summary>
    Public Sub Run(ByVal script As Func(Of IEnumerable(Of Integer)), ByVal ParamArray args() As String)
        Dim failure As Exception = Nothing
        Dim unhandled As UnhandledExceptionEventHandler = Sub(sender, e) failure = If(failure, CType(e.ExceptionObject, Exception))
        AddHandler AppDomain.CurrentDomain.UnhandledException, unhandled
        Dim thread As New Thread(
            Sub()
                Dim timer As New Windows.Forms.Timer With {.Interval = 300}
                Dim steps As IEnumerator(Of Integer) = Nothing
                AddHandler timer.Tick,
                    Sub()
                        timer.Stop()
                        Try
                            If steps Is Nothing Then steps = script().GetEnumerator()
                            If steps.MoveNext() Then
                                timer.Interval = Math.Max(1, steps.Current)
                                timer.Start()
                            End If
                        Catch ex As Exception
                            failure = ex
                            For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                                f.Close()
                            Next
                        End Try
                    End Sub
                timer.Start()
                Crusper.My.MyApplication.Main(args)
                timer.Dispose()
                ' The program's default forms die with this thread; disposed here, Mono's
                ' finalizer never meets them.
                For Each field In Forms.GetType().GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    TryCast(field.GetValue(Forms), Form)?.Dispose()
                Next
            End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        If Not thread.Join(60000) Then failure = If(failure, New TimeoutException("Crusper did not end."))
        RemoveHandler AppDomain.CurrentDomain.UnhandledException, unhandled
        If failure IsNot Nothing Then Throw New Exception("The run failed.", failure)
    End Sub

    ''' <summary>Clicks a button from the message queue, so a dialog that it opens runs its modal
    ''' loop outside the step.</summary>
    Public Sub Click(ByVal button As Button)
        button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
    End Sub

    ''' <summary>The open window with this title (a message box, an input box).</summary>
    Public Function Window(ByVal title As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = title AndAlso f.Visible)
    End Function

End Module
