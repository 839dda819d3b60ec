''' <summary>
''' Least-squares polynomial regression. Degree is the number of coefficients: the fitted
''' polynomial is Item(0) + Item(1) * x + ... + Item(Degree - 1) * x ^ (Degree - 1).
''' </summary>
Public Class Polynomial
    ''' <summary>
    ''' The default of 2 coefficients fits a straight line.
    ''' </summary>
    Private _Degree As Integer = 2
    Private XValues As New List(Of Double), YValues As New List(Of Double)
    Private Coefficients() As Double

    Public Property Degree() As Integer
        Get
            Return _Degree
        End Get
        Set(ByVal value As Integer)
            _Degree = value
            ' Setting Coefficients to Nothing marks the fit as stale, so the next Item or RegVal
            ' call re-solves it with the new degree.
            Coefficients = Nothing
        End Set
    End Property

    Public Sub XYAdd(ByVal X As Double, ByVal Y As Double)
        XValues.Add(X)
        YValues.Add(Y)
        Coefficients = Nothing
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Double
        Get
            If Coefficients Is Nothing Then Solve()
            Return Coefficients(Index)
        End Get
    End Property

    Public Function RegVal(ByVal X As Double) As Double
        If Coefficients Is Nothing Then Solve()
        Dim Result As Double = 0
        ' This uses Horner's scheme from the highest coefficient down; for coefficients 1, 2, 3 at
        ' X = 2 it gives (3·2 + 2)·2 + 1 = 17.
        For k As Integer = _Degree - 1 To 0 Step -1
            Result = Result * X + Coefficients(k)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Solves the normal equations by Gaussian elimination with partial pivoting.
    ''' </summary>
    Private Sub Solve()
        Dim n As Integer = _Degree
        ' The augmented normal matrix has n rows and n + 1 columns: M(r, c) is the sum of x^(r+c)
        ' and the last column is the sum of y·x^r.
        Dim M(n - 1, n) As Double
        For p As Integer = 0 To XValues.Count - 1
            For r As Integer = 0 To n - 1
                For c As Integer = 0 To n - 1
                    M(r, c) += XValues(p) ^ (r + c)
                Next
                M(r, n) += YValues(p) * XValues(p) ^ r
            Next
        Next
        For c As Integer = 0 To n - 1
            Dim Pivot As Integer = c
            For r As Integer = c + 1 To n - 1
                If Math.Abs(M(r, c)) > Math.Abs(M(Pivot, c)) Then Pivot = r
            Next
            For k As Integer = 0 To n
                Dim Swap As Double = M(c, k) : M(c, k) = M(Pivot, k) : M(Pivot, k) = Swap
            Next
            ' An all-zero pivot column is skipped, which happens with no points or fewer distinct
            ' X values than Degree.
            If M(c, c) = 0 Then Continue For
            ' Rows both above and below the pivot are eliminated, so the matrix ends up diagonal.
            For r As Integer = 0 To n - 1
                If r <> c Then
                    Dim f As Double = M(r, c) / M(c, c)
                    For k As Integer = c To n
                        M(r, k) -= f * M(c, k)
                    Next
                End If
            Next
        Next
        ReDim Coefficients(n - 1)
        For r As Integer = 0 To n - 1
            ' A zero diagonal leaves that coefficient at 0.
            If M(r, r) <> 0 Then Coefficients(r) = M(r, n) / M(r, r)
        Next
    End Sub
End Class
