Imports System.Text
Imports System.Xml
Imports System.Drawing
Imports System.Security.Cryptography
Imports System.IO
Imports System.Convert

''' <summary>
''' Holds a licence as named string items stored as AES-encrypted XML in Base64 text. Entries whose
''' names start with "_" are moved into the public fields on load and written back on generation.
''' The Is* functions check those fields against the clock, against hashes of environment variables
''' and against an optional server reply.
''' </summary>
Public Class LicenceFile

#Region " Constants "

    ''' <summary>
    ''' GenerateLicenceFile writes this into the "_VERSION" item only when Version is still empty,
    ''' so a loaded licence keeps the version it carried.
    ''' </summary>
    Private Const LicenceFileVersion As String = "2.5"
    ''' <summary>
    ''' ValidateOnline posts the generated validation licence to this endpoint.
    ''' </summary>
    Private Const ValidationServer As String = "http://licencing.example/validation.aspx"

#End Region

#Region " Structures/Classes "

    ''' <summary>
    ''' Wraps one raw string value and converts it on demand; the conversion accessors return their
    ''' FailValue instead of throwing when conversion fails.
    ''' </summary>
    Public Class ItemObject
        Private Item As String

        Public Sub New(ByVal value As String)
            Item = value
        End Sub

        ''' <summary>
        ''' An empty item returns FailValue when a fallback is given; with no fallback it comes back
        ''' as "".
        ''' </summary>
        Public Function AsString(Optional ByVal FailValue As String = Nothing) As String
            Try
                ' A key the licence lacks reads as "", which takes the fallback as the other types do.
                If Item = "" AndAlso FailValue IsNot Nothing Then Return FailValue
                Return Item
            Catch ex As Exception
                Return FailValue
            End Try
        End Function
        ''' <summary>
        ''' CInt applies Visual Basic conversion rules, so "12.6" rounds to 13, while "abc" throws
        ''' and yields FailValue.
        ''' </summary>
        Public Function AsInteger(Optional ByVal FailValue As Integer = 0) As Integer
            Try
                Return CInt(Item)
            Catch ex As Exception
                Return FailValue
            End Try
        End Function
        Public Function AsSingle(Optional ByVal FailValue As Single = 0) As Single
            Try
                Return CSng(Item)
            Catch ex As Exception
                Return FailValue
            End Try
        End Function
        Public Function AsDouble(Optional ByVal FailValue As Double = 0) As Double
            Try
                Return CDbl(Item)
            Catch ex As Exception
                Return FailValue
            End Try
        End Function
        ''' <summary>
        ''' CBool accepts "True"/"False" text and numeric text, where "0" is False and any other
        ''' number is True; GenerateLicenceFile stores Booleans as "True" through implicit
        ''' conversion.
        ''' </summary>
        Public Function AsBoolean(Optional ByVal FailValue As Boolean = False) As Boolean
            Try
                Return CBool(Item)
            Catch ex As Exception
                Return FailValue
            End Try
        End Function
        ''' <summary>
        ''' CDate parses by the current culture, the same rules the implicit Date-to-String
        ''' conversion uses when GenerateLicenceFile stores dates.
        ''' </summary>
        Public Function AsDate(Optional ByVal FailValue As Date = Nothing) As Date
            Try
                Return CDate(Item)
            Catch ex As Exception
                Return FailValue
            End Try
        End Function
        ''' <summary>
        ''' Treats the item as Base64 image bytes; the MemoryStream is not disposed here, since
        ''' Image.FromStream needs its stream open for the image's lifetime.
        ''' </summary>
        Public Function AsImage(Optional ByVal FailValue As Image = Nothing) As Image
            Try
                Return Image.FromStream(New MemoryStream(Convert.FromBase64String(Item)))
            Catch ex As Exception
                Return FailValue
            End Try
        End Function
        ''' <summary>
        ''' Text that is not valid Base64 returns FailValue, which is Nothing by default.
        ''' </summary>
        Public Function AsBinary(Optional ByVal FailValue() As Byte = Nothing) As Byte()
            Try
                Return Convert.FromBase64String(Item)
            Catch ex As Exception
                Return FailValue
            End Try
        End Function

    End Class

#End Region

#Region " Private Members "

    ''' <summary>
    ''' Passphrase given to the constructor; its MD5 forms the AES key and its SHA-1 hex forms
    ''' KeyHash, and the passphrase itself is never written into the licence.
    ''' </summary>
    Private Key As String = String.Empty
    ''' <summary>
    ''' Set on load to whether decryption produced at least one item, counting system items before
    ''' they are removed; IsFileValid returns it.
    ''' </summary>
    Private KeyContainsItems As Boolean = False

#End Region

#Region " Public Members "

    '' Base
    Public KeyHash As String = String.Empty
    ''' <summary>
    ''' Raw Base64 text read from the file or passed in; XMLContents holds its decrypted XML.
    ''' </summary>
    Public Contents As String = String.Empty
    Public XMLContents As String = String.Empty
    '' Banded Items
    Public Items As New Dictionary(Of String, ItemObject)
    '' Unbanded Items
    Public Version As String = String.Empty
    Public ProfileGUID As String = String.Empty
    Public LicenceGUID As String = String.Empty
    Public GeneratedDate As Date = Date.MinValue
    Public ServerValidation As Boolean = False
    Public ServerValidationRequired As Boolean = False
    ''' <summary>
    ''' For Date, Nothing equals Date.MinValue, so the "= Nothing" tests in IsActive, IsExpired and
    ''' GenerateLicenceFile treat these defaults as "not set".
    ''' </summary>
    Public ValidFrom As Date = Date.MinValue
    Public ValidUntil As Date = Date.MinValue
    ''' <summary>
    ''' An empty lock turns off the matching Is*IDValid check; a filled lock must equal the
    ''' 10-character ID computed on the running machine.
    ''' </summary>
    Public UniqueIDLock As String = String.Empty
    Public MachineIDLock As String = String.Empty
    Public UserIDLock As String = String.Empty
    '' Application
    Public FilePath As String = String.Empty
    ''' <summary>
    ''' True only when LoadLicenceFile was given a path that exists; it decides whether
    ''' ResetInitialPermissions runs after loading.
    ''' </summary>
    Public LoadedFromFile As Boolean = False

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' With the default "" the constructor only stores the key and leaves every field at its
    ''' default; otherwise it loads at once.
    ''' </summary>
    Sub New(ByVal DecryptionKey As String, Optional ByVal LicenceFile As String = "")
        Key = DecryptionKey
        If LicenceFile IsNot String.Empty Then
            LoadLicenceFile(LicenceFile)
        End If
    End Sub

    ''' <summary>
    ''' Accepts either a file path or the encrypted text itself: an existing path is read, and
    ''' anything else is decrypted as given.
    ''' </summary>
    Public Sub LoadLicenceFile(ByVal LicenceFile As String)
        Try
            '' Determine if Input is File or String
            If IO.File.Exists(LicenceFile) Then
                Using Reader As New StreamReader(LicenceFile, False)
                    Contents = Reader.ReadToEnd
                    Reader.Close()
                End Using
                LoadedFromFile = True
                FilePath = LicenceFile
            Else
                Contents = LicenceFile
                LoadedFromFile = False
                FilePath = String.Empty
            End If

            '' Build XML
            XMLContents = Decrypt(Contents, Key)

            '' Convert XML to Items
            Items = XMLToItems(XMLContents)

            ' Counted before the "_" entries are removed, so a licence holding only system entries
            ' still counts as containing data.
            KeyContainsItems = (Items.Count > 0)

            '' Generate Unbanded Items
            If Items.ContainsKey("_KEYHASH") Then KeyHash = Items("_KEYHASH").AsString
            If Items.ContainsKey("_VERSION") Then Version = Items("_VERSION").AsString
            If Items.ContainsKey("_PROFILE") Then ProfileGUID = Items("_PROFILE").AsString
            If Items.ContainsKey("_GUID") Then LicenceGUID = Items("_GUID").AsString
            ' A missing or unparsable date leaves Date.MinValue, which the checks read as no
            ' limit.
            If Items.ContainsKey("_DATE") Then GeneratedDate = Items("_DATE").AsDate(Date.MinValue)
            If Items.ContainsKey("_SERVERVALIDATION") Then ServerValidation = Items("_SERVERVALIDATION").AsBoolean
            If Items.ContainsKey("_SERVERVALIDATIONREQUIRED") Then ServerValidationRequired = Items("_SERVERVALIDATIONREQUIRED").AsBoolean
            If Items.ContainsKey("_VALIDFROM") Then ValidFrom = Items("_VALIDFROM").AsDate(Date.MinValue)
            If Items.ContainsKey("_VALIDUNTIL") Then ValidUntil = Items("_VALIDUNTIL").AsDate(Date.MinValue)
            If Items.ContainsKey("_UNIQUEID") Then UniqueIDLock = Items("_UNIQUEID").AsString
            If Items.ContainsKey("_MACHINEID") Then MachineIDLock = Items("_MACHINEID").AsString
            If Items.ContainsKey("_USERID") Then UserIDLock = Items("_USERID").AsString

            '' Remove System Items
            For Each ItemKey As String In Items.Keys.Reverse
                If ItemKey.StartsWith("_") = True Then
                    Items.Remove(ItemKey)
                End If
            Next


        Catch ex As Exception
            '' Reset Object
            Items = New Dictionary(Of String, ItemObject)
        End Try

        ' Forms get ResetInitialPermissions only for a licence read from disk, while
        ' ResetPermissions runs after every load, including failed ones.
        If LoadedFromFile Then
            ResetInitialPermissions()
        End If

        ResetPermissions()

    End Sub

    ''' <summary>
    ''' Builds the encrypted licence from Items plus the public fields. Empty system fields are
    ''' filled first: KeyHash from the SHA-1 hex of the key, Version from LicenceFileVersion, an
    ''' empty profile GUID, a new licence GUID and the current time.
    ''' </summary>
    Public Function GenerateLicenceFile() As String

        '' Setup Hash
        If String.IsNullOrEmpty(KeyHash) Then KeyHash = HashWithSHA1(Key, True)
        '' Setup Version
        If String.IsNullOrEmpty(Version) Then Version = LicenceFileVersion
        '' Setup Profile
        If String.IsNullOrEmpty(ProfileGUID) Then ProfileGUID = Guid.Empty.ToString
        '' Setup GUID
        If String.IsNullOrEmpty(LicenceGUID) Then LicenceGUID = Guid.NewGuid.ToString
        '' Setup Date
        If GeneratedDate = Nothing Then GeneratedDate = Now

        '' Add Unbanded Items
        Items.Add("_KEYHASH", New ItemObject(KeyHash))
        ' Items.Add throws ArgumentException on an existing key, so Items must hold no "_" entries
        ' on entry; the system entries added here stay in Items after returning.
        Items.Add("_VERSION", New ItemObject(Version))
        Items.Add("_PROFILE", New ItemObject(ProfileGUID))
        Items.Add("_GUID", New ItemObject(LicenceGUID))
        Items.Add("_DATE", New ItemObject(GeneratedDate))
        ' Optional entries are written only when set, so an unset Boolean, date or lock produces
        ' no element at all.
        If ServerValidation Then Items.Add("_SERVERVALIDATION", New ItemObject(ServerValidation))
        If ServerValidationRequired Then Items.Add("_SERVERVALIDATIONREQUIRED", New ItemObject(ServerValidationRequired))
        If ValidFrom <> Nothing Then Items.Add("_VALIDFROM", New ItemObject(ValidFrom))
        If ValidUntil <> Nothing Then Items.Add("_VALIDUNTIL", New ItemObject(ValidUntil))
        If UniqueIDLock <> String.Empty Then Items.Add("_UNIQUEID", New ItemObject(UniqueIDLock))
        If MachineIDLock <> String.Empty Then Items.Add("_MACHINEID", New ItemObject(MachineIDLock))
        If UserIDLock <> String.Empty Then Items.Add("_USERID", New ItemObject(UserIDLock))

        '' Encrypt XML
        Return Encrypt(ItemsToXML(Items), Key)

    End Function

    ''' <summary>
    ''' lic("Name") returns the stored item, or a fresh empty ItemObject for an unknown name, so the
    ''' conversion accessors then return their fallbacks. Setting adds or replaces the entry.
    ''' </summary>
    Default Property Item(ByVal key As String) As ItemObject
        Get
            Try
                Return Items(key)
            Catch ex As Exception
                Return New ItemObject("")
            End Try
        End Get
        Set(ByVal value As ItemObject)
            Items(key) = value
        End Set
    End Property

    ''' <summary>
    ''' True when the last successful decryption yielded at least one item.
    ''' </summary>
    Function IsFileValid() As Boolean

        '' Determine if file loaded contained any valid data
        Return KeyContainsItems

    End Function

    ''' <summary>
    ''' And, unlike AndAlso, evaluates every check, so IsValidatedOnline and its network request run
    ''' even after an earlier check has failed.
    ''' </summary>
    Function IsValid() As Boolean

        '' Run all Checks
        If IsFileValid() And _
           IsActive() And _
           Not IsExpired() And _
           IsMachineIDValid() And _
           IsUserIDValid() And _
           IsUniqueIDValid() And _
           IsValidatedOnline() Then

            Return True
        End If

        Return False

    End Function

    Function IsActive() As Boolean

        ' An unset ValidFrom means active at once; otherwise the licence is active from that
        ' instant, compared against local Now.
        If ValidFrom = Nothing Then Return True

        '' Determine if file is already active
        If ValidFrom <= Now Then
            Return True
        Else
            Return False
        End If

    End Function

    Function IsExpired() As Boolean

        ' The licence is expired from the ValidUntil instant onward, so ValidUntil equal to Now
        ' already counts as expired.
        If ValidUntil = Nothing Then Return False

        '' Determine if file has expired
        If ValidUntil > Now Then
            Return False
        Else
            Return True
        End If

    End Function

    Function IsMachineIDValid() As Boolean

        ' The lock must hold exactly the 10-character MachineID string; any change in the hashed
        ' environment variables makes this check fail.
        If MachineIDLock = String.Empty Then Return True

        '' Determine if MachineID is allowed
        If MachineIDLock = Me.MachineID Then
            Return True
        Else
            Return False
        End If

    End Function

    Function IsUserIDValid() As Boolean

        ' UserID uses only user name, domain and home path, so another machine with the same three
        ' values passes.
        If UserIDLock = String.Empty Then Return True

        '' Determine if UserID is allowed
        If UserIDLock = Me.UserID Then
            Return True
        Else
            Return False
        End If

    End Function

    Function IsUniqueIDValid() As Boolean

        ' UniqueID covers both the machine and the user variables, so this lock passes only where
        ' both sets match.
        If UniqueIDLock = String.Empty Then Return True

        '' Determine if UniqueID is allowed
        If UniqueIDLock = Me.UniqueID Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns True without any network call unless ServerValidation is set; otherwise
    ''' ValidateOnline decides, including its fallback when offline.
    ''' </summary>
    Function IsValidatedOnline() As Boolean

        '' Determine if ServerValidation is required
        If ServerValidation = False Then Return True

        If ValidateOnline() Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#Region " Validation "

    ''' <summary>
    ''' Posts a reduced copy of this licence and compares the reply with today's ValidationHash. Any
    ''' exception, including no network, a timeout or a non-OK status, returns the opposite of
    ''' ServerValidationRequired.
    ''' </summary>
    Private Function ValidateOnline() As Boolean

        Try

            '' Determine if Network is Available
            If My.Computer.Network.IsAvailable Then

                '' Connection Objects
                Dim TempLicenceFile As New LicenceFile("VALIDATION-KEY-PLACEHOLDER")
                ' The copy has a fixed key of its own, so the request is encrypted under that key
                ' rather than Key; copying KeyHash and LicenceGUID ties it to the values
                ' ValidationHash uses.
                TempLicenceFile.KeyHash = KeyHash
                TempLicenceFile.Version = Version
                TempLicenceFile.ProfileGUID = ProfileGUID
                TempLicenceFile.LicenceGUID = LicenceGUID
                TempLicenceFile.GeneratedDate = GeneratedDate

                '' Create Temporary Item Set
                For Each ItemKey As String In Items.Keys
                    ' Only items of at most 10 characters are sent, so "Pro" goes but a Base64
                    ' image does not; the ItemObject instances are shared with the copy, not
                    ' duplicated.
                    If Items(ItemKey).AsString.Length <= 10 Then
                        TempLicenceFile.Items.Add(ItemKey, Items.Item(ItemKey))
                    End If
                Next

                '' Add Authentication
                TempLicenceFile.Items.Add("__APPLICATIONNAME", New ItemObject(My.Application.Info.AssemblyName))
                ' These "__" names also start with "_", and GenerateLicenceFile on the copy adds
                ' the single-underscore system entries beside them.
                TempLicenceFile.Items.Add("__APPLICATIONVERSION", New ItemObject(My.Application.Info.Version.ToString))
                TempLicenceFile.Items.Add("__UNIQUEID", New ItemObject(UniqueID))
                TempLicenceFile.Items.Add("__MACHINEID", New ItemObject(MachineID))
                TempLicenceFile.Items.Add("__USERID", New ItemObject(UserID))

                '' Connection Details
                Dim CommandRequest As Net.WebRequest
                CommandRequest = Net.WebRequest.Create(ValidationServer)
                ' Timeout is in milliseconds (10 seconds); when it runs out, a WebException is
                ' thrown and handled by the Catch.
                CommandRequest.Timeout = 10000

                ' In a form-urlencoded body "+" decodes as a space, so Base64 plus signs are sent
                ' as "_PLUS_"; the body is the bare token with no field name.
                Dim CommandData As Byte() = Encoding.UTF8.GetBytes(TempLicenceFile.GenerateLicenceFile.Replace("+", "_PLUS_"))

                CommandRequest.Method = "POST"
                CommandRequest.ContentLength = CommandData.Length
                CommandRequest.ContentType = "application/x-www-form-urlencoded"

                Dim SendStream As Stream = CommandRequest.GetRequestStream
                SendStream.Write(CommandData, 0, CommandData.Length)
                SendStream.Close()

                Dim CommandResponse As Net.WebResponse = CommandRequest.GetResponse
                ' GetResponse already throws for error statuses; this line also rejects other
                ' non-200 codes, such as 204.
                If CType(CommandResponse, Net.HttpWebResponse).StatusCode <> Net.HttpStatusCode.OK Then Throw New Exception("SERVER ERROR")

                Dim Response As String
                Using StreamReader As New StreamReader(CommandResponse.GetResponseStream, True)
                    Response = StreamReader.ReadToEnd
                End Using
                CommandResponse.Close()

                ' Validation passes only when the reply text is exactly the hash, with no extra
                ' whitespace or newline.
                Return (ValidationHash = Response)

            Else
                Throw New Exception("No Network")
            End If

        Catch ex As Exception

            ' A failed or offline validation is tolerated unless the licence sets
            ' ServerValidationRequired.
            If ServerValidationRequired Then
                Return False
            Else
                Return True
            End If

        End Try

    End Function

    ''' <summary>
    ''' SHA-1, in Base64 because asHex is omitted, of the UTC date as yyyyMMdd plus KeyHash,
    ''' LicenceGUID and a fixed suffix; it changes at UTC midnight, so both ends must agree on the
    ''' UTC day.
    ''' </summary>
    Public Function ValidationHash() As String
        Return HashWithSHA1(Date.UtcNow.ToString("yyyyMMdd") & KeyHash & LicenceGUID & "SALT-PLACEHOLDER")
    End Function

