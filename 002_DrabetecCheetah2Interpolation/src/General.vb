Public Class General
    Structure XYZ
        Dim X, Y, Z As Double
        Sub New(ByVal _X As Double, Optional ByVal _Y As Double = 0, Optional ByVal _Z As Double = 0)
            X = _X : Y = _Y : Z = _Z
        End Sub
    End Structure

    ''' <summary>
    ''' The minimum is taken per component, so X, Y and Z can come from different points. An empty
    ''' array returns Double.MaxValue in all three.
    ''' </summary>
    Public Shared Function MinXYZ(ByVal XYZ() As XYZ) As XYZ
        Dim mp As XYZ
        mp.X = Double.MaxValue
        mp.Y = Double.MaxValue
        mp.Z = Double.MaxValue

        For i As Integer = 0 To XYZ.Length - 1
            If XYZ(i).X < mp.X Then mp.X = XYZ(i).X
            If XYZ(i).Y < mp.Y Then mp.Y = XYZ(i).Y
            If XYZ(i).Z < mp.Z Then mp.Z = XYZ(i).Z
        Next
        Return mp
    End Function
    ''' <summary>
    ''' The maximum is taken per component, so X, Y and Z can come from different points. An empty
    ''' array returns Double.MinValue in all three.
    ''' </summary>
    Public Shared Function MaxXYZ(ByVal XYZ() As XYZ) As XYZ
        Dim mp As XYZ
        mp.X = Double.MinValue
        mp.Y = Double.MinValue
        mp.Z = Double.MinValue

        For i As Integer = 0 To XYZ.Length - 1
            If XYZ(i).X > mp.X Then mp.X = XYZ(i).X
            If XYZ(i).Y > mp.Y Then mp.Y = XYZ(i).Y
            If XYZ(i).Z > mp.Z Then mp.Z = XYZ(i).Z
        Next
        Return mp
    End Function

    ''' <summary>
    ''' Returns the whole point with the largest Y, and the first one on ties. An empty array
    ''' returns X = 0, Z = 0, Y = Double.MinValue.
    ''' </summary>
    Public Shared Function MaxY(ByVal XYZ() As XYZ) As XYZ
        Dim mp As New XYZ
        mp.Y = Double.MinValue
        For i As Integer = 0 To XYZ.Length - 1
            If XYZ(i).Y > mp.Y Then mp.Y = XYZ(i).Y : mp.X = XYZ(i).X : mp.Z = XYZ(i).Z
        Next
        Return mp
    End Function

    ''' <summary>
    ''' Sorts in place by X ascending, and Y and Z move with their X. The order among equal X values
    ''' is not kept.
    ''' </summary>
    Public Shared Sub QuickSortXYZ(ByVal XYZ() As XYZ, _
                             Optional min As Integer = 0, _
                             Optional max As Integer = -1)

        ' If max is -1, sort to the end of the array.
        If max = -1 Then max = XYZ.Length - 1

        Dim rnd As System.Random = New System.Random(Now().Millisecond)

        If min < max Then

            ' Pick a random pivot and exchange with XYZ(min).
            Dim pivot_i As Integer = rnd.Next(min, max + 1)
            Dim pivot_value As XYZ = XYZ(pivot_i)
            ' XYZ(min) now acts as a hole. Each partition step fills the hole and opens a new one
            ' on the other side.
            XYZ(pivot_i) = XYZ(min)

            ' Partition. Start with pointers at the array ends.
            Dim ptr As Integer = min
            Dim lo_ptr As Integer = max

            Do
                ' Move the top pointer to the left until 
                ' it points at an item less than the pivot (or it hits ptr).
                Do While (XYZ(lo_ptr).X >= pivot_value.X) And (lo_ptr > ptr)
                    lo_ptr = lo_ptr - 1
                Loop

                ' If the pointers have not met, move
                ' the low value to the bottom.
                If lo_ptr <= ptr Then
                    ' The pointers have met, so the pivot goes into the hole, and ptr is its final
                    ' index.
                    XYZ(ptr) = pivot_value
                    Exit Do
                Else
                    XYZ(ptr) = XYZ(lo_ptr)
                End If

                ' Move the bottom pointer to the right until 
                ' it points at an item greater than the pivot 
                ' (or it hits ptr).
                ptr = ptr + 1
                Do While (XYZ(ptr).X < pivot_value.X) And (ptr < lo_ptr)
                    ptr = ptr + 1
                Loop

                ' If the pointers have not met, move
                ' the high value to the top.
                If ptr >= lo_ptr Then
                    ' Setting ptr here lets the two recursive calls split around the pivot's final
                    ' position.
                    ptr = lo_ptr
                    XYZ(lo_ptr) = pivot_value
                    Exit Do
                Else
                    XYZ(lo_ptr) = XYZ(ptr)
                End If
            Loop

            ' Recursively sort the two halves. A left half ending at -1 is empty and must not
            ' be passed on, because -1 means the whole array.
            If ptr - 1 > min Then QuickSortXYZ(XYZ, min, ptr - 1)
            QuickSortXYZ(XYZ, ptr + 1, max)
        End If
    End Sub

    ''' <summary>
    ''' X and Z pass through unchanged. Dynamic pressure is 0.6 * (X / area)^2, so X = 12 with an
    ''' area of 2 gives 21.6. A zero area gives Infinity or NaN.
    ''' </summary>
    Public Shared Function ChangePressureType(ByVal SourcePoints As XYZ, ByVal FromType As Constants.PressureType, ByVal ToType As Constants.PressureType, ByVal InletArea As Double, ByVal OutletArea As Double, ByVal AnnulusArea As Double) As XYZ
        Dim DynamicPressure, DynamicPressureAtEnd, DynamicPressureAnnulusAtEnd As Double
        Dim ConvertedPoint As XYZ

        ConvertedPoint.X = SourcePoints.X
        ConvertedPoint.Z = SourcePoints.Z

        DynamicPressure = 0.6 * ((SourcePoints.X / InletArea) ^ 2)
        DynamicPressureAtEnd = 0.6 * ((SourcePoints.X / OutletArea) ^ 2)
        DynamicPressureAnnulusAtEnd = 0.6 * ((SourcePoints.X / AnnulusArea) ^ 2)

        'Testpoint on Delta-p convert to delta-p inlet
        Select Case FromType
            Case Constants.PressureType.Absolute
                ' Adds the outlet dynamic pressure and removes the inlet one. For X = 12, inlet
                ' area 2 and outlet area 3 this gives Y + 9.6 - 21.6.
                ConvertedPoint.Y = SourcePoints.Y + DynamicPressureAtEnd - DynamicPressure

            Case Constants.PressureType.AnnulusBased
                ConvertedPoint.Y = SourcePoints.Y + DynamicPressureAnnulusAtEnd

            Case Constants.PressureType.InletBased
                ConvertedPoint.Y = SourcePoints.Y

        End Select

        Select Case ToType
            Case Constants.PressureType.Absolute

            Case Constants.PressureType.AnnulusBased
                ConvertedPoint.Y = ConvertedPoint.Y

            Case Constants.PressureType.InletBased

        End Select
        Return ConvertedPoint
    End Function

End Class
