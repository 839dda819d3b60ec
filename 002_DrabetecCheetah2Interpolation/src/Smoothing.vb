' Builds the smoothed curve XYZ of a PerformanceVector from its measured points TestXYZ, with one
' shared method per smoothing kind. Each method works on a clone of TestXYZ, takes the X range
' from General.MinXYZ and General.MaxXYZ, and fills XYZ with sample points. It then records the
' method used in SmoothingMethod, and it either resets Polynomial or, for regression, fills it
' with the coefficients. When ExtrapolateToZeroY is set and the smallest point has Y above zero,
' the upper X bound is raised by 5 percent.
Imports Drabetec.Cheetah2.Constants

Public Class Smoothing

    Public Shared Sub None(ByVal PerformanceVector As PerformanceVector)
        With PerformanceVector
            ' XYZ gets a copy of TestXYZ. A smoothing method or polynomial stored by an earlier call
            ' is cleared.
            .XYZ = .TestXYZ.Clone
            .SmoothingMethod = SmoothingMethod.None
            ' ReDim to (0) leaves a one-element array holding a default value, not an empty array.
            ReDim .Polynomial(0) 'Polynom löschen
        End With
    End Sub

    Public Shared Sub Linear(ByVal PerformanceVector As PerformanceVector, ByVal Resolution As Integer)
        With PerformanceVector
            'ermittle Kleinste und Größte XYZ-Werte
            Dim Smallest, Biggest As General.XYZ
            Dim XYZSort() As General.XYZ = .TestXYZ.Clone
            ' Only the clone is sorted, so TestXYZ keeps its stored order.
            General.QuickSortXYZ(XYZSort, 0, -1)
            Smallest = General.MinXYZ(XYZSort)
            Biggest = General.MaxXYZ(XYZSort)
            If .ExtrapolateToZeroY = True Then
                If Smallest.Y > 0 Then
                    ' Example: a largest X of 200 becomes 210, so the samples reach past the last
                    ' measured point.
                    Biggest.X *= 1.05
                End If
            End If

            Dim StepWidth As Double    'Errechnete Schrittweite
            ' Example: with Smallest.X 0, Biggest.X 210 and Resolution 8, StepWidth is 30 and the
            ' samples fall at 0, 30, ... 210, so both ends of the range are included.
            StepWidth = (Biggest.X - Smallest.X) / (Resolution - 1)

            ReDim .XYZ(0 To (Resolution - 1))
            For i As Integer = 0 To (Resolution - 1)
                ' Each sample's X and Y come from InterpolateVectorY on the sorted points.
                .XYZ(i) = Interpolation.InterpolateVectorY(XYZSort, (StepWidth * i) + Smallest.X) 'Durch Interpolieren und der berechneten Schrittweite die XYZ-Werte errechnen.
            Next

            .SmoothingMethod = SmoothingMethod.Linear 'Glättungsmethode speichern
            ReDim .Polynomial(0) 'Polynom löschen
        End With
    End Sub

    Public Shared Sub Polynomial(ByVal PerformanceVector As PerformanceVector, ByVal Degree As Integer, ByVal Resolution As Integer)
        With PerformanceVector
            'ermittle Kleinste und Größte XYZ-Werte
            Dim Smallest, Biggest As General.XYZ
            ' Unlike the other methods, this copy is not sorted, so the points reach the
            ' regression in TestXYZ order.
            Dim XYZSort() As General.XYZ = .TestXYZ.Clone
            Smallest = General.MinXYZ(XYZSort)
            Biggest = General.MaxXYZ(XYZSort)
            If .ExtrapolateToZeroY = True Then
                If Smallest.Y > 0 Then
                    Biggest.X *= 1.05
                End If
            End If

            Dim StepWidth As Double    'Errechnete Schrittweite
            StepWidth = (Biggest.X - Smallest.X) / (Resolution - 1)

            Dim Regression As New Polynomial  'Neues Polynom erzeugen
            Regression.Degree = Degree
            For i As Integer = 0 To XYZSort.Length - 1
                ' Every measured point goes into the fit, whatever the Resolution.
                Regression.XYAdd(XYZSort(i).X, XYZSort(i).Y)
            Next

            'Polynomiale Werte errechnen (Vektorkurve erzeugen)
            ReDim .XYZ(0 To (Resolution - 1))
            For i As Integer = 0 To (Resolution - 1)
                .XYZ(i).X = (StepWidth * i) + Smallest.X
                ' X is placed on the same even grid as in Linear, and Y is read from the fitted
                ' polynomial.
                .XYZ(i).Y = Regression.RegVal(.XYZ(i).X)
            Next

            .SmoothingMethod = SmoothingMethod.Polynomial
            ReDim .Polynomial(0 To (Regression.Degree - 1))
            For j As Integer = 0 To Regression.Degree - 1
                ' The coefficients are copied in reverse index order. Example: with Degree 3,
                ' Polynomial(0) = Regression(2), Polynomial(1) = Regression(1) and Polynomial(2) =
                ' Regression(0).
                .Polynomial(j) = Regression(Regression.Degree - 1 - j)
            Next
        End With
    End Sub

    Public Shared Sub Bezier(ByVal PerformanceVector As PerformanceVector, ByVal Resolution As Integer)
        With PerformanceVector
            'ermittle Kleinste und Größte XYZ-Werte
            Dim Smallest, Biggest As General.XYZ
            Dim XYZSort() As General.XYZ = .TestXYZ.Clone
            General.QuickSortXYZ(XYZSort, 0, -1)
            Smallest = General.MinXYZ(XYZSort)
            Biggest = General.MaxXYZ(XYZSort)
            If .ExtrapolateToZeroY = True Then
                If Smallest.Y > 0 Then
                    Biggest.X *= 1.05
                End If
            End If

            Dim Bez As New Bezier
            ' Every sorted measured point becomes a control point, in ascending sort order.
            ReDim Bez.XPoints(0 To (XYZSort.Length - 1))
            ReDim Bez.YPoints(0 To (XYZSort.Length - 1))
            For i As Integer = 0 To XYZSort.Length - 1
                Bez.XPoints(i) = XYZSort(i).X
                Bez.YPoints(i) = XYZSort(i).Y
            Next
            ' Resolution goes to the Bezier calculation, which produces the curve points itself;
            ' no StepWidth grid is used here.
            Bez.Calculate(Resolution)

            ' XYZ takes its length from BezierCurve, so it need not equal Resolution.
            ReDim .XYZ(0 To (Bez.BezierCurve.Length - 1))
            For i As Integer = 0 To (Bez.BezierCurve.Length - 1)
                .XYZ(i).X = Bez.BezierCurve(i).x
                .XYZ(i).Y = Bez.BezierCurve(i).y
            Next

            .SmoothingMethod = SmoothingMethod.Bezier 'Glättungsmethode speichern
            ReDim .Polynomial(0) 'Polynom löschen
        End With
    End Sub

    Public Shared Sub CubicSpline(ByVal PerformanceVector As PerformanceVector, ByVal Resolution As Integer)
        With PerformanceVector
            'ermittle Kleinste und Größte XYZ-Werte
            Dim Smallest, Biggest As General.XYZ
            Dim XYZSort() As General.XYZ = .TestXYZ.Clone
            General.QuickSortXYZ(XYZSort, 0, -1)
            Smallest = General.MinXYZ(XYZSort)
            Biggest = General.MaxXYZ(XYZSort)
            If .ExtrapolateToZeroY = True Then
                If Smallest.Y > 0 Then
                    Biggest.X *= 1.05
                End If
            End If

            Dim StepWidth As Double    'Errechnete Schrittweite
            StepWidth = (Biggest.X - Smallest.X) / (Resolution - 1)
            ' Both arrays hold one entry per measured point, because the upper bound Length - 1
            ' gives Length elements.
            Dim XArr(XYZSort.Length - 1), YArr(XYZSort.Length - 1) As Double
            For i As Integer = 0 To XYZSort.Length - 1
                XArr(i) = XYZSort(i).X
                YArr(i) = XYZSort(i).Y
            Next
            ' The spline is built once from the sorted points and then read at each sample X.
            Dim Sp As New CubicSpline(XArr, YArr)

            ReDim .XYZ(0 To (Resolution - 1))
            For i As Integer = 0 To (Resolution - 1)
                .XYZ(i).X = (StepWidth * i) + Smallest.X
                ' Y is taken from the spline at each evenly spaced X.
                .XYZ(i).Y = Sp.getValue(.XYZ(i).X)
            Next

            .SmoothingMethod = SmoothingMethod.CubicSpline
            ReDim .Polynomial(0) 'Polynom löschen
        End With
    End Sub

End Class
