Imports System.Threading

' Every test of the forms runs one after the other on the same thread, as the program's own forms do.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one long-lived UI thread, answers the modal dialogs the forms open, and builds
''' the program's main window the way the tests begin: behind the licence check, without its Load.
''' </summary>
Public Module Gui
    Private ReadOnly Queue As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread
    ''' <summary>Texts of the dialogs answered so far, in order.</summary>
    Public ReadOnly Answered As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Func(Of Form, Boolean))

    ''' <summary>Runs the action on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(ByVal Body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each a In Queue.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Dim Failure As Exception = Nothing
        Using Done As New ManualResetEventSlim
            Queue.Add(Sub()
                          Try
                              Answers.Clear()
                              Body()
                          Catch ex As Exception
                              Failure = ex
                          Finally
                              Done.Set()
                          End Try
                      End Sub)
            If Not Done.Wait(TimeSpan.FromSeconds(120)) Then
                ' A dialog nobody answered: close it so the next tests can run, and fail this one.
                Dim Left As New List(Of String)
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Modal Then
                        Left.Add(f.Text)
                        f.BeginInvoke(New Action(AddressOf f.Close))
                    End If
                Next
                Done.Wait(TimeSpan.FromSeconds(10))
                Throw New TimeoutException("Dialog left open: " & String.Join(", ", Left))
            End If
        End Using
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' The next modal dialog that opens is handed to Answer, which clicks or closes it; Answer returns
    ''' False to leave a form alone and wait for the next one.
    ''' </summary>
    Public Sub AnswerNextDialog(ByVal Answer As Func(Of Form, Boolean))
        Answers.Enqueue(Answer)
        If Answers.Count > 1 Then Return
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Answers.Count = 0 Then t.Stop() : t.Dispose() : Return
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso f.Visible Then
                                       Dim Text As String = String.Join(" ", AllTexts(f))
                                       If Answers.Peek()(f) Then
                                           Answered.Add(Text)
                                           Answers.Dequeue()
                                           Exit For
                                       End If
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers the next message box with the button whose text is given.</summary>
    Public Sub ClickInNextDialog(ByVal ButtonText As String)
        AnswerNextDialog(Function(f)
                             Dim b = AllControls(f).OfType(Of Button).FirstOrDefault(Function(c) c.Text.Replace("&", "") = ButtonText)
                             If b Is Nothing Then Return False
                             b.PerformClick()
                             Return True
                         End Function)
    End Sub

    Public Iterator Function AllControls(ByVal Parent As Control) As IEnumerable(Of Control)
        For Each c As Control In Parent.Controls
            Yield c
            For Each d In AllControls(c)
                Yield d
            Next
        Next
    End Function

    Private Function AllTexts(ByVal f As Form) As IEnumerable(Of String)
        ' Mono's message box draws its text itself instead of holding it in a label.
        Dim Message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim Texts = {f.Text, If(Message Is Nothing, "", CStr(Message.GetValue(f)))}
        Return Texts.Concat(AllControls(f).Select(Function(c) c.Text)).Where(Function(s) Not String.IsNullOrEmpty(s))
    End Function

    ''' <summary>Lets the forms handle what is waiting in the message queue.</summary>
    Public Sub Pump(Optional ByVal Times As Integer = 5)
        For i As Integer = 1 To Times
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>
    ''' The main window as the tests begin, behind the licence check: shown without its Load (which
    ''' checks the licence), with the access rights filled from their adapter, the language engine
    ''' started, the titles and buttons set and the web update client made, as Load does after the check.
    ''' </summary>
    Public Function MainWindow() As frmMain
        Dim Main As frmMain = Global.ObreNix.My.MyProject.Forms.frmMain
        If Not Main.Visible Then
            RemoveHandler Main.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), Main, "frmMain_Load"), EventHandler)
            Using Adapter As New dsObreNixTableAdapters.tAccessTableAdapter
                Adapter.Fill(Main.Access)
            End Using
            Using Adapter As New dsObreNixTableAdapters.tVersionTableAdapter
                Main.DatabaseVersion = Adapter.GetDatabaseVersion
            End Using
            clsLanguageEngine.InitialiseLanguageEngine()
            Main.WebUpdate = New clsWU(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            Main.Show()
            Main.UpdateLanguages()
            Main.ResetPermissions()
            Pump()
        End If
        Return Main
    End Function
End Module
