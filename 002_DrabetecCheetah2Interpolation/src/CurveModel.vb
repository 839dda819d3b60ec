' Holds the data behind a set of performance curves. Each element at a pitch angle carries two
' point vectors, one created as test type and one as interpolated. The container keeps the
' elements in a collection. ManagePitchAngle finds or inserts elements so the collection stays in
' ascending pitch when elements are added through it, and PitchAngleAbove depends on that order.
' GetPerformanceElements and RemoveElementType select elements by curve type. Every class here is
' marked Serializable, so a whole set can be serialized together.
Imports System.Drawing

<Serializable()> _
Public Class PerformanceVector
    Public TestXYZ() As General.XYZ        'Points from Test
    Public XYZ() As General.XYZ            'Interpolated points
    Public Polynomial() As Double
    Public CurveMode As Constants.CurveMode
    Public CurveType As Constants.CurveType
    Public SmoothingMethod As Constants.SmoothingMethod
    Public ExtrapolateToZeroY As Boolean = True
    Sub New(ByVal CurveType As Constants.CurveType)
        Me.CurveType = CurveType
    End Sub
End Class

<Serializable()> _
Public Class PerformanceElement
    Public Index As Integer
    Public PitchAngle1, PitchAngle2 As Double
    Public ElementType As Constants.CurveType = Constants.CurveType.Undefined

    Public TestColour As Color = Color.Navy
    Public Colour As Color = Color.Red
    Public LineWidth As Double = 1

    ''' <summary>
    ''' Each element gets its own pair of vectors; QP starts typed as test and QK as interpolated.
    ''' </summary>
    Public QP As PerformanceVector = New PerformanceVector(Constants.CurveType.Test)           'with pressure coefficient 
    Public QK As PerformanceVector = New PerformanceVector(Constants.CurveType.Interpolated)  'with pressure K

    ''' <summary>
    ''' Only PitchAngle1 is set here; PitchAngle2 keeps its default of 0.
    ''' </summary>
    Sub New(ByVal PitchAngle As Double, Optional ByVal ElementType As Constants.CurveType = Constants.CurveType.Undefined)
        Me.PitchAngle1 = PitchAngle
        Me.ElementType = ElementType
    End Sub
End Class

