''' <summary>
''' Runs the License Manager as its own program in a child process: installing a license and Exit
''' end the process with End, and Command() must hold only the program's own arguments. The child
''' is this test assembly, whose Main runs NNLicMan's own entry point from a fresh program folder
''' while a DialogAnswerer answers each dialog, and, once the window is up, runs the test body named
''' in LICMAN_TEST_BODY on it.
''' </summary>
Public Module LicenseManagerHarness
    Public Class ChildRun
        Public ExitCode As Integer
        Public Output As String
        Public Folder As String
        Public ReadOnly Property OpenedLog As String
            Get
                Return Path.Combine(Folder, "opened.log")
            End Get
        End Property
    End Class

    Public ReadOnly RepositoryRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))

    ''' <summary>A new program folder holding the License Manager, its files and this assembly.</summary>
    Public Function NewProgramFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "licman-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each file In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            System.IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        Return folder
    End Function

    ''' <summary>
    ''' Starts the License Manager from folder with the given command line and waits for it to end.
    ''' Each dialog takes the next answer: a button's text for a message box, a path for a file dialog.
    ''' A program ended with End may report a crash in a form's finalizer while Mono shuts down, so the
    ''' exit code tells nothing then.
    ''' </summary>
    Public Function Run(ByVal folder As String, ByVal arguments As String, ByVal answers As String(), Optional ByVal body As String = Nothing) As ChildRun
        Dim result As New ChildRun With {.Folder = folder}
        Dim shellopen = Path.Combine(RepositoryRoot, "stubs", "shellopen")
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(folder, "Tests.exe") & """ " & arguments)
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.RedirectStandardError = True
        start.EnvironmentVariables("LICMAN_TEST_ANSWERS") = String.Join("|", answers)
        start.EnvironmentVariables("LICMAN_TEST_BODY") = body
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        start.EnvironmentVariables("MONO_ENV_OPTIONS") = "--profile=shellopen"
        start.EnvironmentVariables("LD_LIBRARY_PATH") = shellopen
        start.EnvironmentVariables("PATH") = shellopen & ":" & Environment.GetEnvironmentVariable("PATH")
        start.EnvironmentVariables("OPENED_LOG") = result.OpenedLog
        Using child = Process.Start(start)
            Dim errors = child.StandardError.ReadToEndAsync()
            Dim output = child.StandardOutput.ReadToEndAsync()
            If Not child.WaitForExit(60000) Then
                child.Kill()
                Throw New TimeoutException("The License Manager did not end: " & output.Result)
            End If
            result.ExitCode = child.ExitCode
            result.Output = output.Result & errors.Result
            Return result
        End Using
    End Function

    ''' <summary>Runs a test body inside the License Manager and fails when the body fails.</summary>
    Public Function RunBody(ByVal body As String) As ChildRun
        Dim result = Run(NewProgramFolder(), "", {}, body)
        Assert.True(result.Output.Contains("BODY RETURNED"), result.Output)
        Assert.Equal(0, result.ExitCode)
        Return result
    End Function

    ''' <summary>The License Manager's window, for a test body that runs inside it.</summary>
    Public ReadOnly Property Window As NNLicMan.LicenseMgrForm
        Get
            Return Application.OpenForms.OfType(Of NNLicMan.LicenseMgrForm)().First()
        End Get
    End Property

    Public Sub Main(ByVal args As String())
        Dim answerer As New DialogAnswerer(Environment.GetEnvironmentVariable("LICMAN_TEST_ANSWERS").Split("|"c).Where(Function(a) a <> ""), AddressOf Console.WriteLine)
        Dim body = Environment.GetEnvironmentVariable("LICMAN_TEST_BODY")
        Dim bodyTimer As New Timer With {.Interval = 100}
        AddHandler bodyTimer.Tick,
            Sub()
                ' The form is visible while its Load still runs: Load pumps messages while it waits for the hardware ID tool.
                If String.IsNullOrEmpty(body) OrElse Not Application.OpenForms.OfType(Of NNLicMan.LicenseMgrForm)().Any(Function(f) f.Visible) OrElse
                   New StackTrace().GetFrames().Any(Function(frame) frame.GetMethod().Name = "LicenseMgrForm_Load") Then Return
                bodyTimer.Stop()
                Try
                    Dim dot = body.LastIndexOf("."c)
                    Type.GetType(body.Substring(0, dot)).GetMethod(body.Substring(dot + 1)).Invoke(Nothing, Nothing)
                    Console.WriteLine("BODY RETURNED")
                    Window.Close()
                Catch ex As Exception
                    Console.WriteLine("BODY FAILED: " & ex.ToString())
                    Environment.Exit(1)
                End Try
            End Sub
        bodyTimer.Start()
        GetType(NNLicMan.LicenseMgrForm).Assembly.EntryPoint.Invoke(Nothing, New Object() {args})
    End Sub
End Module
