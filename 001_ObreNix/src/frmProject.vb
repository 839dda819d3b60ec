' Manages a fan quotation project as an MDI child form: the Project object holds the fan list, and
' the tlProject tree mirrors it, with one top-level node per fan and one child node per accessory.
' Fans come in through AddFan or from a project file read by btnOpen, and both paths build nodes
' through AddFanToGrid. Grid edits and deletes write back into the fan and accessory objects
' stored in node tags; accessories are matched through the ID column. The Saved flag records
' whether the contents differ from the last save or open, and it drives the prompts on open and
' close. Printing and saving first copy the header text boxes into Project.
Imports Drabetec.Cheetah2, Drabetec.Cheetah2.ObreNix
Imports DevExpress.XtraEditors

Public Class frmProject
    ''' <summary>
    ''' The single project being edited; btnOpen replaces it with the object read from the file, so
    ''' no other code should keep a reference to the old instance.
    ''' </summary>
    Dim Project As New Project
    ''' <summary>
    ''' Set to False by every add, edit and delete, and to True by a completed save, a successful
    ''' open, or a load while the project holds no fans.
    ''' </summary>
    Dim Saved As Boolean = False
    ''' <summary>
    ''' True while a tree cell editor is open, so the form-level Delete key is not taken as a
    ''' request to remove a project item.
    ''' </summary>
    Dim Editing As Boolean = False

    Public Sub UpdateLanguages()
        clsLanguageEngine.ProcessLanguage(Me)
    End Sub

    ''' <summary>
    ''' Opens or brings forward a technical window for each selected fan. It matches an existing
    ''' frmTechnical by object identity with the node's fan, so two windows never show the same
    ''' instance.
    ''' </summary>
    Private Sub GridToTechnical()
        Dim Fan As ObreNixFan
        Dim ToAdd As Boolean
        For i As Integer = 0 To tlProject.Selection.Count - 1
            ' The tag is cast to a fan; btnViewTechnical, which calls this, is disabled whenever
            ' the focused node is an accessory child, whose tag is a string.
            Fan = tlProject.Selection(i).Tag
            ToAdd = True
            For Each frm As Form In frmMain.MdiChildren
                If TypeOf frm Is frmTechnical Then
                    If Fan Is CType(frm, frmTechnical).myFan Then
                        ToAdd = False
                        ' An existing window is focused only for the last selected item; for
                        ' earlier items the loop just skips it, so focus ends on the last fan in
                        ' the selection.
                        If Not i = tlProject.Selection.Count - 1 Then Exit For
                        frm.Focus()
                        Exit For
                    End If
                End If
            Next
            If ToAdd Then
                ' The Finally restores the arrow cursor even if constructing or showing the
                ' technical form throws.
                Try
                    Cursor.Current = Windows.Forms.Cursors.WaitCursor
                    Dim frmTech As New frmTechnical(Fan)
                    frmTech.MdiParent = frmMain
                    frmTech.Show()
                Finally
                    Cursor.Current = Windows.Forms.Cursors.Arrow
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' The project and the grid hold the object returned by Tools.CloneFan, not the argument, and
    ''' the title gets a leading asterisk to show unsaved changes.
    ''' </summary>
    Public Sub AddFan(ByVal Fan As ObreNixFan)
        Dim Copy As Fan
        Copy = Tools.CloneFan(Fan)

        Project.Fans.Add(Copy)

        AddFanToGrid(Copy)
        Saved = False
        Me.Text = "* " & txtProjectName.Text
    End Sub

    ''' <summary>
    ''' Appends one root node for the fan plus a child per accessory and fills the columns. It also
    ''' normalises the model: a zero accessory quantity or a fan quantity of zero or less becomes 1,
    ''' and a missing Reference takes the Description. Each TotalPrice is Price times Quantity; for
    ''' example price 250 and quantity 3 give 750, and a negative price such as -1 gives -3, which
    ''' the draw handlers show as Enquire.
    ''' </summary>
    Private Sub AddFanToGrid(ByVal Fan As ObreNixFan)
        Dim Values As New ArrayList
        Values.Add("")

        ' Node is never assigned, so the new fan node is appended at the root level.
        Dim Node As DevExpress.XtraTreeList.Nodes.TreeListNode
        Dim NewNode As DevExpress.XtraTreeList.Nodes.TreeListNode
        NewNode = tlProject.AppendNode(Values.ToArray, Node)
        NewNode(tlProject.Columns("Description")) = Fan.Description
        NewNode(tlProject.Columns("Diameter")) = Math.Round(Fan.Diameter) & " mm"
        NewNode(tlProject.Columns("Speed")) = Math.Round(Fan.SelectionSpeed) & " rpm"
        NewNode(tlProject.Columns("Price")) = Fan.Price
        NewNode.ImageIndex = 0
        NewNode.SelectImageIndex = 0
        NewNode.Tag = Fan
        Dim TotalPrice As Single
        If Fan.Accessories.Accessories.Count > 0 Then
            NewNode.HasChildren = True
            For i As Integer = 0 To Fan.Accessories.Accessories.Count - 1
                Values.Clear()
                Values.Add("")
                Dim AccessoryNode As DevExpress.XtraTreeList.Nodes.TreeListNode
                AccessoryNode = tlProject.AppendNode(Values.ToArray, NewNode)
                ' The string tag marks this as an accessory row; the delete and cell-edit handlers
                ' select on it, and the ID column below links the row back to its accessory
                ' object.
                AccessoryNode.Tag = "accessory"
                AccessoryNode(tlProject.Columns("Description")) = Fan.Accessories(i).Description
                If Fan.Accessories(i).Quantity = 0 Then
                    AccessoryNode(tlProject.Columns("Quantity")) = 1
                    Fan.Accessories(i).Quantity = 1

                Else
                    AccessoryNode(tlProject.Columns("Quantity")) = Fan.Accessories(i).Quantity
                End If
                AccessoryNode(tlProject.Columns("Price")) = Fan.Accessories(i).Price
                ' The total is computed from the values just written to the node, so it uses the
                ' normalised quantity of at least 1.
                TotalPrice = AccessoryNode(tlProject.Columns("Price")) * AccessoryNode(tlProject.Columns("Quantity"))
                AccessoryNode(tlProject.Columns("TotalPrice")) = TotalPrice
                AccessoryNode(tlProject.Columns("ID")) = Fan.Accessories(i).Tag
            Next
        End If
        If Not Fan.Reference Is Nothing Then
            NewNode(tlProject.Columns("Reference")) = Fan.Reference
        Else
            NewNode(tlProject.Columns("Reference")) = Fan.Description
            Fan.Reference = Fan.Description
        End If
        If Fan.Quantity > 0 Then
            NewNode(tlProject.Columns("Quantity")) = Fan.Quantity
        Else
            NewNode(tlProject.Columns("Quantity")) = 1
            Fan.Quantity = 1
        End If

        ' The fan's total is set after quantity normalisation; a fan with quantity 0 and price 100
        ' shows quantity 1 and total 100.
        NewNode(tlProject.Columns("ID")) = Fan.FanId
        TotalPrice = NewNode(tlProject.Columns("Price")) * NewNode(tlProject.Columns("Quantity"))
        NewNode(tlProject.Columns("TotalPrice")) = TotalPrice

        tlProject.SetFocusedNode(NewNode)

    End Sub

    Private Sub btnViewTechnical_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnViewTechnical.ItemClick
        GridToTechnical()
    End Sub

    ''' <summary>
    ''' Deletes the focused node after confirmation and removes the matching object from the model.
    ''' A root node removes its fan from Project.Fans by reference; an accessory node removes the
    ''' first accessory whose Tag equals the row's ID.
    ''' </summary>
    Private Sub btnClearSelected_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClearSelected.ItemClick
        Dim Fan As ObreNixFan
        Dim nd As DevExpress.XtraTreeList.Nodes.TreeListNode
        nd = tlProject.FocusedNode
        If Not nd Is Nothing Then

            If DevExpress.XtraEditors.XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.DeleteProjectItem", ""), "", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If nd.ParentNode Is Nothing Then
                    Fan = nd.Tag
                    ' The loop runs backwards so RemoveAt does not shift the indexes still to be
                    ' checked, and every list entry that is the same fan instance is removed.
                    For i As Integer = Project.Fans.Count - 1 To 0 Step -1
                        If Fan Is Project.Fans(i) Then
                            Project.Fans.RemoveAt(i)
                        End If
                    Next
                Else
                    Fan = nd.ParentNode.Tag
                    Select Case nd.Tag
                        Case "accessory"
                            ' Exit For stops after the first match, so if two accessories share a
                            ' Tag only the first one is removed.
                            For i As Integer = 0 To Fan.Accessories.Accessories.Count - 1
                                If Fan.Accessories(i).Tag = nd(tlProject.Columns("ID")) Then
                                    Fan.Accessories.Accessories.RemoveAt(i)
                                    Exit For
                                End If
                            Next
                    End Select

                End If
                ' The grid rows are removed only after the model has been updated, because the
                ' lookups above read the node's Tag, ParentNode and ID column.
                tlProject.DeleteSelectedNodes()
                Saved = False
                Me.Text = "* " & txtProjectName.Text
            End If
        Else
            XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.NotSelectedItem", ""), "", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub btnClearAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClearAll.ItemClick
        ' After confirmation, empties both the fan list and the tree.
        If DevExpress.XtraEditors.XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.DeleteAllFans", ""), "", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Project.Fans.Clear()
            tlProject.ClearNodes()
        End If

    End Sub

    Private Sub btnSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        ' An empty project cannot be saved; the user gets an information message instead.
        If Project.Fans.Count > 0 Then
            With Project
                .Name = txtProjectName.Text
                .QuoteNumber = txtQuoteNumber.Text
                .ProjectDate = txtDate.Text
                ' Notes passes through clsGlobal.ConvertLineBreaks before it is stored, and
                ' btnOpen passes it through the same call when loading.
                .Notes = clsGlobal.ConvertLineBreaks(txtNotes.Text)
                .Contact = txtContact.Text
                .Company = txtCompany.Text
                .Address = txtAddress.Text
                .Telephone = txtTelephone.Text
            End With

            dlgXMLSave.DefaultExt = "epp"
            dlgXMLSave.Filter = "ObreNix Project Files (*.epp)|*.epp"
            dlgXMLSave.RestoreDirectory = True
            dlgXMLSave.FileName = ""
            dlgXMLSave.OverwritePrompt = True
            ' Saved stays False if the dialog is cancelled, and frmProject_FormClosing relies on
            ' that to cancel the close.
            If dlgXMLSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim Serializer As New CustomXmlSerializer

                Serializer.WriteFile(Project, dlgXMLSave.FileName, True)
                Saved = True
            End If
        Else
            XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.NoFansInProject", ""), "", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        End If


    End Sub

    ''' <summary>
    ''' Writes a grid edit back into the model and recomputes the edited row's total. On a fan row,
    ''' a quantity change is copied to every accessory child and its accessory object; for example,
    ''' fan quantity 4 sets each accessory to 4, so a 20-priced accessory totals 80. Reference and
    ''' Price are copied from the row for any column edit. On an accessory row, quantity and price
    ''' go to the accessory whose Tag matches the row's ID.
    ''' </summary>
    Private Sub tlProject_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.CellValueChangedEventArgs) Handles tlProject.CellValueChanged
        Dim nd As DevExpress.XtraTreeList.Nodes.TreeListNode
        nd = e.Node
        Dim Fan As ObreNixFan
        If e.Node.ParentNode Is Nothing Then
            'Üst nivo bir data düzeltmesi yapılıyor

            'Cast node tag to fan type
            Fan = nd.Tag
            If e.Column.FieldName = "Quantity" Then
                Fan.Quantity = nd(tlProject.Columns("Quantity"))
                For Each node As DevExpress.XtraTreeList.Nodes.TreeListNode In nd.Nodes
                    Select Case node.Tag
                        Case "accessory"
                            node(tlProject.Columns("Quantity")) = nd(tlProject.Columns("Quantity"))
                            For Each item As Accessory In Fan.Accessories.Accessories
                                If item.Tag = node(tlProject.Columns("ID")) Then
                                    item.Quantity = nd(tlProject.Columns("Quantity"))
                                End If
                            Next
                    End Select

                    Dim TotalPrice As Single
                    TotalPrice = node(tlProject.Columns("Price")) * node(tlProject.Columns("Quantity"))
                    node(tlProject.Columns("TotalPrice")) = TotalPrice
                Next
            End If
            ' These two assignments run for every fan-row edit, not only when Reference or Price
            ' changed, so the fan always takes the row's current values.
            Fan.Reference = nd(tlProject.Columns("Reference"))
            Fan.Price = nd(tlProject.Columns("Price"))

        Else

            'Alt nivo bir data düzeltmesi yapılıyor
            Select Case nd.Tag
                Case "accessory"
                    Fan = nd.ParentNode.Tag
                    For Each item As Drabetec.Cheetah2.Accessory In Fan.Accessories.Accessories
                        If item.Tag = nd(tlProject.Columns("ID")) Then
                            item.Quantity = nd(tlProject.Columns("Quantity"))
                            item.Price = nd(tlProject.Columns("Price"))
                        End If
                    Next
            End Select

        End If

        Dim TotPrice As Single
        ' Recomputed for whichever row was edited, whether a fan or an accessory, after any child
        ' totals above.
        TotPrice = nd(tlProject.Columns("Price")) * nd(tlProject.Columns("Quantity"))
        nd(tlProject.Columns("TotalPrice")) = TotPrice
        Saved = False
        Me.Text = "* " & txtProjectName.Text
    End Sub

    ''' <summary>
    ''' Opens a project file. With unsaved changes the user must confirm, and answering No leaves
    ''' everything untouched. The tree is rebuilt through AddFanToGrid, so loaded fans get the same
    ''' quantity and reference normalisation as added ones.
    ''' </summary>
    Private Sub btnOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOpen.ItemClick
        If Not Saved Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.OpenNewProject", ""), "", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        End If


        dlgXMLOpen.Filter = "ObreNix Project Files (*.epp)|*.epp"
        dlgXMLOpen.RestoreDirectory = True
        dlgXMLOpen.FileName = ""

        If dlgXMLOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim Serializer As New CustomXmlSerializer
            Try
                ' The current project is replaced only once the file has been read.
                Project = Serializer.ReadXml(dlgXMLOpen.FileName, New Project)
                tlProject.Nodes.Clear()
                For i As Integer = 0 To Project.Fans.Count - 1
                    AddFanToGrid(Project.Fans(i))
                Next

                With Project
                    txtProjectName.Text = .Name
                    txtQuoteNumber.Text = .QuoteNumber
                    txtDate.Text = .ProjectDate
                    ' A file without notes leaves the current notes text in place instead of
                    ' clearing it.
                    If Not .Notes Is Nothing Then txtNotes.Text = clsGlobal.ConvertLineBreaks(.Notes)
                    txtContact.Text = .Contact
                    txtCompany.Text = .Company
                    txtAddress.Text = .Address
                    txtTelephone.Text = .Telephone
                End With
                Saved = True
                ' The title carries no asterisk because the grid now matches the file just opened.
                Me.Text = txtProjectName.Text & "(" & dlgXMLOpen.FileName & ")"
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.ProjectFileError", ""), "", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End Try
        End If


    End Sub

    Private Sub btnClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClose.ItemClick
        Me.Close()
    End Sub

    Private Sub btnPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick
        PrintPreview()
    End Sub

    ''' <summary>
    ''' Builds one combined report from the print options the user ticks and shows it in a modal
    ''' frmReport. Pages are added in order: project summary, technical summary, then for each fan
    ''' in list order its technical sheet, chart and drawing, as selected.
    ''' </summary>
    Private Sub PrintPreview()
        Dim Fan As ObreNixFan

        If Project.Fans.Count > 0 Then
            frmPrintOptions.chkPrintSummary.Enabled = True
            frmPrintOptions.chkPrintSelection.Enabled = True

            If frmPrintOptions.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim Document As New rptCommonPortrait

                If frmPrintOptions.chkPrintSummary.Checked Then
                    ' Header fields are copied into Project here because rptSummary is built from
                    ' the Project object, and the text boxes may hold edits that have not been
                    ' saved.
                    With Project
                        .Name = txtProjectName.Text
                        .QuoteNumber = txtQuoteNumber.Text
                        .ProjectDate = txtDate.Text
                        .Notes = clsGlobal.ConvertLineBreaks(txtNotes.Text)
                        .Contact = txtContact.Text
                        .Company = txtCompany.Text
                        .Address = txtAddress.Text
                        .Telephone = txtTelephone.Text
                    End With
                    Dim rptgrid As New rptSummary(Project)
                    With rptgrid
                        .PopulateFans()
                        .CreateDocument()
                        Document.Pages.AddRange(rptgrid.Pages)
                    End With
                    rptgrid = Nothing
                End If

                If frmPrintOptions.chkPrintSelection.Checked Then
                    Dim rptgrid As New rptTechnicalSummary(Project)
                    With rptgrid
                        .PopulateFans()
                        .CreateDocument()
                        Document.Pages.AddRange(rptgrid.Pages)
                    End With
                    rptgrid = Nothing
                End If


                For i As Integer = 0 To Project.Fans.Count - 1
                    Fan = Project.Fans(i)

                    If frmPrintOptions.chkPrintTechnical.Checked Then
                        Dim myTechnical As New rptTechnical(Fan)
                        myTechnical.CreateDocument()
                        Document.Pages.AddRange(myTechnical.Pages)
                    End If
                    If frmPrintOptions.chkPrintChart.Checked Then
                        Dim myChart As New rptChart(Fan)
                        myChart.CreateDocument()
                        Document.Pages.AddRange(myChart.Pages)
                    End If
                    If frmPrintOptions.chkPrintDrawing.Checked Then
                        Dim myDrawing As New rptDrawing(Fan)
                        myDrawing.CreateDocument()
                        ' The drawing's pages are added only when it produced an image, so fans
                        ' without a drawing add no page.
                        If Not myDrawing.imgDrawing.Image Is Nothing Then
                            Document.Pages.AddRange(myDrawing.Pages)
                        End If
                    End If
                Next

                Dim ipd As New frmReport
                ipd.Report = Document
                ipd.DocumentName = clsLanguageEngine.Lang("Printouts.DocumentTitle", "")
                ' Uses the icon of the form's parent form.
                ipd.Icon = Me.ParentForm.Icon
                ipd.ShowDialog(Me)
                ipd.Dispose()
                ipd = Nothing
            End If
        Else
            MessageBox.Show(clsLanguageEngine.Lang("Dialogs.PrintoutAtLeastOneFan", ""), "", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Sets the footer text to Enquire when any top-level fan row has a negative price. The column
    ''' being drawn is not checked, and accessory rows are not looked at.
    ''' </summary>
    Private Sub tlProject_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.CustomDrawFooterCellEventArgs) Handles tlProject.CustomDrawFooterCell
        Dim ol As DevExpress.XtraTreeList.Nodes.TreeListNode
        For Each ol In tlProject.Nodes
            If ol(colPrice) < 0 Then
                e.Text = "Enquire"
                Exit For
            End If
        Next
    End Sub

    Private Sub tlProject_CustomDrawNodeCell(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles tlProject.CustomDrawNodeCell
        If e.Column Is colPrice Or e.Column Is colTotalPrice Then
            ' Only the displayed text changes; the cell keeps its negative value, so totals and
            ' saved data still hold the number.
            If e.CellValue < 0 Then
                e.CellText = "Enquire"
            End If

        End If

    End Sub

    ''' <summary>
    ''' Save and Print are enabled whenever any node is focused. View Technical is enabled only for
    ''' fan rows, because an accessory row's tag is a string, not a fan.
    ''' </summary>
    Private Sub tlProject_FocusedNodeChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlProject.FocusedNodeChanged
        If Not e.Node Is Nothing Then
            If e.Node.ParentNode Is Nothing Then
                btnPrint.Enabled = True
                btnViewTechnical.Enabled = True
                btnSave.Enabled = True
            Else
                btnPrint.Enabled = True
                btnViewTechnical.Enabled = False
                btnSave.Enabled = True
            End If
        Else
            btnPrint.Enabled = False
            btnViewTechnical.Enabled = False
            btnSave.Enabled = False
        End If

    End Sub

    Private Sub frmProject_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Running Load again refreshes captions. It also resets the project name and customer
        ' fields to defaults and sets Saved to True when the project holds no fans.
        If clsLanguageEngine.LanguageUpdate Then
            Me.frmProject_Load(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Prompts only when the project has fans and unsaved changes. Yes runs the save handler, and
    ''' the close is cancelled if that did not set Saved, such as when the file dialog was cancelled
    ''' or there were no fans to save. Cancel always keeps the form open.
    ''' </summary>
    Private Sub frmProject_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Project.Fans.Count > 0 And Not Saved Then
            Select Case DevExpress.XtraEditors.XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.CloseProject", ""), "", Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    btnSave_ItemClick(Nothing, Nothing)
                    If Saved = False Then
                        e.Cancel = True
                    End If
                Case Windows.Forms.DialogResult.No
                    'Proceed closing
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub frmProject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Delete removes the focused project item only while no cell editor is open; during
        ' editing the key goes to the editor text.
        If e.KeyCode = Keys.Delete And Editing = False Then
            btnClearSelected_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Sets captions and default header values. The contact comes from the licence user name,
    ''' company, address and telephone come from user settings, and the date is today's.
    ''' </summary>
    Private Sub frmProject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateLanguages()
        With My.Settings
            txtContact.Text = frmMain.Licence("UserName").AsString(Nothing)
            txtCompany.Text = .CompanyName
            txtAddress.Text = .Address
            txtDate.Text = CStr(Today)
            txtTelephone.Text = .Telephone
        End With

        ' The project name is reset to the localized default on every run, including the reruns
        ' from frmProject_Activated.
        txtProjectName.Text = clsLanguageEngine.Lang("frmProject.NewProjectText", "")
        If Project.Fans.Count > 0 Then
            Me.Text = "* " & txtProjectName.Text
        Else
            Me.Text = txtProjectName.Text
        End If

        ' With pricing disallowed both price columns are hidden; the values are still stored and
        ' saved.
        If Not clsGlobal.AllowPricing Then
            colPrice.Visible = False
            colTotalPrice.Visible = False
        End If
        ' The defaults filled in above do not count as changes, so a fresh project closes or opens
        ' without a prompt; fans added before the load do.
        Saved = Project.Fans.Count = 0

    End Sub

    ''' <summary>
    ''' Together with tlProject_ShowingEditor this keeps Editing true exactly while an in-place
    ''' editor is shown.
    ''' </summary>
    Private Sub tlProject_HiddenEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlProject.HiddenEditor
        Editing = False
    End Sub

    Private Sub tlProject_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tlProject.ShowingEditor
        Editing = True
    End Sub
End Class
