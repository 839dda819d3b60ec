' Stand-in for the WebUpdate client's Automation class (the update service and its client can't be
' had here). It only asks the service which version is the newest: a plain HTTP GET of the service
' URL, whose answer is a version number such as "1.0.1" (a text file served on this machine).
' Nothing is downloaded or installed.
Imports System.Net
Imports System.Reflection

''' <summary>
''' Checks the service for a newer version of the running program and tells the caller by its
''' events: OnRequestRestart when the service names a newer version, OnClose otherwise (the same
''' version, an older one, or no answer).
''' </summary>
Public Class Automation

    ''' <summary>
    ''' A newer version is available; the caller asks the user and answers with
    ''' ConfirmRestartRequest.
    ''' </summary>
    Public Event OnRequestRestart()

    ''' <summary>
    ''' The check is over and nothing is to be done.
    ''' </summary>
    Public Event OnClose()

    ''' <summary>
    ''' The newest version the service gave at the last check (Nothing when it gave none).
    ''' </summary>
    Public ReadOnly Property LatestVersion() As Version
        Get
            Return _LatestVersion
        End Get
    End Property
    Private _LatestVersion As Version

    ''' <summary>
    ''' Asks ServiceURL for the newest version and raises OnRequestRestart when it is newer than the
    ''' running program, OnClose otherwise. ProfileKey and Identity go along as query values; a
    ''' Username makes the request carry those credentials. Waits at most five seconds.
    ''' </summary>
    Public Sub CheckForUpdates(ByVal ServiceURL As String, ByVal ProfileKey As String, ByVal Identity As String, ByVal Username As String, ByVal Password As String)
        _LatestVersion = Nothing
        Try
            Dim Address As New UriBuilder(ServiceURL)
            Dim Query As New List(Of String)
            If Address.Query.Length > 1 Then Query.Add(Address.Query.Substring(1))
            If ProfileKey <> "" Then Query.Add("profile=" & Uri.EscapeDataString(ProfileKey))
            If Identity <> "" Then Query.Add("identity=" & Uri.EscapeDataString(Identity))
            Address.Query = String.Join("&", Query)

            Dim Request As HttpWebRequest = CType(WebRequest.Create(Address.Uri), HttpWebRequest)
            Request.Method = "GET"
            Request.Timeout = 5000
            Request.ReadWriteTimeout = 5000
            If Username <> "" Then Request.Credentials = New NetworkCredential(Username, Password)

            Using Response As WebResponse = Request.GetResponse()
                Using Reader As New IO.StreamReader(Response.GetResponseStream())
                    _LatestVersion = New Version(Reader.ReadToEnd().Trim())
                End Using
            End Using
        Catch ex As Exception
            ' No answer, or no version in it: nothing to update.
            Trace.WriteLine("WebUpdate: " & ex.Message)
        End Try

        If _LatestVersion IsNot Nothing AndAlso _LatestVersion > RunningVersion() Then
            RaiseEvent OnRequestRestart()
        Else
            RaiseEvent OnClose()
        End If
    End Sub

    ''' <summary>
    ''' The user's answer to OnRequestRestart. With a program path, that program is started again
    ''' with the arguments given once this process has ended (the real client restarts it on the
    ''' updated files); with an empty path the updates would be applied as the program quits, and
    ''' this stand-in has none to apply.
    ''' </summary>
    Public Sub ConfirmRestartRequest(ByVal ExecutablePath As String, ByVal Arguments As String)
        If ExecutablePath = "" Then Return
        Dim Start As New ProcessStartInfo(ExecutablePath, Arguments)
        Start.UseShellExecute = False
        ' Started at the end, so a single-instance program finds no running copy to hand over to.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(sender, e) Process.Start(Start)
    End Sub

    Private Shared Function RunningVersion() As Version
        Dim Program As Assembly = Assembly.GetEntryAssembly()
        If Program Is Nothing Then Program = Assembly.GetExecutingAssembly()
        Return Program.GetName().Version
    End Function

End Class
