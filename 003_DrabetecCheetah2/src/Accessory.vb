''' <summary>
''' An accessory fitted to a fan. Tag is its fAccessoryId.
''' </summary>
<Serializable()> _
Public Class Accessory
    Public Tag As Integer
    Public Description As String
    Public Quantity As Integer
    Public Price As Double
End Class

''' <summary>
''' The accessories of a fan: the list itself (Accessories) and an indexer over it.
''' </summary>
<Serializable()> _
Public Class AccessoryCollection
    Public Accessories As New List(Of Accessory)

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Accessory
        Get
            Return Accessories(Index)
        End Get
    End Property
End Class
