Imports System.IO
Imports Drabetec.Cheetah2.ObreNix.dsObreNixTableAdapters
Imports Drabetec.Cheetah2.ObreNix.dsUnitsTableAdapters
Imports Drabetec.Cheetah2.ObreNix.dsLanguagesTableAdapters
Imports Drabetec.Cheetah2.ObreNix.dsMotorsTableAdapters
Imports Drabetec.Cheetah2.ObreNix.dsAccessoriesTableAdapters

' The database tests delete and rewrite the one Data/ObreNix.db the engine tests read, so the
' tests of this assembly run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The datasets' table adapters on the database created from the shipped script.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' Reads one named column from every row, in row order, and converts each value to T, so a
    ''' whole column can be compared with an array.
    ''' </summary>
    Private Shared Function Column(Of T)(ByVal Table As DataTable, ByVal Name As String) As T()
        Return Table.Rows.Cast(Of DataRow)().Select(Function(r) CType(r(Name), T)).ToArray()
    End Function

    ''' <summary>
    ''' Returns the values of an enum as integers, in the order Enum.GetValues gives them, which is
    ''' ascending for non-negative values.
    ''' </summary>
    Private Shared Function EnumValues(ByVal EnumType As Type) As Integer()
        Return [Enum].GetValues(EnumType).Cast(Of Integer)().ToArray()
    End Function

    <Fact>
    Public Sub MissingDatabase_IsCreatedFromTheScript()
        ' The database file sits under Data beside the test assembly, and deleting it makes the
        ' next adapter call build it again.
        Dim FileName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "ObreNix.db")
        File.Delete(FileName)

        Using Adapter As New tVersionTableAdapter
            ' Any adapter call is enough to trigger creation, and the version text must be three
            ' dot-separated numbers.
            Assert.Matches("^\d+\.\d+\.\d+$", Adapter.GetDatabaseVersion())
        End Using
        Assert.True(File.Exists(FileName))
    End Sub

    <Fact>
    Public Sub Access_HasEveryCase_AndLevelZeroReachesAllButTheDensityOverride()
        Dim Access As New dsObreNix.tAccessDataTable
        Using Adapter As New tAccessTableAdapter
            ' Fill returns the number of rows loaded: one row per case, 0 through 54.
            Assert.Equal(55, Adapter.Fill(Access))
        End Using

        For fCase As Integer = 0 To 54
            ' At level 0, every case except 14 is allowed; per the test name, case 14 is the
            ' density override. Level 5 allows every case.
            Assert.Equal(fCase <> 14, Access.FindByfCase(fCase).fLevel0)
            Assert.True(Access.FindByfCase(fCase).fLevel5)
        Next
        ' FindByfCase returns Nothing for an absent key, which fixes the case count at exactly 55.
        Assert.Null(Access.FindByfCase(55))
    End Sub

    <Fact>
    Public Sub Ranges_StartWithTheirId_AndSizesAreInNumericOrder()
        Using Adapter As New tFanGroupsTableAdapter
            Dim Groups As dsObreNix.tFanGroupsDataTable = Adapter.GetData()
            ' The selection passes the first column of the checked ranges on as their ids.
            Assert.Equal({1, 2, 3}, Column(Of Integer)(Groups, Groups.Columns(0).ColumnName))
            Assert.Equal("CBR.png", Groups(0).fFanGroupImage)
        End Using

        Using Adapter As New tDistinctFanSizeTableAdapter
            ' Sizes come back as text, one per distinct impeller size.
            Assert.Equal({"400", "450", "500", "560", "630", "710", "800"}, Column(Of String)(Adapter.GetData(), "fImpellerSize"))
        End Using
    End Sub

    <Fact>
    Public Sub Orientations_OfARange_HaveTheirText_AndADrawingPerFanAndDriveKind()
        Dim Orientations As New dsObreNix.tOrientationDataTable
        Using Adapter As New tOrientationTableAdapter
            ' Range 2 has two orientations, and their ids are used below for the drawing lookup.
            Assert.Equal(2, Adapter.FillByFanGroup(Orientations, 2))
            Assert.Equal("Vertical", Adapter.GetOrientationText(Orientations(1).fOrientationID))
            ' An unknown orientation id yields Nothing rather than an error.
            Assert.Null(Adapter.GetOrientationText(0))
        End Using

        Dim Drawings As New dsObreNix.tDrawingsDataTable
        Using Adapter As New tDrawingsTableAdapter
            ' With the second orientation of range 2 and the arguments 5 and 5, exactly one
            ' drawing is found.
            Assert.Equal(1, Adapter.FillByFanID(Drawings, 5, 5, Orientations(1).fOrientationID))
            Assert.Equal("AXP_5.emf", Drawings(0).fDrawing)
            ' Without a discharge there is no drawing, and the earlier rows are gone.
            Assert.Equal(0, Adapter.FillByFanID(Drawings, 5, 1, Nothing))
            Assert.Equal(0, Drawings.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnitIds_AreTheEngineEnumValues_AsShort()
        Dim Volume As New dsUnits.tVolumeUnitsDataTable
        Dim Pressure As New dsUnits.tPressureUnitsDataTable
        Dim Power As New dsUnits.tPowerUnitsDataTable
        Using Adapter As New tVolumeUnitsTableAdapter
            Adapter.Fill(Volume)
        End Using
        Using Adapter As New tPressureUnitsTableAdapter
            Adapter.Fill(Pressure)
        End Using
        Using Adapter As New tPowerUnitsTableAdapter
            Adapter.Fill(Power)
        End Using

        ' Each unit table must hold exactly the ids of its matching enum, in the same order.
        Assert.Equal(EnumValues(GetType(Constants.VolumeUnit)), Column(Of Integer)(Volume, "fVolumeUnitId"))
        Assert.Equal(EnumValues(GetType(Constants.PressureUnit)), Column(Of Integer)(Pressure, "fPressureUnitId"))
        Assert.Equal(EnumValues(GetType(Constants.PowerUnit)), Column(Of Integer)(Power, "fPowerUnitId"))
        ' Rows are indexed by enum value, which relies on the ids running 0, 1, 2 and so on in row
        ' order.
        Assert.Equal("cfm", Volume.Rows(Constants.VolumeUnit.CubicFeetPerMinute)("fVolumeText"))
        Assert.Equal("inWG", Pressure.Rows(Constants.PressureUnit.InchesWaterGauge)("fPressureText"))
        Assert.Equal("hp", Power.Rows(Constants.PowerUnit.Horsepower)("fPowerText"))
        ' The unit combos match their EditValue, a Short, against these ids.
        Assert.IsType(Of Short)(Volume.Rows(0)("fVolumeUnitId"))
    End Sub

    <Fact>
    Public Sub DriveTypes_AreThoseOfTheFansRange_OrUndefinedAlone()
        Dim Drives As New dsUnits.tDriveTypeDataTable
        Using Adapter As New tDriveTypeTableAdapter
            ' Fan 1 offers three drive types in the order of the ids checked next. The drive text
            ' is a lexicon key, not display text.
            Adapter.FillByFanID(Drives, 1, 1)
            Assert.Equal({CInt(Constants.DriveType.Belt), CInt(Constants.DriveType.DirectInverter), CInt(Constants.DriveType.Motor_Centrifugal)}, Column(Of Integer)(Drives, "fDriveTypeId"))
            Assert.Equal("DriveType.Belt", Drives(0).fDriveType)

            ' A fan with no drive types of its own gets Undefined as its only entry, and the rows
            ' from fan 1 are replaced.
            Adapter.FillByFanID(Drives, 99, 99)
            Assert.Equal({CInt(Constants.DriveType.Undefined)}, Column(Of Integer)(Drives, "fDriveTypeId"))
        End Using
    End Sub

    <Fact>
    Public Sub MotorGroupsAndAccessories_AreListedByIdAndRange()
        Dim Groups As New dsMotors.tMotorGroupsDataTable
        Using Adapter As New tMotorGroupsTableAdapter
            Adapter.Fill(Groups)
        End Using
        Assert.Equal({1, 2, 3}, Column(Of Integer)(Groups, "fMotorGroup"))

        Using Adapter As New tAccessoriesTableAdapter
            Dim Accessories As dsAccessories.tAccessoriesDataTable = Adapter.GetDataByFanGroupId(2)
            ' Range 2 has six accessories, and the filter lets no row from another range through.
            Assert.Equal(6, Accessories.Count)
            Assert.All(Column(Of Integer)(Accessories, "fFanGroupId"), Sub(g) Assert.Equal(2, g))
            Assert.Equal("Accessories.InletBell", Accessories(0).fLanguageString)
        End Using
    End Sub

    <Fact>
    Public Sub Lexicon_HasEveryLabelInEnglishAndFrench_IncludingTheDatasOwnKeys()
        Dim Languages As New dsLanguages.tLexiconLanguageDataTable
        Using Adapter As New tLexiconLanguageTableAdapter
            Adapter.Fill(Languages)
        End Using
        ' There are exactly two languages, English first, and the second row's key is used for
        ' French below.
        Assert.Equal({"English", "French"}, Column(Of String)(Languages, "fExportColumnName"))
        Assert.Equal("fr.png", Languages(1).fFlag)

        Dim English As New dsLanguages.GetLanguagesDataTable
        Dim French As New dsLanguages.GetLanguagesDataTable
        Using Adapter As New GetLanguagesTableAdapter
            Adapter.Fill(English, Languages(0).fLanguageKey)
            Adapter.Fill(French, Languages(1).fLanguageKey)
        End Using
        ' Both languages list the same labels in the same order, so no label is missing a word in
        ' either language.
        Assert.Equal(Column(Of String)(English, "fDesktopLabel"), Column(Of String)(French, "fDesktopLabel"))
        Assert.Equal("Voulez-vous vraiment quitter ObreNix ?", French.Select("fDesktopLabel = 'Dialogs.ConfirmQuit'")(0)("fWord"))

        ' Drive types and accessories are stored as lexicon keys.
        Dim Keys As New List(Of String)
        Dim Drives As New dsUnits.tDriveTypeDataTable
        Using Adapter As New tDriveTypeTableAdapter
            ' Fans 1 to 10 cover the ten fans that the selection tests find in ranges 1 to 3, and
            ' each id is passed as both arguments.
            For Fan As Integer = 1 To 10
                Adapter.FillByFanID(Drives, Fan, Fan)
                Keys.AddRange(Column(Of String)(Drives, "fDriveType"))
            Next
        End Using
        Using Adapter As New tAccessoriesTableAdapter
            For Group As Integer = 1 To 3
                Keys.AddRange(Column(Of String)(Adapter.GetDataByFanGroupId(Group), "fLanguageString"))
            Next
        End Using
        ' Each drive and accessory key must match exactly one French label, so a missing or
        ' doubled label fails here.
        Assert.All(Keys, Sub(Key) Assert.Single(French.Select("fDesktopLabel = '" & Key & "'")))
    End Sub

    ''' <summary>
    ''' The path of clsLanguageEngine.ImportLanguages: both lexicon tables emptied, then every label
    ''' and word added anew. Written back as read, the lexicon reads back as before.
    ''' </summary>
    <Fact>
    Public Sub Lexicon_ReplacedWhole_AsTheLanguageImportDoes()
        Dim Words As New dsLanguages.tLexiconDataTable
        Dim Plain As New dsLanguages.tLexiconDataTable
        Dim Labels As New dsLanguages.tLexiconLabelsDataTable
        Using Adapter As New tLexiconTableAdapter
            ' Both FillByAll and Fill are read so that their row counts can be compared.
            Adapter.FillByAll(Words)
            Adapter.Fill(Plain)
        End Using
        Using Adapter As New tLexiconLabelsTableAdapter
            Adapter.Fill(Labels)
        End Using
        Assert.Equal(Plain.Count, Words.Count)
        ' With two languages, each label has two words.
        Assert.Equal(2 * Labels.Count, Words.Count)
        Dim Before As New dsLanguages.GetLanguagesDataTable
        Using Adapter As New GetLanguagesTableAdapter
            ' The language with key 1 is read before and after the rewrite for comparison.
            Adapter.Fill(Before, 1)
        End Using

        Dim NewWords As New dsLanguages.tLexiconDataTable
        Dim NewLabels As New dsLanguages.tLexiconLabelsDataTable
        ' Labels are renumbered 1 to n in their read order, and each label's words get the same
        ' new word key, so labels and words stay joined on fWordKey.
        For i As Integer = 0 To Labels.Count - 1
            Dim Label As dsLanguages.tLexiconLabelsRow = NewLabels.NewtLexiconLabelsRow
            Label.fKey = i + 1
            Label.fWordKey = i + 1
            Label.fDesktopLabel = Labels(i).fDesktopLabel
            NewLabels.AddtLexiconLabelsRow(Label)
            ' Every old word of the label, one per country, is copied along with its country key.
            For Each Old As dsLanguages.tLexiconRow In Words.Select("fDesktopLabel = '" & Labels(i).fDesktopLabel & "'")
                Dim Word As dsLanguages.tLexiconRow = NewWords.NewtLexiconRow
                Word.fWordKey = i + 1
                Word.fWord = Old.fWord
                Word.fCountryKey = Old.fCountryKey
                NewWords.AddtLexiconRow(Word)
            Next
        Next

        Dim Emptied As New dsLanguages.GetLanguagesDataTable
        Using Adapter As New tLexiconTableAdapter
            ' Words are deleted before labels, in the same order the import uses.
            Adapter.DeleteAll()
        End Using
        Using Adapter As New tLexiconLabelsTableAdapter
            Adapter.DeleteAll()
        End Using
        Using Adapter As New GetLanguagesTableAdapter
            ' With both tables empty, the language has no rows left.
            Assert.Equal(0, Adapter.Fill(Emptied, 1))
        End Using

        Using Adapter As New tLexiconTableAdapter
            ' Update inserts every added row and returns how many it wrote, so all words and then
            ' all labels must go in.
            Assert.Equal(Words.Count, Adapter.Update(NewWords))
        End Using
        Using Adapter As New tLexiconLabelsTableAdapter
            Assert.Equal(Labels.Count, Adapter.Update(NewLabels))
        End Using

        Dim After As New dsLanguages.GetLanguagesDataTable
        Using Adapter As New GetLanguagesTableAdapter
            Adapter.Fill(After, 1)
        End Using
        ' The labels and words must match those read before the rewrite, in the same order.
        Assert.Equal(Column(Of String)(Before, "fDesktopLabel"), Column(Of String)(After, "fDesktopLabel"))
        Assert.Equal(Column(Of String)(Before, "fWord"), Column(Of String)(After, "fWord"))
    End Sub

End Class
