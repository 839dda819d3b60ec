''' <summary>
''' A motor that can drive a fan. RatedPower is held in the power unit of the fan's selection;
''' Hertz is the supply frequency it runs at for the fan's speed (RatedHertz unless an inverter
''' drives it). Index is its position in the fan's Motors.
''' </summary>
<Serializable()> _
Public Class Motor
    Public Description As String
    Public Enclosure As String
    Public RatedPower As Double
    Public RatedSpeed As Double
    Public RatedHertz As Double
    Public Hertz As Double
    Public Poles As Integer
    Public Phase As Integer
    Public MaximumVoltage As Double
    Public Index As Integer
End Class

''' <summary>
''' The motors found for a fan, best suited first, and the one chosen (ActiveMotor, kept as its
''' position so that a copy or a saved project points into its own list).
''' </summary>
<Serializable()> _
Public Class MotorCollection
    Private Items As New List(Of Motor)
    Private Active As Integer = -1

    Public Property ActiveMotor() As Motor
        Get
            If Active < 0 Then Return Nothing
            Return Items(Active)
        End Get
        Set(ByVal value As Motor)
            Active = If(value Is Nothing, -1, Items.IndexOf(value))
        End Set
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return Items.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Motor
        Get
            Return Items(Index)
        End Get
    End Property

    Friend Sub Add(ByVal Motor As Motor)
        Motor.Index = Items.Count
        Items.Add(Motor)
    End Sub

    Friend Sub Clear()
        Items.Clear()
        Active = -1
    End Sub
End Class
