Imports System.Threading

''' <summary>
''' Tests the update client against a local HTTP server, with the settings and the main window's
''' client restored after each test.
''' </summary>
Public Class WebUpdateTests

    ''' <summary>
    ''' A tiny update service on this machine: answers every request with Answer (the newest
    ''' version) and counts the requests.
    ''' </summary>
    Private NotInheritable Class Service
        Implements IDisposable
        ''' <summary>
        ''' Port 0 lets the system pick a free port, which Url reads back once the listener has
        ''' started.
        ''' </summary>
        Private ReadOnly Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ''' <summary>
        ''' Written by the serving thread through Interlocked and read by the test thread between
        ''' clicks.
        ''' </summary>
        Public Requests As Integer
        ''' <summary>
        ''' Read again for every request, so a test can change the answer between two checks.
        ''' </summary>
        Public Answer As String

        Public Sub New(ByVal Answer As String)
            Me.Answer = Answer
            Listener.Start()
            ' A background thread does not keep the test process alive if Dispose is never
            ' reached.
            Dim Serving As New Thread(AddressOf Serve) With {.IsBackground = True}
            Serving.Start()
        End Sub

        Public ReadOnly Property Url As String
            Get
                Return "http://127.0.0.1:" & CType(Listener.LocalEndpoint, Net.IPEndPoint).Port & "/version.txt"
            End Get
        End Property

        ''' <summary>
        ''' Handles one request per connection: it skips the request headers, counts the request,
        ''' and answers with the current text.
        ''' </summary>
        Private Sub Serve()
            Try
                Do
                    Using Client = Listener.AcceptTcpClient(), Stream = Client.GetStream()
                        Dim Reader As New IO.StreamReader(Stream)
                        ' The blank line ends the headers. At end of stream ReadLine gives
                        ' Nothing, which Visual Basic compares as equal to "", so the loop also
                        ' ends then.
                        Do While Reader.ReadLine() <> ""
                        Loop
                        Interlocked.Increment(Requests)
                        Dim Body = Text.Encoding.ASCII.GetBytes(Answer)
                        ' Content-Length and Connection: close let the client know where the body
                        ' ends.
                        Dim Head = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                        Stream.Write(Head, 0, Head.Length)
                        Stream.Write(Body, 0, Body.Length)
                    End Using
                Loop
            Catch ex As Exception
                ' Stopped.
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopping the listener makes the waiting accept throw, which ends Serve through the
            ' Catch.
            Listener.Stop()
        End Sub
    End Class

    Private Shared ReadOnly Settings As Global.ObreNix.My.MySettings = Global.ObreNix.My.MySettings.Default

    ''' <summary>Runs Body against a service on this machine, then puts the settings and the client back.</summary>
    Private Shared Sub WithService(ByVal Answer As String, ByVal Body As Action(Of Service))
        ' Using stops the server after the body runs, even when an assertion fails.
        Using Local As New Service(Answer)
            ConfigurationTests.KeepingTheSettings(Sub()
                                                      ' The service address is set inside
                                                      ' KeepingTheSettings, so the real address comes back
                                                      ' afterwards.
                                                      Settings.WU_ServiceURL = Local.Url
                                                      Body(Local)
                                                  End Sub)
        End Using
        ' The main window gets a client built with no arguments, replacing the one the test
        ' installed.
        Gui.MainWindow().WebUpdate = New clsWU(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub UpdateButton_OffersTheRestartOnlyWhenTheServiceHasANewerVersion()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    ' 999.0 is newer than any installed version, so a check must offer the
                    ' restart.
                    WithService("999.0",
                        Sub(Local)
                            ' As Load makes it, with the update mode left at Manually.
                            Main.WebUpdate = New clsWU(Settings.Email, Nothing, Nothing, Nothing, Nothing, Nothing)
                            ' Built in the Manually mode, the client makes no request until asked.
                            Assert.Equal(0, Local.Requests)

                            ' The answer is queued before the click because the question is modal.
                            Gui.ClickInNextDialog("No")
                            Main.btnUpdate.PerformClick()
                            Assert.Equal(1, Local.Requests)
                            Assert.Contains("Restart the application now?", Gui.Answered.Last())
                            Dim Count = Gui.Answered.Count

                            ' 0.1 is older than the installed version: the second check still asks
                            ' the service but shows no dialog.
                            Local.Answer = "0.1"
                            Gui.ClickInNextDialog("No")
                            Main.btnUpdate.PerformClick()
                            Assert.Equal(2, Local.Requests)
                            Assert.Equal(Count, Gui.Answered.Count)
                        End Sub)
                End Sub)
    End Sub

    <Fact>
    Public Sub StartupModes_CheckWhenTheirTimeHasCome()
        Gui.Run(Sub()
                    WithService("0.1",
                        Sub(Local)
                            ' Each case is a mode, the days since the last check, and whether
                            ' building a client must check. The cases sit on both sides of each
                            ' limit: 0.9 and 1 day, 6.9 and 7 days, 29.9 and 30 days, and Never
                            ' even after 1000 days.
                            For Each Rule In {Tuple.Create(UpdateMode.Startup, 0.0, True),
                                              Tuple.Create(UpdateMode.Daily, -0.9, False), Tuple.Create(UpdateMode.Daily, -1.0, True),
                                              Tuple.Create(UpdateMode.Weekly, -6.9, False), Tuple.Create(UpdateMode.Weekly, -7.0, True),
                                              Tuple.Create(UpdateMode.Monthly, -29.9, False), Tuple.Create(UpdateMode.Monthly, -30.0, True),
                                              Tuple.Create(UpdateMode.Never, -1000.0, False)}
                                Settings.WU_UpdateMode = Rule.Item1
                                Settings.WU_LastUpdate = Now.AddDays(Rule.Item2)
                                Dim Before = Local.Requests
                                Dim Client As New clsWU(Settings.Email, Nothing, Nothing, Nothing, Nothing, Nothing)
                                ' Building the client alone must make exactly one request when
                                ' due, and none otherwise.
                                Assert.True(Rule.Item3 = (Local.Requests = Before + 1), Rule.ToString())
                                ' A check counts as the last one.
                                Assert.Equal(Rule.Item3, Settings.WU_LastUpdate > Now.AddMinutes(-1))
                            Next
                        End Sub)
                End Sub)
    End Sub

    <Fact>
    Public Sub NoVersionFromTheService_OffersNothing()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    ' An answer that is not a version must lead to no dialog.
                    WithService("Not found",
                        Sub(Local)
                            Main.WebUpdate = New clsWU(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                            Dim Count = Gui.Answered.Count
                            Gui.ClickInNextDialog("No")
                            Main.btnUpdate.PerformClick()
                            Assert.Equal(1, Local.Requests)
                            ' Nobody listening.
                            Local.Dispose()
                            ' With the listener stopped the request cannot connect, and the click
                            ' must still show nothing.
                            Main.btnUpdate.PerformClick()
                            Assert.Equal(Count, Gui.Answered.Count)
                        End Sub)
                End Sub)
    End Sub

End Class
