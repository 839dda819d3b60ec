Namespace ObreNix

    ''' <summary>
    ''' A quotation: the customer's details and the fans (with their accessories) it holds.
    ''' </summary>
    <Serializable()> _
    Public Class Project
        Public Fans As New List(Of Fan)
        Public Name As String
        Public QuoteNumber As String
        Public ProjectDate As String
        Public Notes As String
        Public Contact As String
        Public Company As String
        Public Address As String
        Public Telephone As String
    End Class

End Namespace
