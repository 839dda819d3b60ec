''' <summary>
''' Helpers of the engine: fan copies here, charts in Charting.
''' </summary>
Partial Public Class Tools

    ''' <summary>
    ''' A deep copy of the fan (curves, selection, spectrum, motors, accessories and user fields),
    ''' made through the project file format, so nothing is shared with the original.
    ''' </summary>
    Public Shared Function CloneFan(ByVal Fan As Fan) As Fan
        Return CType(CustomXmlSerializer.Copy(Fan), Fan)
    End Function

End Class
