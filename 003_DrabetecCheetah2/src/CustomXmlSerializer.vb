Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml

''' <summary>
''' Saves an object graph of the engine (a Project with its fans, their curves, selections,
''' motors, accessories and user fields) to an XML file and reads it back whole. Every field of
''' the serializable engine classes is written, the derived fan types by name.
''' </summary>
Public Class CustomXmlSerializer

    Private Shared ReadOnly KnownTypes() As Type = {GetType(ObreNix.ObreNixFan), GetType(Interpolation.PerformanceElement)}

    Private Shared Function Serializer(ByVal Graph As Object) As DataContractSerializer
        Return New DataContractSerializer(Graph.GetType(), KnownTypes)
    End Function

    ''' <summary>Writes Graph to FileName, indented when Indent is set.</summary>
    Public Sub WriteFile(ByVal Graph As Object, ByVal FileName As String, ByVal Indent As Boolean)
        Using Writer As XmlWriter = XmlWriter.Create(FileName, New XmlWriterSettings With {.Indent = Indent})
            Serializer(Graph).WriteObject(Writer, Graph)
        End Using
    End Sub

    ''' <summary>Reads from FileName an object of Graph's type and returns it.</summary>
    Public Function ReadXml(ByVal FileName As String, ByVal Graph As Object) As Object
        Using Reader As XmlReader = XmlReader.Create(FileName)
            Return Serializer(Graph).ReadObject(Reader)
        End Using
    End Function

    ''' <summary>A deep copy of Graph through the same format.</summary>
    Friend Shared Function Copy(ByVal Graph As Object) As Object
        Using Stream As New MemoryStream
            Serializer(Graph).WriteObject(Stream, Graph)
            Stream.Position = 0
            Return Serializer(Graph).ReadObject(Stream)
        End Using
    End Function

End Class
