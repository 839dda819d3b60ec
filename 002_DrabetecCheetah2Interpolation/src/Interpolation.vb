Public Class Interpolation

    ''' <summary>
    ''' Y and Z at X, linear between the two points around X. The points must be sorted by X
    ''' ascending; beyond the first or last point the end segment is extended.
    ''' </summary>
    Public Shared Function InterpolateVectorY(ByVal Points() As General.XYZ, ByVal X As Double) As General.XYZ
        Dim Result As New General.XYZ(X)
        If Points.Length = 1 Then
            Result.Y = Points(0).Y : Result.Z = Points(0).Z
            Return Result
        End If
        Dim i As Integer = 1
        Do While i < Points.Length - 1 AndAlso Points(i).X < X
            i += 1
        Loop
        Dim P1 As General.XYZ = Points(i - 1), P2 As General.XYZ = Points(i)
        If P2.X = P1.X Then
            Result.Y = P1.Y : Result.Z = P1.Z
        Else
            Dim t As Double = (X - P1.X) / (P2.X - P1.X)
            Result.Y = P1.Y + t * (P2.Y - P1.Y)
            Result.Z = P1.Z + t * (P2.Z - P1.Z)
        End If
        Return Result
    End Function

End Class