#End Region

#Region " Identifiers "

    ''' <summary>
    ''' Joins seven environment variables, where an unset one adds nothing, then keeps the first and
    ''' last five of the 32 MD5 hex digits. For example, "0123456789ABCDEF0123456789ABCDEF" becomes
    ''' "01234BCDEF".
    ''' </summary>
    Public Function MachineID() As String

        '' Collect Environment Variables
        Dim HashFields() As String = {"COMPUTERNAME", _
                                      "PROCESSOR_IDENTIFIER", _
                                      "PROCESSOR_REVISION", _
                                      "NUMBER_OF_PROCESSORS", _
                                      "PROCESSOR_ARCHITEW6432", _
                                      "PROCESSOR_ARCHITECTURE", _
                                      "PROCESSOR_LEVEL"}

        ' Values are joined with no separator, so "AB"+"C" and "A"+"BC" give the same fingerprint.
        Dim Fingerprint As String = ""
        For Count As Integer = 0 To HashFields.Length - 1
            Fingerprint += Environment.GetEnvironmentVariable(HashFields(Count))
        Next

        '' Generate Hash
        Dim Hash As String = Me.Hash(Fingerprint, True)

        '' Shorten
        Return Strings.Left(Hash, 5) & Strings.Right(Hash, 5)

    End Function

    ''' <summary>
    ''' Applies the same hashing and shortening as MachineID to USERNAME, USERDOMAIN and HOMEPATH.
    ''' </summary>
    Public Function UserID() As String

        '' Collect Environment Variables
        Dim HashFields() As String = {"USERNAME", _
                                      "USERDOMAIN", _
                                      "HOMEPATH"}

        Dim Fingerprint As String = ""
        For Count As Integer = 0 To HashFields.Length - 1
            Fingerprint += Environment.GetEnvironmentVariable(HashFields(Count))
        Next

        '' Generate Hash
        Dim Hash As String = Me.Hash(Fingerprint, True)

        '' Shorten
        Return Strings.Left(Hash, 5) & Strings.Right(Hash, 5)

    End Function

    ''' <summary>
    ''' Hashes the MachineID variables followed by the UserID variables into a single 10-character
    ''' ID.
    ''' </summary>
    Public Function UniqueID() As String

        '' Collect Environment Variables
        Dim HashFields() As String = {"COMPUTERNAME", _
                                      "PROCESSOR_IDENTIFIER", _
                                      "PROCESSOR_REVISION", _
                                      "NUMBER_OF_PROCESSORS", _
                                      "PROCESSOR_ARCHITEW6432", _
                                      "PROCESSOR_ARCHITECTURE", _
                                      "PROCESSOR_LEVEL", _
                                      "USERNAME", _
                                      "USERDOMAIN", _
                                      "HOMEPATH"}

        Dim Fingerprint As String = ""
        For Count As Integer = 0 To HashFields.Length - 1
            Fingerprint += Environment.GetEnvironmentVariable(HashFields(Count))
        Next

        '' Generate Hash
        Dim Hash As String = Me.Hash(Fingerprint, True)

        '' Shorten
        Return Strings.Left(Hash, 5) & Strings.Right(Hash, 5)

    End Function