<Serializable()> _
Public Class PerformanceElements
    Public c As PerformanceElementCollection = New PerformanceElementCollection

    Public Description, TestFile As String 'corresponding test file name
    Public PlotDiameter As Double
    Public PlotSpeed As Double 'RPS
    Public TestSpeed As Double 'RPS
    Public TestDiameter As Double
    Public InletArea As Double
    Public OutletArea, OutletAnnulusArea As Double

    Public InterpolationMethod As Constants.InterpolationMethod = Constants.InterpolationMethod.McIntAng
    Public PressureCutOff As Double = 0

    Public DegreeSteps As Double = 1    'in degrees - for polynomial pitch intervals and DegreeAfter

    Public HasChanges As Boolean = False

    Public Overloads ReadOnly Property MinPitch() As Integer
        Get
            ' The comparison is done in Double, but the stored value is rounded to Integer, so a
            ' lowest pitch of 12.7 is returned as 13. An empty collection returns
            ' Integer.MaxValue, and MaxPitch likewise returns Integer.MinValue.
            Dim i As Integer, Lowest As Integer = Integer.MaxValue
            For i = 0 To c.Count - 1
                If c(i).PitchAngle1 < Lowest Then Lowest = c(i).PitchAngle1
            Next
            Return Lowest
        End Get
    End Property

    Public Overloads ReadOnly Property MaxPitch() As Integer
        Get
            Dim i As Integer, Highest As Integer = Integer.MinValue
            For i = 0 To c.Count - 1
                If c(i).PitchAngle1 > Highest Then Highest = c(i).PitchAngle1
            Next
            Return Highest
        End Get
    End Property

    Public Overloads ReadOnly Property Count() As Integer
        Get
            Return c.Count
        End Get
    End Property

    Public Overridable Overloads Default ReadOnly Property Item(ByVal index As Integer) As PerformanceElement
        Get
            Return c.Item(index)
        End Get
    End Property

    Public Overridable Overloads ReadOnly Property GetPerformanceElements(ByVal ParamArray ElementType() As Constants.CurveType) As PerformanceElements
        Get
            ' Result is a new container whose collection refers to the same element objects; only
            ' its c is filled, and its other fields keep their defaults. Adding each match resets
            ' that shared element's Index to its position in Result.
            Dim Result As New PerformanceElements, i As Integer, j As Integer, Matches As Boolean

            For i = 0 To c.Count - 1
                Matches = False
                For j = 0 To ElementType.Length - 1
                    If c(i).ElementType = ElementType(j) Then
                        Matches = True
                        Exit For
                    End If
                Next
                If Matches Then Result.c.Add(c(i))
            Next
            Return Result
        End Get
    End Property

    Public Sub RemoveElementType(ByVal ElementType As Constants.CurveType)
        ' Walking backwards means RemoveAt never shifts an element that is still to be checked.
        For i As Integer = c.Count - 1 To 0 Step -1
            If c(i).ElementType = ElementType Then
                c.RemoveAt(i)
            End If
        Next
    End Sub

    Public Overridable Overloads ReadOnly Property PitchAngleAbove(ByVal Pitch As Integer) As PerformanceElement
        Get
            ' Returns the first element in list order whose pitch is at or above Pitch, which is
            ' the nearest one only while the collection is in ascending pitch. If none qualifies,
            ' the getter ends without Return and yields Nothing.
            For i As Integer = 0 To c.Count - 1
                If c(i).PitchAngle1 >= Pitch Then
                    Return c(i)
                End If
            Next
        End Get
    End Property

    'If the PitchAngle may be less or greater than any existing one it will return the correct element
    Public Overridable Overloads ReadOnly Property ManagePitchAngle(ByVal PitchAngle As Double, ByVal ElementType As Constants.CurveType) As PerformanceElement
        Get
            Dim ne As PerformanceElement

            ' Elements at the same pitch with another type are passed over, so an existing element
            ' of this pitch and type is returned, and a new one is inserted after them, in front of
            ' the first higher pitch.
            For i As Integer = 0 To c.Count - 1
                ' Take pitches 10 and 20, both of type Test. Asking for 15 as Test inserts before
                ' 20 at index 1. Asking for 20 as Interpolated passes over the 20 element, reaches
                ' the end and appends. Reading this property can therefore change the collection.
                If c(i).PitchAngle1 > PitchAngle Or (c(i).PitchAngle1 = PitchAngle And c(i).ElementType = ElementType) Then
                    If c(i).PitchAngle1 = PitchAngle And c(i).ElementType = ElementType Then
                        ne = c.Item(i)
                    Else
                        ne = New PerformanceElement(PitchAngle)
                        ne.ElementType = ElementType
                        c.Insert(i, ne)
                    End If
                    Return ne
                End If
            Next

            ne = New PerformanceElement(PitchAngle)
            ne.ElementType = ElementType
            c.Add(ne)
            Return ne
        End Get
    End Property

End Class

<Serializable()> _
Public Class PerformanceElementCollection
    Inherits CollectionBase

    Public Sub Add(ByVal _PerformanceElement As PerformanceElement)
        ' List.Add returns the position of the new item, which becomes the element's Index.
        _PerformanceElement.Index = MyBase.List.Add(_PerformanceElement)
    End Sub

    Public Sub Insert(ByVal Index As Integer, ByVal _PerformanceElement As PerformanceElement)
        ' Index is set to the slot inserted into; elements shifted up by the insert keep their
        ' earlier Index values.
        _PerformanceElement.Index = Index
        Me.List.Insert(Index, _PerformanceElement)
    End Sub

    Public Sub Remove(ByVal _PerformanceElement As PerformanceElement)
        MyBase.List.Remove(_PerformanceElement)
    End Sub

    Public Overridable Overloads Default ReadOnly Property Item(ByVal index As Integer) As PerformanceElement
        Get
            Return CType(MyBase.List(index), PerformanceElement)
        End Get
    End Property
End Class
