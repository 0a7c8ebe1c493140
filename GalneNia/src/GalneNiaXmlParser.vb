''' <summary>
''' xml parser for receiving/sending real biometrics device
''' </summary>
Friend Class GalneNiaXmlParser
    ''' <summary>
    ''' Read only by resetEncryptKey. ASCIIEncoding gives one byte per character, so a 32-character
    ''' string yields a 32-byte key, which RijndaelManaged uses as a 256-bit key.
    ''' </summary>
    Private strKey As String = "YOUR_32_CHARACTER_ENCRYPTION_KEY"
    ''' <summary>
    ''' Shared by EncodeXml and ParseXml. Whichever key was set last, by the constructor,
    ''' resetEncryptKey or SetEncryptKey, is used in both directions, so both ends must hold the
    ''' same one.
    ''' </summary>
    Dim aesEncryptObj As New System.Security.Cryptography.RijndaelManaged
    Public encoder As New System.Text.ASCIIEncoding

    ''' <summary>
    ''' Class constructor to set the encryption key
    ''' </summary>
    Public Sub New()
        Call resetEncryptKey()
    End Sub
    ''' <summary>
    ''' Resets the encryption key to the default.
    ''' </summary>
    Public Sub resetEncryptKey()
        Dim Keypair As Byte() = encoder.GetBytes(strKey)
        aesEncryptObj.Key = Keypair
        ' A 128-bit block makes the cipher AES. ECB with PKCS7 always adds padding, so n bytes
        ' encrypt to the next multiple of 16 above n: 20 bytes give 32, and 16 bytes also give 32.
        aesEncryptObj.BlockSize = 128
        aesEncryptObj.Mode = System.Security.Cryptography.CipherMode.ECB
        aesEncryptObj.Padding = System.Security.Cryptography.PaddingMode.PKCS7
        aesEncryptObj.GenerateIV()
    End Sub
    ''' <summary>
    ''' Defines a new encryption key.
    ''' </summary>
    Public Function SetEncryptKey(ByVal key As String) As [Boolean]
        ' Keys over 32 characters are refused and the current key stays in place. A Nothing key
        ' throws here, since Length is read before any check.
        If key.Length > 32 Then
            Return False
        End If
        ' Shorter keys are filled with '1' up to 32 characters, so "abc" becomes "abc" followed by
        ' 29 ones. Every accepted key is therefore 32 bytes.
        key = key.PadRight(32, "1"c)
        Dim Keypair As Byte() = encoder.GetBytes(key)
        aesEncryptObj.Key = Keypair
        aesEncryptObj.BlockSize = 128
        aesEncryptObj.Mode = System.Security.Cryptography.CipherMode.ECB
        aesEncryptObj.Padding = System.Security.Cryptography.PaddingMode.PKCS7
        aesEncryptObj.GenerateIV()
        Return True
    End Function
    ''' <summary>
    ''' Create xml data from input parameters
    ''' </summary>
    Public Function CreateXml(ByVal fieldName As List(Of String), ByVal fieldVal As List(Of String), ByRef xmlstr As String, Optional ByVal IsCompress As Boolean = True) As Short
        Try
            ' Create the XmlWriter object and write some content.
            Dim Stringwriter As System.IO.StringWriter = New System.IO.StringWriter()
            Dim xmlWriterSettings As New System.Xml.XmlWriterSettings()
            xmlWriterSettings.OmitXmlDeclaration = True
            Dim xmlWriter As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(Stringwriter, xmlWriterSettings)
            xmlWriter.WriteStartElement("ISS") 'start: <ISS>
            ' An empty name list still yields one empty Record element inside ISS.
            If fieldName.Count = 0 Then
                xmlWriter.WriteStartElement("Record")
                xmlWriter.WriteEndElement()
            Else
                Dim firstTag As String
                Dim lastTag As String
                ' Records are split by name: a Record opens each time the first name recurs and
                ' closes each time the last name is written. Names [Id, Name, Id, Name] with four
                ' values give two Records of Id and Name. fieldVal is indexed in step with
                ' fieldName, so it needs at least as many items.
                firstTag = fieldName(0)
                lastTag = fieldName(fieldName.Count - 1)
                For i As Integer = 0 To fieldName.Count - 1
                    If fieldName(i) = firstTag Then
                        xmlWriter.WriteStartElement("Record") 'start: <Record>
                    End If
                    xmlWriter.WriteElementString(fieldName(i), fieldVal(i))
                    If fieldName(i) = lastTag Then
                        xmlWriter.WriteEndElement() ' </Record>
                    End If
                Next
            End If
            xmlWriter.WriteEndElement() ' </ISS>

            xmlWriter.Flush()
            xmlWriter.Close()

            Dim xmlString As String = Stringwriter.GetStringBuilder().ToString()
            Stringwriter.Close()
            ' The plain XML is encoded without the data-only form, so the result is always wrapped
            ' in Auth/Data.
            Return EncodeXml(xmlString, xmlstr, IsCompress, False)
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Encodes the records that AddXmlRecord gathered in xmlstr; with IsDataOnly the result is the
    ''' encrypted text alone, as a web-mode post carries it inside its Data element.
    ''' </summary>
    Public Function CreateXml(ByRef xmlstr As String, ByVal IsCompress As Boolean, ByVal IsDataOnly As Boolean) As Short
        Try
            ' xmlstr is both the gathered records and the output, so after this call it holds the
            ' encoded text and must be reset to empty before gathering a new batch.
            Return EncodeXml("<ISS>" & xmlstr & "</ISS>", xmlstr, IsCompress, IsDataOnly)
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Appends one record of the given fields to xmlstr.
    ''' </summary>
    Public Sub AddXmlRecord(ByVal fieldName As List(Of String), ByVal fieldVal As List(Of String), ByRef xmlstr As String)
        Dim Stringwriter As System.IO.StringWriter = New System.IO.StringWriter()
        Dim xmlWriterSettings As New System.Xml.XmlWriterSettings()
        xmlWriterSettings.OmitXmlDeclaration = True
        ' Fragment conformance lets the writer emit a lone Record with no root; the second
        ' CreateXml later wraps the records in ISS. The writer escapes values, so a '<' in a value
        ' is stored as &lt;.
        xmlWriterSettings.ConformanceLevel = System.Xml.ConformanceLevel.Fragment
        Using xmlWriter As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(Stringwriter, xmlWriterSettings)
            xmlWriter.WriteStartElement("Record")
            For i As Integer = 0 To fieldName.Count - 1
                xmlWriter.WriteElementString(fieldName(i), fieldVal(i))
            Next
            xmlWriter.WriteEndElement()
        End Using
        ' The text is read after the Using block has closed the writer, so the whole record has
        ' been flushed to the StringWriter.
        xmlstr &= Stringwriter.ToString()
    End Sub
    Private Function EncodeXml(ByVal xmlString As String, ByRef xmlstr As String, ByVal IsCompress As Boolean, ByVal IsDataOnly As Boolean) As Short
        If IsCompress = True Then
            Dim arrData As Byte() = System.Text.Encoding.[Default].GetBytes(xmlString)
            ' The uncompressed byte count becomes a 4-byte big-endian prefix. On a little-endian
            ' machine the bytes are reversed, so 300 bytes give 00 00 01 2C. ParseXml skips this
            ' prefix without reading it.
            Dim arrLength As Byte() = BitConverter.GetBytes(arrData.Length)
            If BitConverter.IsLittleEndian Then
                Array.Reverse(arrLength)
            End If

            arrData = ZlibCompress(arrData)

            Dim count As Integer = arrData.Length
            ' New Byte(n) makes n+1 elements, so this holds 4 + count + 1 bytes. The Resize below
            ' trims the unused last byte, leaving exactly the prefix plus the compressed data.
            Dim FinalData() As Byte = New Byte(count + arrLength.Length) {}

            arrLength.CopyTo(FinalData, 0)
            arrData.CopyTo(FinalData, arrLength.Length)
            Array.Resize(FinalData, FinalData.Length - 1)

            ' The binary result is turned into Base64 text because the encryption step below
            ' writes text.
            xmlString = Convert.ToBase64String(FinalData)

        End If

        Dim encrypted As Byte()
        ' The StreamWriter below encodes the text as UTF-8 before it reaches the cipher.
        Dim encryptor As System.Security.Cryptography.ICryptoTransform = aesEncryptObj.CreateEncryptor(aesEncryptObj.Key, aesEncryptObj.IV)
        Using msEncrypt As New System.IO.MemoryStream()
            Using csEncrypt As New System.Security.Cryptography.CryptoStream(msEncrypt, encryptor, System.Security.Cryptography.CryptoStreamMode.Write)
                Using swEncrypt As New System.IO.StreamWriter(csEncrypt)
                    swEncrypt.Write(xmlString) 'data encyption
                End Using
                ' ToArray runs after the StreamWriter is disposed. Disposing it closes the
                ' CryptoStream and writes the final padded block; reading earlier would lose that
                ' block.
                encrypted = msEncrypt.ToArray()
            End Using
        End Using


        ' In data-only form the Base64 cipher text is returned bare. Otherwise it is wrapped in
        ' Auth/Data, the shape ParseXml scans for by default.
        If IsDataOnly Then
            xmlstr = Convert.ToBase64String(encrypted)
            Return 0
        End If
        Dim xmlWriterSettings As New System.Xml.XmlWriterSettings()
        xmlWriterSettings.OmitXmlDeclaration = True
        Dim Stringwriter As System.IO.StringWriter = New System.IO.StringWriter()
        Dim xmlWriter As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(Stringwriter, xmlWriterSettings)
        xmlWriter.WriteStartElement("Auth") 'start: <Auth>
        xmlWriter.WriteElementString("Data", Convert.ToBase64String(encrypted)) 'element: <Data>le3pc0bo7TdCDWG0nu0VBQ==</Data>
        xmlWriter.WriteEndElement() ' </Auth>
        xmlWriter.Flush()
        xmlWriter.Close()
        xmlstr = Stringwriter.GetStringBuilder().ToString() '<Auth><Data>le3pc0bo7TdCDWG0nu0VBQ==</Data></Auth>
        Return 0
    End Function
    ''' <summary>
    ''' Parse xml data to get array
    ''' </summary>
    Public Function ParseXml(ByRef fieldName As List(Of String), ByRef fieldVal As List(Of String), ByVal xmlstr As String, Optional ByVal IsCompress As Boolean = True, Optional ByVal IsDataOnly As Boolean = False) As Short
        Dim encryMsg As String
        Try
            encryMsg = ""
            ' The decryptor takes the key current at this call, so a key that differs from the
            ' sender's makes decryption or the later parsing fail, and the call returns -1.
            Dim decryptor As System.Security.Cryptography.ICryptoTransform = aesEncryptObj.CreateDecryptor(aesEncryptObj.Key, aesEncryptObj.IV)
            ' Bare data-only input is wrapped in a Data element so the same scan finds it.
            Dim xmlTextReader As System.Xml.XmlReader = System.Xml.XmlReader.Create(New System.IO.StringReader(If(IsDataOnly, "<Data>" & xmlstr & "</Data>", xmlstr))) 'reader from string
            Using xmlTextReader
                While xmlTextReader.Read()
                    ' Each Data element's text overwrites the previous one, so with several the
                    ' last wins; with none, encryMsg stays empty.
                    If xmlTextReader.Name = "Data" And xmlTextReader.NodeType = Xml.XmlNodeType.Element Then
                        xmlTextReader.Read()
                        encryMsg = xmlTextReader.Value
                    End If
                End While
            End Using
            Dim encrypted As Byte() = Convert.FromBase64String(encryMsg)
            Using msDecrypt As New System.IO.MemoryStream(encrypted)
                Using csDecrypt As New System.Security.Cryptography.CryptoStream(msDecrypt, decryptor, System.Security.Cryptography.CryptoStreamMode.Read)
                    Using srDecrypt As New System.IO.StreamReader(csDecrypt)
                        encryMsg = srDecrypt.ReadToEnd()
                    End Using
                End Using
            End Using

            If IsCompress = True Then
                encrypted = Convert.FromBase64String(encryMsg)
                ' This drops the 4-byte length prefix written by EncodeXml. New Byte(n - 5) holds
                ' n - 4 bytes, so a 104-byte payload leaves 100 compressed bytes copied from index
                ' 4.
                Dim FinalData As Byte() = New Byte(encrypted.Length - 5) {}
                System.Array.Copy(encrypted, 4, FinalData, 0, encrypted.Length - 4)
                encrypted = FinalData
                encrypted = ZlibDecompress(encrypted)
                ' Encoding.Default must match the encoding EncodeXml used, so non-ASCII text only
                ' round-trips when sender and receiver share the same system code page.
                encryMsg = System.Text.Encoding.[Default].GetString(encrypted)
            End If

            Dim xmlParse As System.Xml.XmlReader = System.Xml.XmlReader.Create(New System.IO.StringReader(encryMsg))
            Using xmlParse
                While xmlParse.Read()
                    ' Each Record's child elements are appended in document order, giving the flat
                    ' repeating name runs that CreateXml takes. The lists are not cleared first,
                    ' so callers pass empty ones.
                    If xmlParse.Name = "Record" Then
                        While xmlParse.Read()
                            If xmlParse.Name = "Record" And xmlParse.NodeType = Xml.XmlNodeType.EndElement Then
                                Exit While
                            End If
                            If xmlParse.NodeType = Xml.XmlNodeType.Element Then
                                fieldName.Add(xmlParse.Name)
                                If xmlParse.IsEmptyElement Then
                                    ' An empty element such as <Card /> has no text node, so an
                                    ' empty string keeps the two lists in step.
                                    fieldVal.Add("")
                                Else
                                    ' Read moves to the element's text node, whose Value becomes
                                    ' the field's value.
                                    xmlParse.Read()
                                    fieldVal.Add(xmlParse.Value)
                                End If
                            End If
                        End While
                    End If
                End While
            End Using
            Return 0
        Catch ex As Exception
            ' Any failure, such as bad Base64, a wrong key or malformed XML, returns -1. Items
            ' already added to the lists stay there.
            Return -1
        End Try

    End Function
    Public Shared Sub CopyStream(ByRef input As IO.Stream, ByRef output As IO.Stream)
        ' The input is copied in 2000-byte chunks until Read returns 0. The output is then flushed
        ' so that a wrapping stream passes on its buffered bytes.
        Dim buffer As Byte() = New Byte(1999) {}
        Dim len As Integer = input.Read(buffer, 0, 2000)
        While len > 0
            output.Write(buffer, 0, len)
            len = input.Read(buffer, 0, 2000)
        End While
        output.Flush()
    End Sub
    Private Function ZlibDecompress(ByVal InputBytes As Byte()) As Byte()
        Using Ostream As New IO.MemoryStream(), _
            Zstream As New zlib.ZOutputStream(Ostream), _
            Istream As New IO.MemoryStream(InputBytes)
            ' Ostream is read inside the Using block, after CopyStream has pushed all input
            ' through Zstream.
            CopyStream(Istream, Zstream)
            Return Ostream.ToArray()
        End Using
    End Function

    Private Function ZlibCompress(ByVal InputBytes As Byte()) As Byte()
        Using Ostream As New IO.MemoryStream(), _
            Zstream As New zlib.ZOutputStream(Ostream, zlib.zlibConst.Z_DEFAULT_COMPRESSION), _
            Istream As New IO.MemoryStream(InputBytes)
            CopyStream(Istream, Zstream)
            ' finish writes the last compressed bytes and the stream trailer to Ostream; without
            ' it, ToArray would return incomplete data.
            Zstream.finish()
            Return Ostream.ToArray()
        End Using

    End Function
End Class