#End Region

#Region " Application "

    ''' <summary>
    ''' Fills KeyHash and LicenceGUID when empty so ValidateOnline can send them, then returns its
    ''' result whatever ServerValidation says. A new GUID stays on the object.
    ''' </summary>
    Public Function ValidateApplication() As Boolean
        '' Setup Hash
        If String.IsNullOrEmpty(KeyHash) Then KeyHash = HashWithSHA1(Key, True)
        '' Setup GUID
        If String.IsNullOrEmpty(LicenceGUID) Then LicenceGUID = Guid.NewGuid.ToString
        Return ValidateOnline()
    End Function

    ''' <summary>
    ''' Through reflection, calls a public method named ResetPermissions, with no arguments, on each
    ''' open form that defines one; forms without it are skipped.
    ''' </summary>
    Public Sub ResetPermissions()
        Dim Frm As Form
        For Each Frm In Application.OpenForms
            Dim FormType As Type = Frm.GetType
            Dim Method = FormType.GetMethod("ResetPermissions")
            If Not Method Is Nothing Then Method.Invoke(Frm, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Makes the same reflection pass for ResetInitialPermissions, which LoadLicenceFile triggers
    ''' only after a file load.
    ''' </summary>
    Public Sub ResetInitialPermissions()
        Dim Frm As Form
        For Each Frm In Application.OpenForms
            Dim FormType As Type = Frm.GetType
            Dim Method = FormType.GetMethod("ResetInitialPermissions")
            If Not Method Is Nothing Then Method.Invoke(Frm, Nothing)
        Next
    End Sub

#End Region

#Region " Encryption "

    ''' <summary>
    ''' Writes a LicenceKey root with one Item element per entry, holding the name as an attribute
    ''' and the value as text. XmlWriter escapes markup characters, so values survive the round trip
    ''' through XMLToItems.
    ''' </summary>
    Private Shared Function ItemsToXML(ByVal aItems As Dictionary(Of String, ItemObject)) As String

        Dim SB As New StringBuilder
        Using XW As XmlWriter = XmlWriter.Create(SB)
            XW.WriteStartDocument()
            XW.WriteStartElement("LicenceKey")

            For Each Item As String In aItems.Keys
                XW.WriteStartElement("Item")
                XW.WriteStartAttribute("name")
                XW.WriteValue(Item)
                XW.WriteEndAttribute()
                XW.WriteValue(aItems(Item).AsString)
                XW.WriteEndElement()
            Next

            XW.WriteEndElement()
            XW.WriteEndDocument()
            XW.Flush()
        End Using

        Return SB.ToString

    End Function

    ''' <summary>
    ''' Reads each child of the root as a name attribute plus inner text; a duplicate name, or a
    ''' child with no name attribute, throws, and LoadLicenceFile catches it.
    ''' </summary>
    Private Shared Function XMLToItems(ByVal xml As String) As Dictionary(Of String, ItemObject)
        Dim newItems As New Dictionary(Of String, ItemObject)

        Dim XD As New XmlDocument
        ' With no resolver, LoadXml does not fetch external entities or DTDs.
        XD.XmlResolver = Nothing
        XD.LoadXml(xml)

        For Each XN As XmlNode In XD.DocumentElement.ChildNodes
            newItems.Add(XN.Attributes.Item("name").Value, New ItemObject(XN.InnerText))
        Next

        Return newItems

    End Function

    ''' <summary>
    ''' The AES key is the UTF-8 bytes of the Base64 MD5 of the passphrase: 16 hash bytes give 24
    ''' Base64 characters, so a 24-byte, 192-bit key. The text is encrypted as UTF-16.
    ''' </summary>
    Private Shared Function Encrypt(ByVal source As String, ByVal EncryptionKey As String) As String

        '' Initialize Objects
        Dim Key As Byte() = Encoding.UTF8.GetBytes(Hash(EncryptionKey))
        Dim Data As Byte() = System.Text.Encoding.Unicode.GetBytes(source)

        '' Create Encryption Object
        Using AES As New AesCryptoServiceProvider()
            AES.Key = Key
            ' ECB uses no IV, so the key alone decrypts the output; Decrypt must set the same mode
            ' and padding.
            AES.Mode = CipherMode.ECB
            AES.Padding = PaddingMode.ISO10126

            '' Assemble Encryption
            Dim Encryptor As ICryptoTransform = AES.CreateEncryptor
            Dim encryptionStream As New MemoryStream

            Dim Encryption As New CryptoStream(encryptionStream, Encryptor, CryptoStreamMode.Write)
            Encryption.Write(Data, 0, Data.Length)
            ' Without FlushFinalBlock the padded last block would never be written, and Decrypt
            ' would fail on the shortened data.
            Encryption.FlushFinalBlock()

            '' Assemble Cipher Text
            Dim CipherText As String = System.Convert.ToBase64String(encryptionStream.ToArray)

            '' Clear Streams
            AES.Clear()
            Encryption.Dispose()
            encryptionStream.Dispose()
            Encryption = Nothing
            encryptionStream = Nothing

            Return CipherText

        End Using

    End Function

    ''' <summary>
    ''' Reverses Encrypt by Base64-decoding, decrypting with the same derived key and settings, then
    ''' decoding UTF-16; a wrong key or damaged text can throw here.
    ''' </summary>
    Private Shared Function Decrypt(ByVal LicenceFile As String, ByVal DecryptionKey As String) As String

        '' Initialize Objects
        Dim Key As Byte() = Encoding.UTF8.GetBytes(Hash(DecryptionKey))
        Dim Data As Byte() = FromBase64String(LicenceFile)

        '' Create Encryption Object
        Using AES As New AesCryptoServiceProvider()
            AES.Key = Key
            AES.Mode = CipherMode.ECB
            AES.Padding = PaddingMode.ISO10126

            '' Create Decryption Object
            Dim Decryptor As ICryptoTransform = AES.CreateDecryptor
            Dim decryptionStream As New MemoryStream(Data)
            Dim Decryption As New CryptoStream(decryptionStream, Decryptor, CryptoStreamMode.Read)

            ' VB array bounds are upper indices, so the buffer is one byte longer than the cipher
            ' text, which is never shorter than the plaintext; only the tmpInt bytes returned are
            ' decoded.
            Dim tmpArray As Byte() = New Byte(Data.Length) {}
            Dim tmpInt As Integer = Decryption.Read(tmpArray, 0, tmpArray.Length)
            Dim FinalString As String = System.Text.Encoding.Unicode.GetString(tmpArray, 0, tmpInt)

            AES.Clear()
            Decryption.Dispose()
            decryptionStream.Dispose()
            Decryption = Nothing
            decryptionStream = Nothing

            Return FinalString

        End Using

    End Function

    ''' <summary>
    ''' MD5 of the UTF-16 bytes, returned as 32 uppercase hex digits or 24 Base64 characters;
    ''' Encrypt and Decrypt use the Base64 form, while the ID functions use hex.
    ''' </summary>
    Private Shared Function Hash(ByVal source As String, Optional ByVal asHex As Boolean = False) As String

        Using MD5 As New MD5CryptoServiceProvider

            Dim Data As Byte() = System.Text.Encoding.Unicode.GetBytes(source)
            Dim DataStream As New MemoryStream(Data)

            Dim HashData As Byte() = MD5.ComputeHash(DataStream)

            MD5.Clear()
            DataStream.Dispose()

            If asHex Then
                Return BitConverter.ToString(HashData).Replace("-", String.Empty)
            Else
                Return Convert.ToBase64String(HashData)
            End If

        End Using

    End Function

    ''' <summary>
    ''' SHA-1 of the UTF-16 bytes, returned as 40 hex digits or 28 Base64 characters; KeyHash uses
    ''' hex and ValidationHash uses Base64.
    ''' </summary>
    Private Shared Function HashWithSHA1(ByVal source As String, Optional ByVal asHex As Boolean = False) As String

        Using SHA1 As New SHA1CryptoServiceProvider

            Dim Data As Byte() = System.Text.Encoding.Unicode.GetBytes(source)
            Dim DataStream As New MemoryStream(Data)

            Dim HashData As Byte() = SHA1.ComputeHash(DataStream)

            SHA1.Clear()
            DataStream.Dispose()

            If asHex Then
                Return BitConverter.ToString(HashData).Replace("-", String.Empty)
            Else
                Return Convert.ToBase64String(HashData)
            End If

        End Using

    End Function

#End Region

End Class
