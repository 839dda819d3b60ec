' Shows the machine identifier a user sends out to obtain a licence file, and imports a chosen
' .lic file through the shared Licence object. The caller must assign Licence before the form
' loads, because Load reads the machine ID from it. A file that passes IsValid has its contents
' stored in the LicenceKey user setting, and the dialog closes with OK. Cancel closes it with
' Cancel. Three picture handlers switch the label and button texts between French, English and
' German, and French is applied at load.
Imports System.IO
Imports Paramet.Basic

Public Class frmLicenceKey

    Public Licence As LicenceFile

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmLicenceKey_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.txtMachineID.Text = Licence.MachineID()
        ' Calling the French handler directly sets the initial texts, so French shows until
        ' another flag is clicked.
        Me.picFrench_Click(Me.picFrench, New EventArgs)
    End Sub

    Private Sub btnMachineIDCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMachineIDCopy.Click
        ' Selecting all first makes Copy put the whole identifier on the clipboard, not just any
        ' partial selection.
        Me.txtMachineID.SelectAll()
        Me.txtMachineID.Copy()
        MessageBox.Show("Your Unique Code has been copied to the clipboard.")
    End Sub

    Private Sub btnLicence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicence.Click
        Using openDialog As New OpenFileDialog

            openDialog.CheckPathExists = True

            ' Set default file extension
            openDialog.DefaultExt = "lic"

            ' Dereference links for shortcuts
            openDialog.DereferenceLinks = True

            ' Allow only licence files to be selected
            openDialog.Filter = "Licence Files (*.lic)|*.lic"

            ' Select first filter
            openDialog.FilterIndex = 0

            ' Do not show help
            openDialog.ShowHelp = False

            ' Set a title
            openDialog.Title = "Open LicenceFile:"


            ' Only accepts a successful DialogResult
            If openDialog.ShowDialog() = DialogResult.OK Then

                ' The file is loaded into the same Licence object, so the IsValid check below
                ' judges the file just chosen.
                Licence.LoadLicenceFile(openDialog.FileName)

                If Licence.IsValid() Then

                    ' Storing the contents and saving at once keeps the accepted licence in user
                    ' settings beyond this dialog.
                    My.Settings("LicenceKey") = Licence.Contents
                    My.Settings.Save()

                    Me.DialogResult = DialogResult.OK
                    Me.Close()

                Else
                    ' After an invalid file the dialog stays open, so the user can choose another
                    ' file or cancel.
                    MessageBox.Show("Not Valid")
                End If
            End If
        End Using

    End Sub

    Private Sub picFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFrench.Click
        Me.lblLicenceStatement.Text = "Merci d'avoir installé le Sélecteur de ventilateur. Afin de pouvoir utiliser ce logiciel vous devez obtenir une licence de votre représentant." & vbCrLf & vbCrLf & "Veuillez renvoyer votre code d'identification unique afin de recevoir votre fichier licence."
        Me.lblYourUniqueKey.Text = "Votre Clé d'Identification"
        Me.btnMachineIDCopy.Text = "Copier dans le presse-papier"
        Me.btnLicence.Text = "Charger un fichier Licence"
        Me.btnCancel.Text = "Quitter"

    End Sub

    ''' <summary>
    ''' Each language handler sets the same five controls, so any new text must be added to all
    ''' three handlers.
    ''' </summary>
    Private Sub picEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEnglish.Click
        Me.lblLicenceStatement.Text = "Thank you for installing the Fan Selector. To use this software you must obtain a licence key file from your representative." & vbCrLf & vbCrLf & "Please send your unique identifier to receive an appropriate licence file back."
        Me.lblYourUniqueKey.Text = "Your Unique Key"
        Me.btnMachineIDCopy.Text = "Copy to clipboard"
        Me.btnLicence.Text = "Import Licence File"
        Me.btnCancel.Text = "Cancel"
    End Sub

    Private Sub picGerman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGerman.Click
        Me.lblLicenceStatement.Text = "Vielen Dank für die Installation der Ventilatorenauswahl. Um die Software benutzen zu Können, benötigen Sie eine Lizenz. Wenden Sie sich bitte an Ihren Kontakt bei Contoso." & vbCrLf & vbCrLf & "Bitte übersenden Sie Ihre ID-Nummer um eine gültige Lizenz zu erhalten."
        Me.lblYourUniqueKey.Text = "Ihre ID-Nummer"
        Me.btnMachineIDCopy.Text = "Ins Clipboard kopieren."
        Me.btnLicence.Text = "Eine Lizenz laden"
        Me.btnCancel.Text = "Löschen"
    End Sub


End Class
