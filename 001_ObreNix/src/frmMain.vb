' Hosts the application's main MDI window and decides what the user may do. On load it checks the
' licence, asking for a key and quitting if none is accepted. It then reads the database version
' and the access table, enables toolbar buttons by user level and opens the selection form. The
' user level comes from the licence and picks one of six level columns in an access row found by
' case number. The window also confirms quitting, runs the web update, and exports or imports
' translated text for the application's forms.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports Drabetec.Cheetah2.ObreNix
Public Class frmMain

    Public Licence As New LicenceFile("4aa0e345-72f6-4c15-a597-7e8dbb047701", My.Settings.LicenceKey)
    Public WebUpdate As clsWU

    ''' <summary>
    ''' Filled once in Load; if that fill fails it stays empty and every GetAccessRight call returns
    ''' False.
    ''' </summary>
    Public Access As New dsObreNix.tAccessDataTable
    ''' <summary>
    ''' Stays empty when the version query fails, so the title then shows an empty database version.
    ''' </summary>
    Public DatabaseVersion As String = ""

    ''' <summary>
    ''' An invalid licence yields level 0, the lowest column, whatever level the licence names.
    ''' </summary>
    Public ReadOnly Property UserLevel() As Integer
        Get
            If Licence.IsValid Then
                Return Licence("UserLevel").AsInteger(0)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Finds the access row for the case and returns the column matching UserLevel, so level 3
    ''' reads fLevel3. A missing row, or a level outside 0 to 5 such as 7, denies access.
    ''' </summary>
    Public Function GetAccessRight(ByVal _Case As Integer) As Boolean
        Dim AccessRow As dsObreNix.tAccessRow = Access.FindByfCase(_Case)
        If AccessRow IsNot Nothing Then
            Select Case UserLevel
                Case 0
                    Return AccessRow.fLevel0
                Case 1
                    Return AccessRow.fLevel1
                Case 2
                    Return AccessRow.fLevel2
                Case 3
                    Return AccessRow.fLevel3
                Case 4
                    Return AccessRow.fLevel4
                Case 5
                    Return AccessRow.fLevel5
                Case Else
                    Return False
            End Select
        Else
            Return False
        End If
    End Function

    Private Sub RunUpdate()
        Me.WebUpdate.Update()
    End Sub

    ''' <summary>
    ''' Called in Load after DatabaseVersion is read, so the title carries the real version. The
    ''' title joins three formatted parts with " - ": application title, product version and
    ''' database version.
    ''' </summary>
    Public Sub UpdateLanguages()
        ProcessLanguage(Me)

        Me.Text = String.Format(Lang("SplashObreNix.ApplicationTitle", ""), My.Application.Info.Title) & " - " & _
        String.Format(Lang("SplashObreNix.Version", ""), Application.ProductVersion) & " - " & _
        String.Format(Lang("SplashObreNix.Database", "Database {0}"), DatabaseVersion)

    End Sub

    ''' <summary>
    ''' Must run after Access is filled, since each button's state is looked up in that table.
    ''' </summary>
    Public Sub ResetPermissions()
        btnProject.Enabled = GetAccessRight(UserDefined.AccessRights.ProjectManagement)
        btnAboutUs.Enabled = GetAccessRight(UserDefined.AccessRights.AboutUs)
        btnUpdate.Enabled = GetAccessRight(UserDefined.AccessRights.WebUpdate)
        btnSelection.Enabled = GetAccessRight(UserDefined.AccessRights.Selection)
        btnConfiguration.Enabled = GetAccessRight(UserDefined.AccessRights.Configuration)
        ' Both language tools share one access case and are hidden rather than disabled when it is
        ' denied.
        btnExportLanguages.Visible = GetAccessRight(21)
        btnImportLanguage.Visible = GetAccessRight(21)

    End Sub

    ''' <summary>
    ''' Copies profile, unit, printout and update values from the licence into settings, using the
    ''' given default for each value the licence lacks. The language engine and forms are refreshed
    ''' only afterwards, so they run with the new settings in place.
    ''' </summary>
    Public Sub ResetInitialPermissions()
        My.Settings.CompanyName = Licence("CompanyName").AsString(Nothing)
        My.Settings.Address = Licence("UserAddress").AsString(Nothing)
        My.Settings.Telephone = Licence("UserTelephone").AsString(Nothing)
        My.Settings.Fax = Licence("UserFax").AsString(Nothing)
        My.Settings.Email = Licence("UserEmail").AsString(Nothing)
        My.Settings.Website = Licence("UserWebsite").AsString(Nothing)

        My.Settings.Language = Licence("Language").AsInteger(Language.English)

        My.Settings.VolumeUnit = Licence("Volume Unit").AsInteger(VolumeUnit.SI)
        My.Settings.PressureUnit = Licence("Pressure Unit").AsInteger(PressureUnit.mmWC)
        My.Settings.PowerUnit = Licence("Power Unit").AsInteger(PowerUnit.W)
        My.Settings.DensityUnit = Licence("Density Unit").AsInteger(DensityUnit.kgm3)
        My.Settings.TemperatureUnit = Licence("Temperature Unit").AsInteger(TemperatureUnit.Celsius)

        My.Settings.AltitudeUnit = Licence("Altitude Unit").AsInteger(AltitudeUnit.Meter)
        My.Settings.VelocityType = Licence("Velocity Unit").AsInteger(VelocityType.Cubic)

        My.Settings.SoundDistance = Licence("Sound Pressure Distance").AsInteger(SoundDistance._3m)


        My.Settings.TechnicalPrintout = Licence("Technical Datasheet").AsBoolean(True)
        My.Settings.ChartPrintout = Licence("Chart Datasheet").AsBoolean(True)
        My.Settings.DrawingPrintout = Licence("Drawing Datasheet").AsBoolean(True)
        My.Settings.SelectionPrintout = Licence("Selection Datasheet").AsBoolean(True)
        My.Settings.SummaryPrintout = Licence("Summary Datasheet").AsBoolean(True)

        My.Settings.WU_UpdateMode = Licence("CheckForUpdates").AsInteger(UpdateMode.Never)

        InitialiseLanguageEngine()
        UpdateForms()

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit, as used in Load when no licence key is accepted, gives
        ' ApplicationExitCall and so closes without this prompt.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then
            If XtraMessageBox.Show(Lang("Dialogs.ConfirmQuit", ""), "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Cancel Then
                ' Choosing Cancel keeps the window open.
                e.Cancel = True
            Else
                Me.Hide()
                StandaloneBarDockControl1.Dispose()
            End If
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The form stays disabled while the key dialog is open and is re-enabled only on OK; any
        ' other result hides it and ends the application.
        If Not Licence.IsValid Then
            Me.Enabled = False
            frmLicenceKey.Licence = Licence
            Dim Result As DialogResult = frmLicenceKey.ShowDialog
            frmLicenceKey.Dispose()
            If Result = DialogResult.OK Then
                Me.Enabled = True
            Else
                Me.Hide()
                Application.Exit()
                Exit Sub
            End If
        End If
        clsGlobal.PopulateCompanyInfo(Licence)

        ' Errors are ignored so startup goes on; DatabaseVersion then keeps its empty value.
        Try
            Using TA As New dsObreNixTableAdapters.tVersionTableAdapter
                DatabaseVersion = TA.GetDatabaseVersion
            End Using
        Catch ex As Exception

        End Try

        UpdateLanguages()


        ' A failed fill leaves Access empty, which denies every right checked in ResetPermissions.
        Try
            Using TA As New dsObreNixTableAdapters.tAccessTableAdapter
                TA.Fill(Access)
            End Using

        Catch ex As Exception

        End Try


        ' Removes this file from the Data folder when present; any error, such as the file not
        ' existing, is ignored.
        Try
            IO.File.Delete(My.Application.Info.DirectoryPath & "\Data\ObreNix.mdb")
        Catch ex As Exception

        End Try

        ResetPermissions()

        frmPrintOptions.ReloadSettings()

        ' Opens the selection form at startup by calling its click handler directly, with no
        ' sender or event data.
        btnSelection_ItemClick(Nothing, Nothing)

        ' WebUpdate is only set here at the end of Load, so RunUpdate depends on Load having
        ' completed.
        WebUpdate = New clsWU(My.Settings.Email, Nothing, Nothing, Nothing, Nothing, Nothing)

    End Sub

    Private Sub btnHome_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        frmHome.MdiParent = Me
        frmHome.Show()
        frmHome.BringToFront()
    End Sub

    Private Sub btnSelection_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSelection.ItemClick
        frmSelection.MdiParent = Me
        frmSelection.Show()
        frmSelection.BringToFront()
    End Sub

    Private Sub btnAboutUs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAboutUs.ItemClick
        frmAboutUs.MdiParent = Me
        frmAboutUs.Show()
        frmAboutUs.BringToFront()
        frmAboutUs.webAbout.Navigate("http://www.obrenix.com/")
    End Sub

    Private Sub btnConfiguration_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfiguration.ItemClick
        ' Shown modally and disposed when the dialog closes.
        Using F As New frmConfig
            F.ShowDialog()
            F.BringToFront()
        End Using
    End Sub

    Private Sub btnProject_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProject.ItemClick
        frmProject.MdiParent = Me
        frmProject.Show()
        frmProject.BringToFront()
    End Sub

    Private Sub btnUpdate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnUpdate.ItemClick
        RunUpdate()
    End Sub

    Private Sub btnExportLanguages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportLanguages.Click
        Using dlg As New SaveFileDialog
            dlg.DefaultExt = "xml"
            dlg.Filter = "XML Excel Spreadsheet (*.xml)|*.xml"
            dlg.RestoreDirectory = True
            dlg.FileName = ""
            dlg.OverwritePrompt = True

            If dlg.ShowDialog = DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                ' Creates a fresh instance of each listed form and report so the export can
                ' collect their text, then disposes every instance once the file is written.
                Dim Dialogs() As Object = {New frmAboutUs, New frmConfig, New frmHome, New frmLicenceKey, New frmMain, New frmPrintOptions, New frmProject, New frmReport, New frmSelection, New rptCommonLandscape, New rptCommonPortrait, New rptSelection, New splashObreNix}
                CreateLanguageExport(Dialogs, dlg.FileName)
                For i As Integer = LBound(Dialogs) To UBound(Dialogs)
                    Dialogs(i).Dispose()
                Next
                Cursor = Cursors.Default
            End If
        End Using
    End Sub

    Private Sub btnImportLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportLanguage.Click
        Using dlg As New OpenFileDialog
            dlg.DefaultExt = "xml"
            dlg.Filter = "XML Excel Spreadsheet (*.xml)|*.xml"
            dlg.RestoreDirectory = True
            dlg.FileName = ""

            If dlg.ShowDialog = DialogResult.OK Then
                ' Hands the chosen file to ImportLanguages; nothing happens when the dialog is
                ' cancelled.
                ImportLanguages(dlg.FileName)
            End If
        End Using
    End Sub
End Class
