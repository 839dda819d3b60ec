Imports Drabetec.Cheetah2.ObreNix

Public Class rptSummary

    ''' <summary>
    ''' Read only in BeforePrint, so a project passed as Nothing fails when the report prints, not
    ''' when it is built.
    ''' </summary>
    Private myProject As Project

    Sub New(ByVal Project As Project)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        myProject = Project

        Dim version As String = ""
        ' If the database version cannot be read, the error is ignored and the footer prints with
        ' the database version left blank.
        Try
            Using dbVersion As New dsObreNixTableAdapters.tVersionTableAdapter
                version = dbVersion.GetDatabaseVersion
            End Using
        Catch ex As Exception

        End Try

        lblVersionNumber.Text = clsLanguageEngine.Lang("Printouts.prtSoftware", "") & " " & My.Application.Info.Version.ToString & " - " & clsLanguageEngine.Lang("Printouts.prtDatabase", "") & " " & version
    End Sub

    Public TotalPrice As String

    ''' <summary>
    ''' Project Fans: one table per fan under the header grid, the fan's row then a row per
    ''' accessory, and a last row with the project's total price. As in frmProject a negative price
    ''' is printed "Enquire" (price on request), and then so is the total.
    ''' </summary>
    Public Sub PopulateFans()
        Dim Total As Double = 0
        Dim Enquire As Boolean = False

        ' With no fans in the project, only the header grid and the total are printed.
        For Each Fan As ObreNixFan In myProject.Fans
            Dim tblFan As New DevExpress.XtraReports.UI.XRTable
            tblFan.BeginInit()

            ' A fan with no active motor shows "-" in this column.
            Dim MotorText As String = "-"
            If Not Fan.Motors.ActiveMotor Is Nothing Then
                Dim m As Drabetec.Cheetah2.Motor = Fan.Motors.ActiveMotor
                MotorText = String.Format("{0} {1} {2} {3}/{4}/{5}", m.Enclosure, Drabetec.Cheetah2.Conversion.PowerToString(m.RatedPower, Fan.SelectionInformation.PowerUnit, True), CStr(m.Poles) & "P", m.MaximumVoltage, m.RatedHertz, m.Phase)
            End If
            tblFan.Rows.Add(NewFanRow(Fan.Reference, Fan.Description, MotorText, Math.Round(Fan.SelectionSpeed) & " rpm", Fan.Quantity, Fan.Price))
            If Fan.Price < 0 Then Enquire = True
            Total += Fan.Price * Fan.Quantity

            For i As Integer = 0 To Fan.Accessories.Accessories.Count - 1
                With Fan.Accessories(i)
                    tblFan.Rows.Add(NewFanRow("", .Description, "", "", .Quantity, .Price))
                    If .Price < 0 Then Enquire = True
                    Total += .Price * .Quantity
                End With
            Next

            ' Stops a fan and its accessories from being split across a page break.
            tblFan.KeepTogether = True
            AddTable(tblFan)
        Next

        If Enquire Then
            TotalPrice = "Enquire"
        Else
            TotalPrice = Total.ToString("N2")
        End If

        Dim tblTotal As New DevExpress.XtraReports.UI.XRTable
        tblTotal.BeginInit()
        Dim TotalRow As DevExpress.XtraReports.UI.XRTableRow = NewFanRow("", "", "", "", 0, 0)
        For Each cell As DevExpress.XtraReports.UI.XRTableCell In TotalRow.Cells
            cell.Text = ""
        Next
        TotalRow.Cells(TotalRow.Cells.Count - 1).Text = TotalPrice
        tblTotal.Rows.Add(TotalRow)
        AddTable(tblTotal)
        tblTotal.Font = New Font(tblTotal.Font, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' A row in the columns of the header grid (reference, model, motor, speed, quantity, price,
    ''' total price), each cell as wide as its header cell.
    ''' </summary>
    Private Function NewFanRow(ByVal Reference As String, ByVal Model As String, ByVal Motor As String, ByVal Speed As String, ByVal Quantity As Integer, ByVal Price As Double) As DevExpress.XtraReports.UI.XRTableRow
        Dim row As New DevExpress.XtraReports.UI.XRTableRow
        Dim Texts() As String = {Reference, Model, Motor, Speed, CStr(Quantity), PriceText(Price), PriceText(Price * Quantity)}
        Dim Headers() As DevExpress.XtraReports.UI.XRTableCell = {cellGridReference, cellGridModel, cellGridMotor, cellGridSpeed, cellGridQty, cellGridPrice, cellGridTotalPrice}
        For i As Integer = 0 To Headers.Length - 1
            Dim cell As New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = Texts(i)
            cell.Size = New Size(Headers(i).SizeF.Width, RowHeight)
            cell.TextAlignment = Headers(i).TextAlignment
            row.Cells.Add(cell)
        Next
        Return row
    End Function

    Private Const RowHeight As Integer = 15

    Private Shared Function PriceText(ByVal Price As Double) As String
        If Price < 0 Then Return "Enquire"
        Return Price.ToString("N2")
    End Function

    ''' <summary>
    ''' Puts the table 5 units below the control added last to the Detail band, as wide as the
    ''' header grid.
    ''' </summary>
    Private Sub AddTable(ByVal tbl As DevExpress.XtraReports.UI.XRTable)
        Dim LastControl As DevExpress.XtraReports.UI.XRControl = Detail.Controls(Detail.Controls.Count - 1)
        tbl.Font = New Font("Arial", 7, FontStyle.Regular)
        tbl.Left = 0
        tbl.Top = LastControl.Top + LastControl.Height + 5
        tbl.Size = New Size(tblSummaryFans1.WidthF, RowHeight * tbl.Rows.Count)
        tbl.EndInit()
        Detail.Controls.Add(tbl)
    End Sub

    ''' <summary>
    ''' Runs on each print, so the cells show the project's current values instead of the designer's
    ''' "-" placeholders.
    ''' </summary>
    Private Sub rptSummary_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblSummary.Text = clsLanguageEngine.Lang("Printouts.prtSummaryDatasheet", "")
        celProjectName.Text = myProject.Name
        celProjectQuote.Text = myProject.QuoteNumber
        celDate.Text = myProject.ProjectDate
        celNotes.Text = clsGlobal.ConvertLineBreaks(myProject.Notes)
        celContact.Text = myProject.Contact
        celCompany.Text = myProject.Company
        celAddress.Text = myProject.Address
        celTelephone.Text = myProject.Telephone

        'Replace fixed text with language specific values
        UpdateLanguages()

    End Sub
    ''' <summary>
    ''' Overwrites the designer's English captions, including the fan grid header repeated on every
    ''' page.
    ''' </summary>
    Private Sub UpdateLanguages()

        cellProjectName.Text = clsLanguageEngine.Lang("Printouts.cellProjectName", "")
        cellQuoteNumber.Text = clsLanguageEngine.Lang("Printouts.cellQuoteNumber", "")
        cellDate.Text = clsLanguageEngine.Lang("Printouts.cellDate", "")
        cellNotes.Text = clsLanguageEngine.Lang("Printouts.cellNotes", "")
        cellContact.Text = clsLanguageEngine.Lang("Printouts.cellContact", "")
        cellCompany.Text = clsLanguageEngine.Lang("Printouts.cellCompany", "")
        cellAddress.Text = clsLanguageEngine.Lang("Printouts.cellAddress", "")
        cellTelephone.Text = clsLanguageEngine.Lang("Printouts.cellTelephone", "")

        cellGridReference.Text = clsLanguageEngine.Lang("Printouts.cellGridReference", "")
        cellGridQty.Text = clsLanguageEngine.Lang("Printouts.cellGridQty", "")
        cellGridModel.Text = clsLanguageEngine.Lang("Printouts.cellGridModel", "")
        cellGridSpeed.Text = clsLanguageEngine.Lang("Printouts.cellGridSpeed", "")
        cellGridMotor.Text = clsLanguageEngine.Lang("Printouts.cellGridMotor", "")
        cellGridPrice.Text = clsLanguageEngine.Lang("Printouts.cellGridPrice", "")
        cellGridTotalPrice.Text = clsLanguageEngine.Lang("Printouts.cellGridTotalPrice", "")

    End Sub

End Class
