''' <summary>
''' Shared, application-wide company details. Apart from SoftwareId, the fields stay Nothing or
''' False until Reset or PopulateCompanyInfo runs.
''' </summary>
Public Class clsGlobal

    Public Shared SoftwareId As String = "obrenix"
    Public Shared CompanyName As String
    Public Shared Address As String
    Public Shared Telephone As String
    Public Shared Fax As String
    Public Shared Email As String
    Public Shared Copyright As String
    Public Shared Image As Image
    Public Shared AllowPricing As Boolean
    Public Shared Currency As String


    Public Shared Sub PopulateCompanyInfo(ByVal licence As LicenceFile)
        ' Reset first so any key missing from the licence keeps its default rather than a value
        ' from a licence loaded earlier.
        Reset()
        If (Not licence("CompanyName") Is Nothing) Then CompanyName = licence("CompanyName").AsString(Nothing)
        If (Not licence("Address") Is Nothing) Then Address = licence("Address").AsString(Nothing)
        If (Not licence("Telephone") Is Nothing) Then Telephone = licence("Telephone").AsString(Nothing)
        If (Not licence("Fax") Is Nothing) Then Fax = licence("Fax").AsString(Nothing)
        If (Not licence("Email") Is Nothing) Then Email = licence("Email").AsString(Nothing)
        If (Not licence("CopyrightText") Is Nothing) Then Copyright = licence("CopyrightText").AsString(Nothing)
        If (Not licence("AllowPricing") Is Nothing) Then AllowPricing = licence("AllowPricing").AsBoolean(False)
        ' Currency is read only when pricing is allowed. Otherwise it keeps the Reset default of
        ' "€".
        If (AllowPricing = True) Then
            If (Not licence("Currency") Is Nothing) Then Currency = licence("Currency").AsString(Nothing)
        End If
    End Sub

    Public Shared Sub Reset()
        CompanyName = "ObreNix"
        Address = "1, Sample Street 00000 SAMPLETOWN"
        Telephone = "+00(0)0 00 00 00 00"
        Fax = "+00(0)0 00 00 00 01"
        Email = "info@company.example"
        Copyright = "Copyright © ObreNix 2010."
        AllowPricing = False
        Currency = "€"
    End Sub

    ' clsGlobal.ConvertLineBreaks
    ' Detects the type of line-break used and replaces it with the other type
    Public Shared Function ConvertLineBreaks(ByVal text As String) As String
        ' If we're using html style, convert to plain text style to display in windows forms apps
        If text.Contains("<br />") Then Return text.Replace("<br />", vbCrLf)
        ' If we're using plain text windows style, convert to text for writing to html files
        Return text.Replace(vbCrLf, "<br />")
    End Function
End Class
