Imports Drabetec.Cheetah2.ObreNix

Public Class LanguageTests

    ''' <summary>Answers the next file dialog with the file name and its Save or Open button.</summary>
    Private Shared Sub AnswerFileDialog(ByVal FileName As String, ByVal ButtonText As String)
        ' The handler picks a form by a button whose text equals ButtonText once access-key
        ' ampersands are removed, so "&Save" matches "Save". For any other form it returns False
        ' and touches nothing. The name is typed before the click so that the button acts on it.
        Gui.AnswerNextDialog(Function(f)
                                 Dim Button = Gui.AllControls(f).OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = ButtonText)
                                 If Button Is Nothing Then Return False
                                 ' The second combo of Mono's file dialog is the file name box.
                                 Gui.AllControls(f).OfType(Of ComboBox).ElementAt(1).Text = FileName
                                 Button.PerformClick()
                                 Return True
                             End Function)
    End Sub

    ''' <summary>
    ''' Fills a new table from the adapter's FillByAll query, so each call gives a separate snapshot
    ''' of the lexicon that a later import doesn't change. The tests compare such snapshots taken
    ''' before and after an import.
    ''' </summary>
    Private Shared Function Words() As dsLanguages.tLexiconDataTable
        Dim Table As New dsLanguages.tLexiconDataTable
        Using Adapter As New dsLanguagesTableAdapters.tLexiconTableAdapter
            Adapter.FillByAll(Table)
        End Using
        Return Table
    End Function

    ''' <summary>Runs Body and puts the database back as it was, since an import rewrites the lexicon.</summary>
    Private Shared Sub KeepingTheDatabase(ByVal Body As Action)
        Dim Db = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "ObreNix.db")
        ' The result is dropped: the lexicon is read through the adapter once before its database
        ' file is copied.
        Words()
        ' True lets the copy overwrite a .keep file left by an earlier run.
        IO.File.Copy(Db, Db & ".keep", True)
        Try
            Body()
        Finally
            ' The Finally runs even when an assertion in Body fails, so the file is put back in
            ' every case. The engine is then initialised again so that it works from the restored
            ' lexicon rather than the imported one.
            IO.File.Copy(Db & ".keep", Db, True)
            IO.File.Delete(Db & ".keep")
            clsLanguageEngine.InitialiseLanguageEngine()
        End Try
    End Sub

    <Fact>
    Public Sub Spreadsheet_ExportedAndImportedFromTheMainWindowReplacesTheLexiconWhole()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    ' A GUID name in the temp folder, so the export does not clash with a file
                    ' left by an earlier run.
                    Dim Sheet = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
                    KeepingTheDatabase(
                        Sub()
                            Dim Before = Words()
                            AnswerFileDialog(Sheet, "Save")
                            Main.btnExportLanguages.PerformClick()
                            Dim Text = IO.File.ReadAllText(Sheet)
                            Assert.Contains("<?mso-application", Text)
                            Dim Doc As New Xml.XmlDocument
                            Doc.LoadXml(Text)
                            Dim Ns As New Xml.XmlNamespaceManager(Doc.NameTable)
                            Ns.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
                            ' Each ss:Row becomes its cells' texts joined by "|", so a whole row
                            ' is checked as one string. An empty cell leaves an empty field, as in
                            ' "User Details||": a control with design text but no English or
                            ' French word.
                            Dim Rows = Doc.SelectNodes("//ss:Row", Ns).Cast(Of Xml.XmlNode).Select(Function(r) String.Join("|", r.SelectNodes("ss:Cell", Ns).Cast(Of Xml.XmlNode).Select(Function(c) c.InnerText))).ToList()
                            ' A row per control: name, design text, then one word per language.
                            Assert.Equal("ComponentName|DesignText|English|French", Rows(0))
                            Assert.Contains("frmMain.btnUpdate|Update|Update|Mise à jour", Rows)
                            Assert.Contains("frmConfig.grpConfigUserDetails|User Details||", Rows)
                            ' Every cell reading exactly "Mise à jour" becomes "Actualiser", which
                            ' gives the import one known change to find in the French column.
                            IO.File.WriteAllText(Sheet, Text.Replace(">Mise à jour<", ">Actualiser<"))

                            AnswerFileDialog(Sheet, "Open")
                            Main.btnImportLanguage.PerformClick()
                            Dim After = Words()
                            ' Equal counts show that the import replaced words in place, neither
                            ' adding nor losing rows.
                            Assert.Equal(Before.Count, After.Count)
                            Assert.Equal(1, After.Select("fWord = 'Actualiser' AND fCountryKey = 1 AND fDesktopLabel = 'frmMain.btnUpdate'").Length)
                            ' Words no control shows come back too.
                            For Each Label In {"Dialogs.ConfirmQuit", "Printouts.cellGridPrice", "frmTechnical.SoundOverall"}
                                Assert.Equal(Before.Select("fDesktopLabel = '" & Label & "'").Select(Function(r) r("fWord")),
                                             After.Select("fDesktopLabel = '" & Label & "'").Select(Function(r) r("fWord")))
                            Next

                            ' A sheet whose language column names no language fails and leaves the lexicon whole.
                            Dim Wrong = IO.Path.ChangeExtension(Sheet, ".wrong.xml")
                            ' Regex.Replace with a count of 1 changes only the first ">French<" in
                            ' the text, where String.Replace would change every one.
                            IO.File.WriteAllText(Wrong, New System.Text.RegularExpressions.Regex(">French<").Replace(Text, ">Francais<", 1))
                            AnswerFileDialog(Wrong, "Open")
                            Assert.ThrowsAny(Of Exception)(Sub() Main.btnImportLanguage.PerformClick())
                            ' Comparing with After's count shows that the failed import left the
                            ' lexicon as it was.
                            Assert.Equal(After.Count, Words().Count)
                            IO.File.Delete(Wrong)
                            IO.File.Delete(Sheet)
                        End Sub)
                End Sub)
    End Sub

    <Fact>
    Public Sub Lang_FallsBackToTheDefaultTextThenToTheKey()
        Gui.Run(Sub()
                    Gui.MainWindow()
                    ConfigurationTests.KeepingTheSettings(
                        Sub()
                            ' The language is set first and the engine initialised after it, so
                            ' Lang reads the French words.
                            Global.ObreNix.My.MySettings.Default.Language = Language.French
                            clsLanguageEngine.InitialiseLanguageEngine()
                            Assert.Equal("Voulez-vous vraiment quitter ObreNix ?", clsLanguageEngine.Lang("Dialogs.ConfirmQuit", "Quit?"))
                            ' With no word for the key, Lang gives the default text; with no
                            ' default given, it gives the key itself.
                            Assert.Equal("Quit?", clsLanguageEngine.Lang("Dialogs.NoSuchWord", "Quit?"))
                            Assert.Equal("Dialogs.NoSuchWord", clsLanguageEngine.Lang("Dialogs.NoSuchWord"))
                            ' A control without a word keeps its design text.
                            Using Form As New frmConfig
                                ' The export test shows this group box's row as "User Details||",
                                ' with no word in either language.
                                clsLanguageEngine.ProcessLanguage(Form)
                                Assert.Equal("User Details", Form.grpConfigUserDetails.Text)
                            End Using
                            ' With ShowLabels on, Lang gives the key even for a word that exists.
                            ' The Finally turns it off again so that a failed assertion doesn't
                            ' leave labels on for later tests.
                            clsLanguageEngine.ShowLabels = True
                            Try
                                Assert.Equal("Dialogs.ConfirmQuit", clsLanguageEngine.Lang("Dialogs.ConfirmQuit", "Quit?"))
                            Finally
                                clsLanguageEngine.ShowLabels = False
                            End Try
                        End Sub)
                End Sub)
    End Sub

End Class
