Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the parts as their users do: a built program under mono, a web part through ./run.
''' </summary>
Public Module Parts
    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../.."))

    Public Function Start(ByVal file As String, ByVal args As String) As Process
        Dim info As New ProcessStartInfo(file, args) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True,
            .RedirectStandardError = True, .WorkingDirectory = Root}
        info.EnvironmentVariables("LANG") = "C.UTF-8"
        Return Process.Start(info)
    End Function

    ''' <summary>Runs a console part's built program with input on standard input; returns its output.</summary>
    Public Function Run(ByVal part As String, ByVal input As String) As String
        Using p As Process = Start("mono", Directory.GetFiles(Path.Combine(Root, part, "src", "bin"), "*.exe")(0))
            p.StandardInput.Write(input)
            p.StandardInput.Close()
            Dim output = p.StandardOutput.ReadToEndAsync()
            Dim errors = p.StandardError.ReadToEnd()
            p.WaitForExit()
            Assert.True(p.ExitCode = 0, errors)
            Return output.Result
        End Using
    End Function

    ''' <summary>The score that the score service's database holds for a name.</summary>
    Public Function StoredScore(ByVal name As String) As Object
        Using db As New SqliteConnection("Data Source=" & Path.Combine(Root, "106_wsTetris/src/App_Data/nettetris.db"))
            db.Open()
            Dim query = db.CreateCommand()
            query.CommandText = "SELECT score FROM score WHERE name = @name"
            query.Parameters.AddWithValue("@name", name)
            Return query.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A web part served by ./run, on its own loopback port, stopped as a user stops it.</summary>
    Public Class Web
        Implements IDisposable
        Private ReadOnly runner As Process
        Public ReadOnly Address As String

        Public Sub New(ByVal part As String, ByVal page As String)
            runner = Start(Path.Combine(Root, "run"), part)
            Address = runner.StandardOutput.ReadLine().Split(" "c)(1)
            For tries = 0 To 120
                Try
                    [Get](page)
                    Exit For
                Catch ex As WebException When tries < 120
                    Thread.Sleep(500)
                End Try
            Next
        End Sub

        Public Function [Get](ByVal page As String) As String
            Return New WebClient With {.Encoding = Text.Encoding.UTF8}.DownloadString(Address & page)
        End Function

        Public Function Post(ByVal page As String, ByVal form As String) As String
            Dim client As New WebClient With {.Encoding = Text.Encoding.UTF8}
            client.Headers("Content-Type") = "application/x-www-form-urlencoded"
            Return client.UploadString(Address & page, form)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Process.Start("kill", "-TERM " & runner.Id).WaitForExit()
            runner.WaitForExit()
        End Sub
    End Class

    ''' <summary>
    ''' Runs a Windows Forms program's Main on a UI thread and takes one step of script at each tick
    ''' of a timer there, so that a step can wait for a window, and modal dialogs keep the ticks
    ''' coming; after the script the program's windows close.
    ''' </summary>
    Public Sub Drive(ByVal main As MethodInfo, ByVal script As Func(Of IEnumerable(Of Object)))
        Dim failure As Exception = Nothing
        Dim ui As New Thread(
            Sub()
                Dim steps = script().GetEnumerator()
                Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                Dim busy, ended As Boolean
                AddHandler timer.Tick,
                    Sub()
                        If busy Then Return
                        busy = True
                        Try
                            ' The program ends a tick after the script, once a closed dialog's loop is left.
                            If ended Then
                                timer.Stop()
                                Application.Exit()
                            End If
                            ended = ended OrElse Not steps.MoveNext()
                        Catch ex As Exception
                            failure = ex
                            ended = True
                        End Try
                        busy = False
                    End Sub
                timer.Start()
                Try
                    main.Invoke(Nothing, If(main.GetParameters().Length = 0, Nothing, New Object() {New String() {}}))
                Catch ex As Exception When failure Is Nothing
                    failure = ex
                End Try
                timer.Dispose()
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Dim closed = ui.Join(TimeSpan.FromSeconds(60))
        If failure IsNot Nothing Then Throw New Exception("step failed", failure)
        Assert.True(closed, "the program did not end")
    End Sub

    ''' <summary>The open window that fits, once there is one.</summary>
    Public Function Window(ByVal fits As Func(Of Form, Boolean)) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(fits)
    End Function
End Module
