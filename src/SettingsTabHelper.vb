Imports System.IO
Imports System.Xml
Imports System.IO.IsolatedStorage
Imports System.Text


''' <summary>
''' Round-trips strings through DES with the provider's current Key and IV. EncryptString and
''' DecryptString must run with the same Key and IV. After GenerateKeyAndIV, earlier ciphertext can
''' only be decrypted if the old values are first restored through the Key and IV properties.
''' </summary>
Public Class CryptoUtils
    Private m_provider As New System.Security.Cryptography.DESCryptoServiceProvider

    Public Sub New()
        m_provider.Key = New Byte() {1, 2, 3, 4, 5, 6, 7, 8}
        m_provider.IV = New Byte() {8, 7, 6, 5, 4, 3, 2, 1}
    End Sub

    Public Sub GenerateKeyAndIV()
        m_provider.GenerateKey()
        m_provider.GenerateIV()
    End Sub

    ''' <summary>
    ''' The text is turned into bytes with Encoding.Default and padded to whole 8-byte DES blocks,
    ''' PKCS7 by default. For example, 5 input bytes give 8 cipher bytes, and 8 input bytes give 16.
    ''' </summary>
    Public Function EncryptString(ByVal StringToEncrypt As String) As String
        Dim BytesToEncrypt As Byte()
        Dim StringToReturn As String
        Dim ICT As System.Security.Cryptography.ICryptoTransform

        Dim CS As System.Security.Cryptography.CryptoStream
        Dim MS As System.IO.MemoryStream

        BytesToEncrypt = System.Text.Encoding.Default.GetBytes(StringToEncrypt)
        ICT = m_provider.CreateEncryptor
        MS = New System.IO.MemoryStream
        CS = New System.Security.Cryptography.CryptoStream(MS, ICT, System.Security.Cryptography.CryptoStreamMode.Write)

        CS.Write(BytesToEncrypt, 0, BytesToEncrypt.Length)
        ' FlushFinalBlock writes the last padded block into MS, so it has to run before MS.ToArray
        ' or the ciphertext would be cut short.
        CS.FlushFinalBlock()
        StringToReturn = System.Text.Encoding.GetEncoding(1252).GetString(MS.ToArray) 'Windows-1252 gives each byte a character of its own, whatever the default code page
        Return StringToReturn
    End Function

    ''' <summary>
    ''' Expects a string made by EncryptString under the same Key and IV. A wrong key, or an altered
    ''' string, can make FlushFinalBlock throw a CryptographicException when it checks the padding.
    ''' </summary>
    Public Function DecryptString(ByVal StringToDecrypt As String) As String
        Dim ICT As System.Security.Cryptography.ICryptoTransform
        ICT = m_provider.CreateDecryptor

        Dim CS As System.Security.Cryptography.CryptoStream
        Dim MS As System.IO.MemoryStream

        MS = New System.IO.MemoryStream
        CS = New System.Security.Cryptography.CryptoStream(MS, ICT, System.Security.Cryptography.CryptoStreamMode.Write)

        ' Code page 1252 turns each character back into the one byte EncryptString produced for
        ' it, so this encoding must match the one used there.
        Dim BytesToDecrypt As Byte() = System.Text.Encoding.GetEncoding(1252).GetBytes(StringToDecrypt)
        CS.Write(BytesToDecrypt, 0, BytesToDecrypt.Length)
        CS.FlushFinalBlock()

        ' The text comes back intact only when Encoding.Default is the same code page that was
        ' used when the string was encrypted.
        Return System.Text.Encoding.Default.GetString(MS.ToArray)
    End Function

    ''' <summary>
    ''' The provider accepts only an 8-byte key for DES and throws on any other length. IV works the
    ''' same way.
    ''' </summary>
    Public Property Key() As Byte()
        Get
            Return m_provider.Key
        End Get
        Set(ByVal Value As Byte())
            m_provider.Key = Value
        End Set
    End Property

    Public Property IV() As Byte()
        Get
            Return m_provider.IV
        End Get
        Set(ByVal Value As Byte())
            m_provider.IV = Value
        End Set
    End Property
End Class

''' <summary>
''' Holds settings in memory as an XML document read from an isolated-storage file. Each setting is
''' a child element of the root settings element, named by its key, with the value in a value
''' attribute. Edits change only the in-memory document until Flush writes the whole document back.
''' </summary>
Public Class IsoStoreSettings
    Private m_XmlDocument As New XmlDocument
    Private m_strFile As String

    ''' <summary>
    ''' When the file does not exist, an empty settings document is written and then read back.
    ''' After construction, the document therefore always has a root element.
    ''' </summary>
    Public Sub New(ByVal File As String)
        'Try to open settings file
        Try
            m_strFile = File
            Dim Stream As New IsolatedStorageFileStream(m_strFile, FileMode.Open, FileAccess.Read)
            Dim xtr As New XmlTextReader(Stream)
            ' A file that contains a DTD makes Load throw instead of being parsed.
            xtr.DtdProcessing = DtdProcessing.Prohibit

            Try
                m_XmlDocument.Load(xtr)
            Finally
                xtr.Close()
            End Try
        Catch e As FileNotFoundException
            'Create settings file
            Dim Stream As New IsolatedStorageFileStream(m_strFile, FileMode.Create, FileAccess.ReadWrite)
            Dim xtw As New XmlTextWriter(Stream, Nothing)
            xtw.Formatting = Formatting.Indented
            xtw.Indentation = 8
            xtw.WriteStartDocument()
            xtw.WriteStartElement("settings")

            xtw.WriteEndElement() 'end of settings
            Try
                xtw.Flush()
            Finally
                xtw.Close()
            End Try

            'Open After Create
            Stream = New IsolatedStorageFileStream(m_strFile, FileMode.Open, FileAccess.Read)
            Dim xtr As New XmlTextReader(Stream)
            xtr.DtdProcessing = DtdProcessing.Prohibit
            m_XmlDocument.Load(xtr)
            xtr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The key is joined straight into an XPath expression, so it has to be a plain element name.
    ''' For example, "Width" selects /settings/Width. A missing element returns defaultValue.
    ''' </summary>
    Public Function ReadSetting(ByVal Key As String, Optional ByVal defaultValue As String = "") As String
        Dim xnodWork As XmlNode
        xnodWork = m_XmlDocument.SelectSingleNode("/settings/" & Key)

        If xnodWork Is Nothing Then
            Return defaultValue
        Else
            Return xnodWork.Attributes("value").Value
        End If
    End Function

    ''' <summary>
    ''' Updates the value attribute of an existing element, or appends a new element. CreateElement
    ''' throws an XmlException if Key is not a valid XML name.
    ''' </summary>
    Public Sub WriteSetting(ByVal Key As String, ByVal Value As String)
        Dim xnodWork As XmlNode
        xnodWork = m_XmlDocument.SelectSingleNode("/settings/" & Key)

        If xnodWork Is Nothing Then
            Dim xelKey As XmlElement
            xelKey = m_XmlDocument.CreateElement(Key)
            xelKey.SetAttribute("value", Value)
            m_XmlDocument.DocumentElement.AppendChild(xelKey)
        Else
            xnodWork.Attributes("value").Value = Value
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the key is not present.
    ''' </summary>
    Public Sub RemoveSetting(ByVal Key As String)

        Dim oSettingsNode As XmlNode
        Dim oSearchSettingNode As XmlNode

        oSettingsNode = m_XmlDocument.SelectSingleNode("/settings")
        oSearchSettingNode = m_XmlDocument.SelectSingleNode("/settings/" & Key)

        If oSettingsNode IsNot Nothing AndAlso oSearchSettingNode IsNot Nothing Then
            oSettingsNode.RemoveChild(oSearchSettingNode)
        End If
    End Sub

    ''' <summary>
    ''' FileMode.Create truncates the file and rewrites the whole document, so the file's previous
    ''' contents are replaced.
    ''' </summary>
    Public Sub Flush()
        'save the document
        Dim Stream As New IsolatedStorageFileStream(m_strFile, FileMode.Create, FileAccess.ReadWrite)
        Dim xtw As New XmlTextWriter(Stream, Nothing)

        xtw.Formatting = Formatting.Indented
        xtw.Indentation = 8
        Try
            m_XmlDocument.Save(xtw)
        Finally
            xtw.Close()
            Stream.Close()
        End Try
    End Sub
    ''' <summary>
    ''' RemoveAll clears every child and attribute of the root, which leaves an empty settings
    ''' element. Like the other edits, this stays in memory until Flush runs.
    ''' </summary>
    Public Sub RemoveAllSettings()
        Dim oSettingsNode As XmlNode

        oSettingsNode = m_XmlDocument.SelectSingleNode("/settings")
        If oSettingsNode IsNot Nothing Then
            oSettingsNode.RemoveAll()
        End If
    End Sub
End Class
