Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports WebUpdate

Partial Public Class clsWU

#Region " Private Variables to ISUpdate Class "
    Private _WebUpdate As WebUpdate.Automation
    Private _UpdateOnQuit As Boolean = False
    Private _ServiceURL As String = "http://webupdate.example/"
    Private _Identity As String = ""
    Private _ProfileKey As String = ""
    Private _Username As String = ""
    Private _Password As String = ""
    Public Property Identity() As String
        Get
            Return _Identity
        End Get
        Set(ByVal Value As String)
            If Value Is Nothing Then Value = ""
            _Identity = Value
        End Set
    End Property
    Private _RestartMessage As String = "Updates have been downloaded that require the application to restart." & ControlChars.CrLf & ControlChars.CrLf & "Restart the application now?"
    Public Property RestartMessage() As String
        Get
            Return _RestartMessage
        End Get
        Set(ByVal Value As String)
            If Value Is Nothing Then Value = "Updates have been downloaded that require the application to restart." & ControlChars.CrLf & ControlChars.CrLf & "Restart the application now?"
            _RestartMessage = Value
        End Set
    End Property
#End Region

#Region " Constructors "
    ''' <summary>
    ''' Values come from the field defaults, then from user settings, then from non-Nothing
    ''' arguments, so a constructor argument always wins. The update check runs here, before the
    ''' constructor returns.
    ''' </summary>
    Public Sub New(Optional ByVal Identity As String = Nothing, Optional ByVal ProfileKey As String = Nothing, Optional ByVal Username As String = Nothing, Optional ByVal Password As String = Nothing, Optional ByVal ServiceURL As String = Nothing, Optional ByVal RestartMessage As String = Nothing)

        ' Define Event for Current instance "sender" variable
        AddHandler System.Windows.Forms.Application.ApplicationExit, AddressOf Application_Closing

        ' If we set the values in the User Config settings
        If Me.SettingExists("WU_ServiceURL") Then _ServiceURL = My.Settings("WU_ServiceURL")
        If Me.SettingExists("WU_ProfileKey") Then _ProfileKey = My.Settings("WU_ProfileKey")
        If Me.SettingExists("WU_Username") Then _Username = My.Settings("WU_Username")
        If Me.SettingExists("WU_Password") Then _Password = My.Settings("WU_Password")

        ' In the constructor you cal provide custom these values
        If ServiceURL IsNot Nothing Then _ServiceURL = ServiceURL
        ' Identity is never read from settings, only from this argument or the property.
        If Identity IsNot Nothing Then _Identity = Identity
        If ProfileKey IsNot Nothing Then _ProfileKey = ProfileKey
        If Username IsNot Nothing Then _Username = Username
        If Password IsNot Nothing Then _Password = Password
        If RestartMessage IsNot Nothing Then _RestartMessage = RestartMessage

        ' Check and update for updates...
        If SettingExists("WU_UpdateMode") And SettingExists("WU_LastUpdate") Then

            ' Only the five UpdateMode values are recognised; any other value skips the check
            ' without an error.
            Select Case My.Settings("WU_UpdateMode")
                Case UpdateMode.Startup ' Check at boot time
                    Update()

                Case UpdateMode.Daily ' Check once a day
                    If My.Settings("WU_LastUpdate").AddDays(1) <= Now Then Update()

                Case UpdateMode.Weekly ' Check once a week
                    If My.Settings("WU_LastUpdate").AddDays(7) <= Now Then Update()

                Case UpdateMode.Monthly ' Check once a month
                    ' A month is a fixed 30 days. A last update at 09:00 on day 1 allows the next
                    ' check from 09:00 on day 31.
                    If My.Settings("WU_LastUpdate").AddDays(30) <= Now Then Update()

                Case UpdateMode.Never ' Never check for updates

            End Select

        End If

    End Sub
#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Runs the WebUpdate client once for the service, profile, identity and account held here,
    ''' then records the time in WU_LastUpdate, which the update modes count from. The client
    ''' answers through its events: a restart request when a newer version is out, close otherwise.
    ''' </summary>
    Public Sub Update()
        _WebUpdate = New WebUpdate.Automation
        AddHandler _WebUpdate.OnRequestRestart, AddressOf _WebUpdate_OnRequestRestart
        AddHandler _WebUpdate.OnClose, AddressOf _WebUpdate_OnClose

        _WebUpdate.CheckForUpdates(_ServiceURL, _ProfileKey, _Identity, _Username, _Password)

        My.Settings("WU_LastUpdate") = Now
    End Sub

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' This only acts after the user answered No to the restart prompt. Errors are swallowed so the
    ''' application can still close.
    ''' </summary>
    Private Sub Application_Closing()
        If _UpdateOnQuit Then
            ' If you have problems with this method, that is ok, the important part
            ' is that we end up in the try...catch block in order not to an exception
            ' raised.
            Try
                _WebUpdate.ConfirmRestartRequest("", String.Empty)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub _WebUpdate_OnRequestRestart()
        Try
            ' Brings the first open form to the front so the prompt is not hidden behind it. With
            ' no open form this throws, and the prompt still appears.
            System.Windows.Forms.Application.OpenForms(0).Activate()
        Catch ex As Exception
        End Try
        If MessageBox.Show(_RestartMessage, "WebUpdate:", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
            MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            _WebUpdate.ConfirmRestartRequest(Application.ExecutablePath, String.Empty)
            ' You can use save code here, but you can also use the _UpdateOnQuit flag.
            System.Windows.Forms.Application.Exit()
        Else
            ' Defers applying the updates to ApplicationExit.
            _UpdateOnQuit = True
        End If
    End Sub

    Private Sub _WebUpdate_OnClose()
        If Me._WebUpdate IsNot Nothing Then
            Me._WebUpdate = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Reading a setting that does not exist throws, so that is treated as absent. A setting whose
    ''' value is Nothing is also absent.
    ''' </summary>
    Private Function SettingExists(ByVal Name As String) As Boolean
        Try
            If My.Settings(Name) IsNot Nothing Then Return True
        Catch ex As Exception
            Return False
        End Try
        Return False
    End Function

#End Region

End Class
