' Translates the user-interface text of forms and reports from a lexicon held in the database, and
' moves that lexicon out to a spreadsheet file and back in again. Each text is keyed by the form
' or report's type name, a dot and a field name, such as "frmMain.btnSave". Export writes these
' keys with their current translations, import rebuilds the lexicon tables from them, and
' ProcessLanguage and Lang look them up at run time. The shared Lexicon table must be filled by
' InitialiseLanguageEngine before Lang can return anything other than its fallback.
' LoopFormControls supplies the objects for both export and translation by reading every non-null
' instance field through reflection, and ExceptionsList then filters those objects by type name.
Imports System.Xml
Imports System.Xml.Xsl
Imports System.IO
Imports System.Reflection
Imports Drabetec.Cheetah2.ObreNix

Public Class clsLanguageEngine
    ''' <summary>
    ''' Lookup table used by Lang. InitialiseLanguageEngine fills it with the rows for the language
    ''' in My.Settings.Language, and until then it stays empty, so every Lang call falls back to its
    ''' default.
    ''' </summary>
    Public Shared Lexicon As New dsLanguages.GetLanguagesDataTable

    ''' <summary>
    ''' Cleared by UpdateForms once every open form has been asked to refresh its texts.
    ''' </summary>
    Public Shared LanguageUpdate As Boolean = False
    ''' <summary>
    ''' When True, Lang returns the lookup key itself instead of a translation, so ProcessLanguage
    ''' puts keys such as "frmMain.btnSave" on the controls.
    ''' </summary>
    Public Shared ShowLabels As Boolean = False

    ''' <summary>
    ''' Base64 text of the XSL stylesheet that CreateWorkbook applies to the export DataSet; it is
    ''' decoded to bytes on each call, and the output file takes whatever form the stylesheet gives
    ''' it.
    ''' </summary>
    Private Const ExcelXSL As String = _
        "PD94bWwgdmVyc2lvbj0iMS4wIiBlbmNvZGluZz0iVVRGLTgiPz4NCjx4c2w6c3R5" & _
        "bGVzaGVldCB2ZXJzaW9uPSIxLjAiDQogICAgeG1sbnM9InVybjpzY2hlbWFzLW1p" & _
        "Y3Jvc29mdC1jb206b2ZmaWNlOnNwcmVhZHNoZWV0Ig0KICAgIHhtbG5zOnhzbD0i" & _
        "aHR0cDovL3d3dy53My5vcmcvMTk5OS9YU0wvVHJhbnNmb3JtIiANCiB4bWxuczpt" & _
        "c3hzbD0idXJuOnNjaGVtYXMtbWljcm9zb2Z0LWNvbTp4c2x0Ig0KIHhtbG5zOnVz" & _
        "ZXI9InVybjpteS1zY3JpcHRzIg0KIHhtbG5zOm89InVybjpzY2hlbWFzLW1pY3Jv" & _
        "c29mdC1jb206b2ZmaWNlOm9mZmljZSINCiB4bWxuczp4PSJ1cm46c2NoZW1hcy1t" & _
        "aWNyb3NvZnQtY29tOm9mZmljZTpleGNlbCINCiB4bWxuczpzcz0idXJuOnNjaGVt" & _
        "YXMtbWljcm9zb2Z0LWNvbTpvZmZpY2U6c3ByZWFkc2hlZXQiID4NCjx4c2w6dGVt" & _
        "cGxhdGUgbWF0Y2g9Ii8iPg0KICA8eHNsOnByb2Nlc3NpbmctaW5zdHJ1Y3Rpb24g" & _
        "bmFtZT0ibXNvLWFwcGxpY2F0aW9uIj4NCiAgICBwcm9naWQ9IkV4Y2VsLlNoZWV0" & _
        "Ig0KICA8L3hzbDpwcm9jZXNzaW5nLWluc3RydWN0aW9uPg0KICA8V29ya2Jvb2sg" & _
        "eG1sbnM9InVybjpzY2hlbWFzLW1pY3Jvc29mdC1jb206b2ZmaWNlOnNwcmVhZHNo" & _
        "ZWV0Ig0KICAgIHhtbG5zOm89InVybjpzY2hlbWFzLW1pY3Jvc29mdC1jb206b2Zm" & _
        "aWNlOm9mZmljZSINCiAgICB4bWxuczp4PSJ1cm46c2NoZW1hcy1taWNyb3NvZnQt" & _
        "Y29tOm9mZmljZTpleGNlbCINCiAgICB4bWxuczpzcz0idXJuOnNjaGVtYXMtbWlj" & _
        "cm9zb2Z0LWNvbTpvZmZpY2U6c3ByZWFkc2hlZXQiDQogICAgeG1sbnM6aHRtbD0i" & _
        "aHR0cDovL3d3dy53My5vcmcvVFIvUkVDLWh0bWw0MCI+DQogICAgPFN0eWxlcz4N" & _
        "CiAgICAgIDxTdHlsZSBzczpJRD0iRGVmYXVsdCIgc3M6TmFtZT0iTm9ybWFsIj4N" & _
        "CiAgICAgICAgPEFsaWdubWVudCBzczpWZXJ0aWNhbD0iQm90dG9tIi8+DQogICAg" & _
        "ICAgIDxCb3JkZXJzLz4NCiAgICAgICAgPEZvbnQgc3M6Rm9udE5hbWU9IkNhbGli" & _
        "cmkiIHg6RmFtaWx5PSJTd2lzcyIgc3M6U2l6ZT0iMTEiIHNzOkNvbG9yPSIjMDAw" & _
        "MDAwIi8+DQogICAgICAgIDxJbnRlcmlvci8+DQogICAgICAgIDxOdW1iZXJGb3Jt" & _
        "YXQvPg0KICAgICAgICA8UHJvdGVjdGlvbi8+DQogICAgICA8L1N0eWxlPg0KICAg" & _
        "ICAgPFN0eWxlIHNzOklEPSJzNzEiPg0KICAgICAgICA8Rm9udCBzczpGb250TmFt" & _
        "ZT0iQ2FsaWJyaSIgeDpGYW1pbHk9IlN3aXNzIiBzczpTaXplPSIxMSIgc3M6Q29s" & _
        "b3I9IiMwMDAwMDAiDQogICAgICAgICBzczpCb2xkPSIxIi8+DQogICAgICAgIDxJ" & _
        "bnRlcmlvciBzczpDb2xvcj0iI0VCRjFERSIgc3M6UGF0dGVybj0iU29saWQiLz4N" & _
        "CiAgICAgIDwvU3R5bGU+DQogICAgPC9TdHlsZXM+DQogICAgPHhzbDphcHBseS10" & _
        "ZW1wbGF0ZXMvPg0KICA8L1dvcmtib29rPg0KPC94c2w6dGVtcGxhdGU+DQo8eHNs" & _
        "OnRlbXBsYXRlIG1hdGNoPSIvKiI+DQogIDxXb3Jrc2hlZXQ+DQogIDx4c2w6YXR0" & _
        "cmlidXRlIG5hbWU9InNzOk5hbWUiPg0KICA8eHNsOnZhbHVlLW9mIHNlbGVjdD0i" & _
        "bG9jYWwtbmFtZSgvKi8qKSIvPg0KICA8L3hzbDphdHRyaWJ1dGU+DQogICAgPFRh" & _
        "YmxlIHg6RnVsbENvbHVtbnM9IjEiIHg6RnVsbFJvd3M9IjEiPg0KICAgICAgPENv" & _
        "bHVtbiBzczpXaWR0aD0iMTAwIi8+DQogICAgICA8Q29sdW1uIHNzOldpZHRoPSIx" & _
        "MDAiLz4NCiAgICAgIDxDb2x1bW4gc3M6V2lkdGg9IjEwMCIvPg0KICAgICAgPENv" & _
        "bHVtbiBzczpXaWR0aD0iMTAwIi8+DQogICAgICA8Q29sdW1uIHNzOldpZHRoPSIx" & _
        "MDAiLz4NCiAgICAgIDxSb3c+DQogICAgICAgIDx4c2w6Zm9yLWVhY2ggc2VsZWN0" & _
        "PSIqW3Bvc2l0aW9uKCkgPSAxXS8qIj4NCiAgICAgICAgICA8Q2VsbCBzczpTdHls" & _
        "ZUlEPSJzNzEiPjxEYXRhIHNzOlR5cGU9IlN0cmluZyI+DQogICAgICAgICAgPHhz" & _
        "bDp2YWx1ZS1vZiBzZWxlY3Q9ImxvY2FsLW5hbWUoKSIvPg0KICAgICAgICAgIDwv" & _
        "RGF0YT48L0NlbGw+DQogICAgICAgIDwveHNsOmZvci1lYWNoPg0KICAgICAgPC9S" & _
        "b3c+DQogICAgICA8eHNsOmFwcGx5LXRlbXBsYXRlcy8+DQogICAgPC9UYWJsZT4N" & _
        "CiAgPC9Xb3Jrc2hlZXQ+DQo8L3hzbDp0ZW1wbGF0ZT4NCjx4c2w6dGVtcGxhdGUg" & _
        "bWF0Y2g9Ii8qLyoiPg0KICA8Um93Pg0KICAgIDx4c2w6YXBwbHktdGVtcGxhdGVz" & _
        "Lz4NCiAgPC9Sb3c+DQo8L3hzbDp0ZW1wbGF0ZT4NCjx4c2w6dGVtcGxhdGUgbWF0" & _
        "Y2g9Ii8qLyovKiI+DQogIDxDZWxsPjxEYXRhIHNzOlR5cGU9IlN0cmluZyI+DQog" & _
        "ICAgPHhzbDp2YWx1ZS1vZiBzZWxlY3Q9Ii4iLz4NCiAgPC9EYXRhPjwvQ2VsbD4N" & _
        "CjwveHNsOnRlbXBsYXRlPg0KPC94c2w6c3R5bGVzaGVldD4="

    ''' <summary>
    ''' Writes the DataSet through the embedded stylesheet to Filename; FileMode.Create replaces any
    ''' existing file of that name.
    ''' </summary>
    Private Shared Sub CreateWorkbook(ByVal ds As DataSet, ByVal Filename As String)
        ' XmlDataDocument exposes the DataSet as XML, with the DataSet name as the root element
        ' and each table row as a child element, and this is the input the transform walks.
        Dim document As XmlDataDocument = New XmlDataDocument(ds)
        Dim xt As New XslTransform()

        ' Get the XSL from the embedded stylesheet
        Dim ms As New MemoryStream(Convert.FromBase64String(ExcelXSL))
        ms.Position = 0

        ' Load the XslTransform with the stream reader for the 
        ' XSL.
        xt.Load(New XmlTextReader(ms), Nothing, Nothing)

        ' Create a file stream for the target XML             
        Dim fs As New FileStream(Filename, FileMode.Create)

        ' Now, perform the transform
        xt.Transform(document, Nothing, fs, Nothing)

        ' Close the file stream
        fs.Close()
        fs.Dispose()
    End Sub

    ''' <summary>
    ''' Reads a spreadsheet XML file into ds as one DataTable per ss:Worksheet element, named after
    ''' its ss:Name attribute; every column is String and takes its name from the sheet's first row.
    ''' </summary>
    Private Shared Sub ImportLanguagesXML(ByVal ds As DataSet, ByVal Filename As String)
        Dim xmlDoc As XmlDocument = New XmlDocument
        Dim fs As New FileStream(Filename, FileMode.Open)
        Dim reader As New XmlTextReader(fs)
        ' With no resolver, external resources referenced by the document are not fetched while it
        ' is loaded.
        reader.XmlResolver = Nothing
        xmlDoc.Load(reader)
        reader.Close()

        ' set up namespace manager for XPath
        Dim nsMgr As New XmlNamespaceManager(xmlDoc.NameTable)
        ' These prefixes are the ones the XPath queries below use; the namespace URIs must match
        ' the file's, or no node will be found.
        nsMgr.AddNamespace("o", "urn:schemas-microsoft-com:office:office")
        nsMgr.AddNamespace("x", "urn:schemas-microsoft-com:office:excel")
        nsMgr.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")

        ' Loop through each sheet in the Excel XML document
        Dim sheet As XmlNode
        For Each sheet In xmlDoc.DocumentElement.SelectNodes("ss:Worksheet", nsMgr)
            ' Add a DataTable to the DataSet matching the name of the worksheet/sheet
            Dim dt As DataTable = New DataTable(sheet.Attributes("ss:Name").Value)
            ' A table is added even when its sheet has no rows, so ds.Tables.Count counts
            ' worksheets; a second worksheet with the same name makes Add throw.
            ds.Tables.Add(dt)

            ' If the worksheet has no Rows node, there is no data at all, so
            ' skip it.
            Dim rowNodes As XmlNodeList = sheet.SelectNodes("ss:Table/ss:Row", nsMgr)
            If rowNodes.Count > 0 Then
                ' Ok, so we have at least one Row of data.
                ' Process row 1
                ' Row 1 defines the column names/structure of the worksheet
                Dim colCounter As Integer = 0
                Dim colNode As XmlNode
                ' Each header cell's text becomes a column, so two equal header texts make
                ' Columns.Add throw, and a header cell with no ss:Data adds no column.
                For Each colNode In rowNodes(0).SelectNodes("ss:Cell/ss:Data", nsMgr)
                    ' No Columns collection method, so get column count from first row.
                    dt.Columns.Add(colNode.InnerText, GetType(String))
                Next
                ' colCounter is now 1, so the row loop below starts at the second Row node and the
                ' header row is never read as data.
                colCounter += 1
                ' Loop through each data row, adding the data to the DataTable
                Dim currentRow As DataRow
                Dim rowCounter As Integer
                For rowCounter = colCounter To rowNodes.Count - 1
                    ' Add a new row to the DataTable
                    currentRow = dt.NewRow
                    ' Get a list of Cell nodes that represents the current data row.
                    Dim dataRowNodes As XmlNodeList = rowNodes(rowCounter).SelectNodes("ss:Cell", nsMgr)
                    Dim currentCell As XmlNode
                    Dim cellCounter As Integer
                    ' currentIndex restarts at column 0 for every row and otherwise advances by
                    ' one per Cell, so a cell without ss:Index follows on from the previous one.
                    Dim currentIndex As Integer = 0
                    For cellCounter = 0 To dataRowNodes.Count - 1
                        ' The column for this Cell is specified using the Index attribute,
                        ' rather than the order of the Cell nodes within the Row node.
                        ' (Index attribute is 1-based, Items are 0-based in collections)
                        currentCell = dataRowNodes(cellCounter)
                        If Not currentCell.Attributes("ss:Index") Is Nothing Then
                            ' Example: a first cell, then one with ss:Index="4", then one more go
                            ' to columns 0, 3 and 4. An ss:Index value that is not a number makes
                            ' Int32.Parse throw.
                            currentIndex = Int32.Parse(currentCell.Attributes("ss:Index").Value) - 1
                        End If
                        Dim dataItemNode As XmlNode
                        dataItemNode = currentCell.SelectSingleNode("ss:Data", nsMgr)
                        ' Add the data to the appropriate column, provided it exists...
                        ' you could also use an IndexOutOfRange try/catch here.
                        If currentIndex < dt.Columns.Count AndAlso Not dataItemNode Is Nothing Then
                            currentRow(currentIndex) = dataItemNode.InnerText
                        End If
                        currentIndex += 1
                    Next
                    ' Finally, add the completed row to the DataTable
                    dt.Rows.Add(currentRow)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces the lexicon tables in the database with a spreadsheet laid out as
    ''' CreateLanguageExport writes it. Only the first worksheet is used, column "ComponentName"
    ''' gives each label, column 1 is ignored, and every column from index 2 must be named after an
    ''' fExportColumnName in tLexiconLanguage.
    ''' </summary>
    Public Shared Sub ImportLanguages(ByVal Filename As String)
        Dim ds As New DataSet
        Dim fi As New FileInfo(Filename)

        'Read Data From Spreadsheet
        Select Case fi.Extension.ToUpper
            Case ".XML"
                ImportLanguagesXML(ds, Filename)
            Case ".XLS", ".XLSX"
        End Select

        ' Nothing is deleted unless at least one worksheet was read. Both lexicon tables are
        ' cleared only once all new rows are built, so the import replaces the whole lexicon
        ' rather than merging, and a sheet that fails to read leaves it as it was.
        If ds.Tables.Count > 0 Then
            Dim tabLanguages As New dsLanguages.tLexiconLanguageDataTable
            Using adp As New dsLanguagesTableAdapters.tLexiconLanguageTableAdapter
                adp.Fill(tabLanguages)
            End Using

            Dim tab As New dsLanguages.tLexiconDataTable
            Dim tabLabels As New dsLanguages.tLexiconLabelsDataTable
            Dim r As dsLanguages.tLexiconRow
            Dim rLab As dsLanguages.tLexiconLabelsRow
            Dim i, j As Integer
            Dim dr As DataRow

            ' WordKey starts at 1 and rises once per sheet row, so the label's fKey (i + 1) and
            ' its fWordKey are equal for every row; for example, the third data row gives fKey 3
            ' and fWordKey 3.
            Dim WordKey As Integer = 1
            For i = 0 To ds.Tables(0).Rows.Count - 1
                dr = ds.Tables(0).Rows(i)

                rLab = tabLabels.NewtLexiconLabelsRow
                rLab.fKey = i + 1
                rLab.fWordKey = WordKey
                ' A sheet without a "ComponentName" column throws here, before anything is
                ' deleted.
                rLab.fDesktopLabel = dr("ComponentName").ToString.Trim
                tabLabels.AddtLexiconLabelsRow(rLab)

                ' Starting at index 2 skips ComponentName and DesignText, so the design-time text
                ' is never imported.
                For j = 2 To ds.Tables(0).Columns.Count - 1
                    ' DBNull is checked first because the sheet reader leaves unfilled cells
                    ' DBNull. An empty cell adds no word, so for that language Lang falls back to
                    ' its default.
                    If Not dr.IsNull(j) AndAlso Not String.IsNullOrEmpty(dr(j)) Then
                        r = tab.NewtLexiconRow
                        r.fWordKey = WordKey
                        r.fWord = dr(j).ToString.Trim
                        ' The column header is matched to fExportColumnName to find the language
                        ' key. A header with no match leaves Select empty and (0) throws, which
                        ' also happens before the deletes below.
                        r.fCountryKey = CType(tabLanguages.Select("fExportColumnName = '" & ds.Tables(0).Columns(j).ColumnName & "'")(0)("fLanguageKey"), Integer)
                        tab.AddtLexiconRow(r)
                    End If
                Next

                WordKey += 1
            Next

            ' Words are deleted before labels and inserted before labels, each through its own
            ' adapter; Update inserts every row because all rows in tab and tabLabels were newly
            ' added.
            Using adp As New dsLanguagesTableAdapters.tLexiconTableAdapter
                adp.DeleteAll()
            End Using

            Using adp As New dsLanguagesTableAdapters.tLexiconLabelsTableAdapter
                adp.DeleteAll()
            End Using

            Using adp As New dsLanguagesTableAdapters.tLexiconTableAdapter
                adp.Update(tab)
            End Using

            Using adp As New dsLanguagesTableAdapters.tLexiconLabelsTableAdapter
                adp.Update(tabLabels)
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Builds one sheet listing every translatable text with its current translation per language,
    ''' then writes it with CreateWorkbook. Rows come first from the controls of each form or report
    ''' passed in, then from lexicon labels not already listed.
    ''' </summary>
    Public Shared Sub CreateLanguageExport(ByVal FormsAndReports As Object(), ByVal Filename As String)
        Dim ds As New DataSet("LanguageExport")
        Dim dt As New DataTable("LanguageTable")
        Dim dr As DataRow
        ' Runs parallel to the language columns: column g (from 2) belongs to language Languages(g
        ' - 2), in the order in which tLexiconLanguage was filled.
        Dim Languages As New List(Of Integer)

        With dt.Columns
            .Add("ComponentName")
            .Add("DesignText")
            'Add Language Columns
            Using adp As New dsLanguagesTableAdapters.tLexiconLanguageTableAdapter
                Using tabLanguages As New dsLanguages.tLexiconLanguageDataTable
                    adp.Fill(tabLanguages)
                    Dim k As Integer
                    For k = 0 To tabLanguages.Count - 1
                        .Add(tabLanguages(k).fExportColumnName)
                        Languages.Add(tabLanguages(k).fLanguageKey)
                    Next
                End Using
            End Using

            Dim tab As New dsLanguages.tLexiconDataTable
            Using adp As New dsLanguagesTableAdapters.tLexiconTableAdapter
                ' tab holds one row per word and language, and is filtered below by fCountryKey
                ' and fDesktopLabel.
                adp.FillByAll(tab)
            End Using

            Dim lObjects As New List(Of Object)
            Dim ctl As Object
            Dim i, j As Integer
            For i = 0 To FormsAndReports.Length - 1
                'Run all forms and reports and extract elements with name and caption/text property.
                ctl = FormsAndReports(i)
                ' LoopFormControls appends to the list, so it is emptied for each form or report.
                lObjects.Clear()
                LoopFormControls(ctl, lObjects)
                For j = 0 To lObjects.Count - 1
                    Dim o As Object = lObjects.Item(j)

                    Dim TypeOf_o As Type = o.GetType
                    Dim pi As PropertyInfo = TypeOf_o.GetProperty("Name")
                    If Not pi Is Nothing Then
                        Dim Name As String = pi.GetValue(o, Nothing)
                        ' An object is kept only if its Name is non-empty and ExceptionsList
                        ' accepts its type.
                        If Name <> "" AndAlso ExceptionsList(TypeOf_o.Name) Then
                            Dim Caption As String = ""
                            ' Caption is preferred; Text is read only when the type has no Caption
                            ' property.
                            pi = TypeOf_o.GetProperty("Caption")
                            If Not pi Is Nothing Then
                                Caption = pi.GetValue(o, Nothing)
                            Else
                                pi = TypeOf_o.GetProperty("Text")
                                If Not pi Is Nothing Then
                                    Caption = pi.GetValue(o, Nothing)
                                End If
                            End If

                            If Caption <> "" And Caption <> Name Then
                                'Found a valid text/caption object. Add to export file.
                                dr = dt.NewRow
                                ' Key example: form type frmMain with a field btnSave gives
                                ' "frmMain.btnSave", the same key that ProcessLanguage passes to
                                ' Lang and that import stores as fDesktopLabel.
                                dr("ComponentName") = ctl.GetType.Name & "." & Name
                                dr("DesignText") = Caption
                                For g As Integer = 2 To dt.Columns.Count - 1
                                    Dim rs() As dsLanguages.tLexiconRow = tab.Select("fCountryKey = " & Languages(g - 2) & " AND fDesktopLabel = '" & ctl.GetType.Name & "." & Name & "'")
                                    ' A language with no word for this key gets an empty cell,
                                    ' which ImportLanguages then skips.
                                    dr(g) = If(rs.Length > 0, rs(0).fWord, "")
                                Next
                                dt.Rows.Add(dr)
                            End If
                        End If
                    End If
                Next
            Next

            ' Words no control above shows (Dialogs, Printouts, other forms) get rows of their own,
            ' so that importing the sheet, which replaces the whole lexicon, gives them back.
            For Each w As DataRow In tab.Rows
                Dim Label As String = w("fDesktopLabel")
                ' tab has one row per language for each label, so this check also stops the same
                ' label from being added once per language.
                If dt.Select("ComponentName = '" & Label & "'").Length = 0 Then
                    dr = dt.NewRow
                    dr("ComponentName") = Label
                    ' DesignText is left empty because no control supplied the text.
                    dr("DesignText") = ""
                    For g As Integer = 2 To dt.Columns.Count - 1
                        Dim rs() As dsLanguages.tLexiconRow = tab.Select("fCountryKey = " & Languages(g - 2) & " AND fDesktopLabel = '" & Label & "'")
                        dr(g) = If(rs.Length > 0, rs(0).fWord, "")
                    Next
                    dt.Rows.Add(dr)
                End If
            Next
        End With

        ds.Tables.Add(dt)
        CreateWorkbook(ds, Filename)
    End Sub

    ''' <summary>
    ''' Puts the current language's words on a form or report's controls. Each field with a Name and
    ''' an accepted type is looked up under the type name, a dot and that Name, and the word found
    ''' is written to Text and to Caption, whichever the type has.
    ''' </summary>
    Public Shared Sub ProcessLanguage(ByVal FormOrReport As Object)
        Dim Controls As New List(Of Object)
        LoopFormControls(FormOrReport, Controls)

        Dim CSTobj As Object
        Dim TypeOf_CSTobj As Type
        Dim pi As PropertyInfo
        Dim CSTText As String
        Dim CSTName As String
        For Each CSTobj In Controls
            TypeOf_CSTobj = CSTobj.GetType

            pi = TypeOf_CSTobj.GetProperty("Name")
            If Not pi Is Nothing Then
                CSTName = pi.GetValue(CSTobj, Nothing)
                If CSTName <> "" AndAlso ExceptionsList(TypeOf_CSTobj.Name) Then
                    ' The default "" makes a missing word return "", so the control keeps its
                    ' design-time text; when ShowLabels is set, the key itself is returned and
                    ' shown.
                    CSTText = Lang(FormOrReport.GetType.Name & "." & CSTName, "")
                    If CSTText <> "" Then
                        pi = TypeOf_CSTobj.GetProperty("Text")
                        If Not pi Is Nothing Then pi.SetValue(CSTobj, CSTText, Nothing)

                        pi = TypeOf_CSTobj.GetProperty("Caption")
                        If Not pi Is Nothing Then pi.SetValue(CSTobj, CSTText, Nothing)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Must run before Lang or ProcessLanguage can translate, and again after My.Settings.Language
    ''' changes, to refill the shared Lexicon.
    ''' </summary>
    Public Shared Sub InitialiseLanguageEngine()
        Using adp As New dsLanguagesTableAdapters.GetLanguagesTableAdapter
            adp.Fill(Lexicon, My.Settings.Language)
        End Using
    End Sub

    ''' <summary>
    ''' Calls each open form's public parameterless method named UpdateLanguages through reflection;
    ''' forms without such a method are passed over.
    ''' </summary>
    Public Shared Sub UpdateForms()
        'Loop forms and update Language for each control obbect
        Dim mi As System.Reflection.MethodInfo
        Dim TypeOf_Form As Type
        For Each openForm As Form In Application.OpenForms
            TypeOf_Form = openForm.GetType
            mi = TypeOf_Form.GetMethod("UpdateLanguages")
            If Not mi Is Nothing Then mi.Invoke(openForm, Nothing)
        Next
        LanguageUpdate = False
    End Sub

    ''' <summary>
    ''' Appends the value of every non-null instance field, public or not, of ParentForm's runtime
    ''' type to objects, including fields that are not controls. It does not clear the list or look
    ''' inside the objects it finds, and private fields declared in base classes are not returned by
    ''' reflection.
    ''' </summary>
    Public Shared Sub LoopFormControls(ByVal ParentForm As Object, ByRef objects As List(Of Object))
        Dim TypeOf_ParentForm As Type = ParentForm.GetType()
        Dim Fields() As System.Reflection.FieldInfo

        Const s_Flags As System.Reflection.BindingFlags = Reflection.BindingFlags.IgnoreCase Or _
            Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or _
            Reflection.BindingFlags.Public
        Fields = TypeOf_ParentForm.GetFields(s_Flags)

        Dim f As System.Reflection.FieldInfo
        Dim o As Object
        For Each f In Fields
            o = f.GetValue(ParentForm)
            If Not (o Is Nothing) Then objects.Add(o)
        Next f
    End Sub

    ''' <summary>
    ''' Returns the first Lexicon word whose fDesktopLabel equals LanguageId. The "+|+" default
    ''' marks an omitted argument and makes a miss return the key itself: Lang("frmMain.btnSave")
    ''' with no entry gives "frmMain.btnSave", while Lang("frmMain.btnSave", "") gives "".
    ''' </summary>
    Public Shared Function Lang(ByVal LanguageId As String, Optional ByVal DefaultText As String = "+|+") As String
        If ShowLabels Then Return LanguageId
        If DefaultText = "+|+" Then DefaultText = LanguageId

        Dim rs() As DataRow = Lexicon.Select("fDesktopLabel = '" & LanguageId & "'")
        ' Every key looked up is written to the trace listeners.
        Trace.WriteLine(LanguageId)
        If rs.Length > 0 Then
            Return rs(0).Item("fWord")
        End If

        Return DefaultText
    End Function

    ''' <summary>
    ''' Returns False for the listed type names, whose objects are left out of both export and
    ''' translation, and True for every other type; the match is on Type.Name, so the namespace
    ''' plays no part.
    ''' </summary>
    Public Shared Function ExceptionsList(ByVal ControlType As String) As Boolean
        Select Case ControlType
            Case "LookUpEdit" : Return False
            Case "GridLookUpEdit" : Return False
            Case "PanelControl" : Return False
            Case "ComboBoxEdit" : Return False
            Case "ImageComboBoxEdit" : Return False
            Case "TextEdit" : Return False
            Case "PictureEdit" : Return False
            Case "WebBrowser" : Return False
            Case "VTLScrollBar" : Return False
            Case "HTLScrollBar" : Return False
            Case "TextBoxMaskBox" : Return False
            Case "HScrollBar" : Return False
        End Select
        Return True
    End Function
End Class
