Imports System
Imports System.Collections
Imports System.Collections.Specialized
Imports System.Linq
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.Xml
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Zip.Compression
Imports ICSharpCode.SharpZipLib.Core
Imports ETWLogging

Namespace Security
''' <summary>
''' Derives the AES key and IV from a password, a hash, or explicit byte arrays. Every key and IV is
''' stretched or truncated to the sizes that the AesCryptoServiceProvider reports, so any input
''' length is accepted. All encryption and decryption buffer the whole result in memory before it is
''' returned.
''' </summary>
Public Class AESCryptoProvider
    Inherits BaseCryptoProvider

    ''' <summary>
    ''' Created in every constructor and used only for its default sizes, its generated defaults and
    ''' CreateEncryptor/CreateDecryptor; its own Key and IV are never assigned. Dispose clears it.
    ''' </summary>
    Private _csp As AesCryptoServiceProvider
	Private _iv() As Byte
	Private _key() As Byte

	''' <summary>
	''' An empty password leaves _key and _iv as Nothing. With the provider's default 32-byte key,
	''' the password's 20-byte SHA1 is extended with the SHA1 of those 20 bytes (40 bytes) and cut
	''' to 32. The IV is the key's SHA1 cut to 16 bytes.
	''' </summary>
	Protected Friend Sub New(password As String)
		_csp = New AesCryptoServiceProvider()
		If (password <> "") Then
			_key = CreateHash(password, _csp.Key.Length)
			_iv = CreateHash(_key, _csp.IV.Length)
		End If
	End Sub
	''' <summary>
	''' This mirrors the String constructor. A Nothing or empty array leaves the key and IV unset.
	''' </summary>
	Protected Friend Sub New(password() As Char)
		_csp = New AesCryptoServiceProvider()
		If password IsNot Nothing AndAlso password.Length > 0 Then
			_key = CreateHash(password, _csp.Key.Length)
			_iv = CreateHash(_key, _csp.IV.Length)
		End If
	End Sub
	''' <summary>
	''' The property setters are used here, so the hash is fitted to the key size by RedimHash. The
	''' IV is then derived from that fitted key, not from the raw hash.
	''' </summary>
	Protected Friend Sub New(hash() As Byte)
		_csp = New AesCryptoServiceProvider()
		If hash IsNot Nothing AndAlso hash.Length > 0 Then
			Key = hash
			IV = CreateHash(Key, _csp.IV.Length)
		End If
	End Sub
	''' <summary>
	''' A Nothing argument takes the value that the new service provider generated, so new
	''' AESCryptoProvider(Nothing, Nothing) gets a random key and IV. These are still readable
	''' through Key, IV and ToXmlString.
	''' </summary>
	Protected Friend Sub New(key() As Byte, iv() As Byte)
		_csp = New AesCryptoServiceProvider()
		If iv Is Nothing Then
			_iv = _csp.IV
		Else
			_iv = RedimHash(iv, _csp.IV.Length)
		End If
		If key Is Nothing Then
			_key = _csp.Key
		Else
			_key = RedimHash(key, _csp.Key.Length)
		End If
	End Sub

	Protected Overrides Sub Dispose(disposing As Boolean)
		If disposing Then
			_csp.Clear()
		End If
		MyBase.Dispose(disposing)
	End Sub

	Public Property IV() As Byte()
		Get
			Return _iv
		End Get
		Set(value() As Byte)
			_iv = RedimHash(value, _csp.IV.Length)
		End Set
	End Property
	Public Property Key() As Byte()
		Get
			Return _key
		End Get
		Set(value() As Byte)
			_key = RedimHash(value, _csp.Key.Length)
		End Set
	End Property

	''' <summary>
	''' The whole decrypted result is gathered in memStream and copied to streamOut only after
	''' FlushFinalBlock succeeds. A padding or key error therefore writes nothing to streamOut.
	''' Errors are stored in _lastException and the method returns False.
	''' </summary>
	Protected Overrides Function InternalDecryptStream(streamIn As System.IO.Stream, ByRef streamOut As System.IO.Stream) As Boolean
		Dim encryptor As ICryptoTransform = Nothing
		Dim csDecryptor As CryptoStream = Nothing
		Dim result As Boolean = False

		If streamOut Is Nothing Then
			streamOut = New MemoryStream()
		End If
		If Not streamIn Is Nothing Then
			Try
				Dim memStream As New MemoryStream
				Dim buffer(_bufferLength - 1) As Byte
				encryptor = _csp.CreateDecryptor(_key, _iv)
				csDecryptor = New CryptoStream(memStream, encryptor, CryptoStreamMode.Write)

				' Reading stops once Length bytes are consumed or a Read returns fewer than
				' _bufferLength bytes. A short read is treated as the end of input.
				Dim toRead As Integer = CInt(streamIn.Length)
				Dim curRead As Integer = _bufferLength
				Do While toRead > 0 AndAlso curRead = _bufferLength
					curRead = streamIn.Read(buffer, 0, _bufferLength)
					toRead -= curRead
					If curRead > 0 Then
						csDecryptor.Write(buffer, 0, curRead)
					End If
				Loop
				' The final block and its padding are only processed here. Without this call
				' memStream would lack the last block.
				csDecryptor.FlushFinalBlock()
				streamOut.Write(memStream.ToArray, 0, CInt(memStream.Length))
				csDecryptor.Close()
				result = True
			Catch ex As Exception
				_lastException = ex
			Finally
				If Not encryptor Is Nothing Then
					encryptor.Dispose()
				End If
			End Try
		End If
		Return result
	End Function
	''' <summary>
	''' The input must be Base64, as produced by EncryptString. A bad format, wrong key or bad
	''' padding makes the method return Nothing, with the error in _lastException.
	''' </summary>
	Protected Overrides Function InternalDecryptString(iStr As String) As System.IO.MemoryStream
		Dim decryptor As ICryptoTransform = Nothing
		Dim csDecryptor As CryptoStream
		Dim oStream As MemoryStream = Nothing

		Try
			Dim memStream As New MemoryStream
			Dim buffer() As Byte = Convert.FromBase64String(iStr)
			decryptor = _csp.CreateDecryptor(_key, _iv)
			csDecryptor = New CryptoStream(memStream, decryptor, CryptoStreamMode.Write)
			csDecryptor.Write(buffer, 0, buffer.Length)
			csDecryptor.FlushFinalBlock()
			' Closing the CryptoStream also closes memStream. MemoryStream.ToArray still works on
			' a closed stream, which DecryptString relies on.
			csDecryptor.Close()
			oStream = memStream
		Catch ex As Exception
			_lastException = ex
		Finally
			If Not decryptor Is Nothing Then
				decryptor.Dispose()
			End If
		End Try
		Return oStream
	End Function
	''' <summary>
	''' This works like InternalDecryptStream: the ciphertext is built fully in memStream and
	''' written to streamOut in one call after the final block is flushed.
	''' </summary>
	Protected Overrides Function InternalEncryptStream(streamIn As System.IO.Stream, ByRef streamOut As System.IO.Stream) As Boolean
		Dim encryptor As ICryptoTransform = Nothing
		Dim csEncryptor As CryptoStream = Nothing
		Dim result As Boolean = False

		If streamOut Is Nothing Then
			streamOut = New MemoryStream()
		End If
		If Not streamIn Is Nothing Then
			Try
				Dim memStream As New MemoryStream
				Dim buffer(_bufferLength - 1) As Byte
				encryptor = _csp.CreateEncryptor(_key, _iv)
				csEncryptor = New CryptoStream(memStream, encryptor, CryptoStreamMode.Write)

				Dim toRead As Integer = CInt(streamIn.Length)
				Dim curRead As Integer = _bufferLength
				Do While toRead > 0 AndAlso curRead = _bufferLength
					curRead = streamIn.Read(buffer, 0, _bufferLength)
					toRead -= curRead
					If curRead > 0 Then
						csEncryptor.Write(buffer, 0, curRead)
					End If
				Loop
				csEncryptor.FlushFinalBlock()
				streamOut.Write(memStream.ToArray, 0, CInt(memStream.Length))
				result = True
			Catch ex As Exception
				_lastException = ex
			Finally
				If Not csEncryptor Is Nothing Then
					csEncryptor.Close()
				End If
				If Not encryptor Is Nothing Then
					encryptor.Dispose()
				End If
			End Try
		End If
		Return result
	End Function
	''' <summary>
	''' Text is encoded as UTF-8 before encryption. The returned stream has already been closed by
	''' the CryptoStream, but its ToArray remains usable.
	''' </summary>
	Protected Overrides Function InternalEncryptString(iStr As String) As System.IO.MemoryStream
		Dim oStream As MemoryStream = Nothing
		Dim encryptor As ICryptoTransform = Nothing
		Dim csEncryptor As CryptoStream = Nothing

		Try
			Dim memStream As New MemoryStream
			Dim buffer() As Byte = Encoding.UTF8.GetBytes(iStr)
			encryptor = _csp.CreateEncryptor(_key, _iv)
			csEncryptor = New CryptoStream(memStream, encryptor, CryptoStreamMode.Write)
			csEncryptor.Write(buffer, 0, buffer.Length)
			csEncryptor.FlushFinalBlock()
			oStream = memStream
		Catch ex As Exception
			_lastException = ex
		Finally
			If Not csEncryptor Is Nothing Then
				csEncryptor.Close()
			End If
			If Not encryptor Is Nothing Then
				encryptor.Dispose()
			End If
		End Try
		Return oStream
	End Function
	''' <summary>
	''' The key length is used, so CreateDefaultHash yields a value sized for this provider's key
	''' rather than the base 20 bytes.
	''' </summary>
	Protected Overrides Function GetDefaultHashSize() As Integer
		Return _csp.Key.Length
	End Function

	''' <summary>
	''' Produces &lt;AES&gt;&lt;Key&gt;…&lt;/Key&gt;&lt;IV&gt;…&lt;/IV&gt;&lt;/AES&gt; with Base64
	''' contents.
	''' </summary>
	Public Overrides Function ToXmlString() As String
		Dim xml As New System.Xml.XmlDocument
		Dim root As System.Xml.XmlNode = xml.CreateElement("AES")
		Dim node As System.Xml.XmlNode = root.AppendChild(xml.CreateElement("Key"))
		node.InnerText = Convert.ToBase64String(_key)
		node = root.AppendChild(xml.CreateElement("IV"))
		node.InnerText = Convert.ToBase64String(_iv)
		Return root.OuterXml
	End Function
	''' <summary>
	''' Values are assigned through the Key and IV setters, so they are refitted to the provider's
	''' sizes. Any parse or lookup error is kept in _lastException instead of being thrown.
	''' </summary>
	Public Overrides Sub FromXmlString(xmlString As String)
		Try
			Dim xml As New System.Xml.XmlDocument
			xml.LoadXml(xmlString)
			Dim node As System.Xml.XmlNode = xml.FirstChild("Key")
			Me.Key = Convert.FromBase64String(node.InnerText)
			node = xml.FirstChild("IV")
			Me.IV = Convert.FromBase64String(node.InnerText)
		Catch ex As Exception
			_lastException = ex
		End Try
	End Sub
End Class
''' <summary>
''' Without an override this class passes data through unchanged, and it supplies the zip and file
''' helpers used by every provider. Failures are reported by a False or Nothing result, with the
''' exception kept for LastException.
''' </summary>
Public Class BaseCryptoProvider
	Implements IDisposable

	''' <summary>
	''' The chunk size used by every copy loop. The base stream methods also use it to detect end of
	''' input from a short read.
	''' </summary>
	Protected Const _bufferLength As Integer = 4096
	''' <summary>
	''' Holds only the most recent failure; each failing call overwrites it.
	''' </summary>
	Protected _lastException As Exception

	''' <summary>
	''' By default, reading this property also clears it. Pass False to look at the error without
	''' resetting it.
	''' </summary>
	Public ReadOnly Property LastException(Optional clear As Boolean = True) As Exception
		Get
			Dim rv As Exception = _lastException
			If clear Then
				_lastException = Nothing
			End If
			Return rv
		End Get
	End Property

	''' <summary>
	''' The empty Hashtable yields Nothing for "key" and "iv". For AES this produces a provider with
	''' a randomly generated key and IV.
	''' </summary>
	Public Shared Function CryptoProviderFactory(cryptoMode As PatConstants.enumCryptoMode) As BaseCryptoProvider
		Return CryptoProviderFactory(cryptoMode, New Hashtable)
	End Function
	''' <summary>
	''' The None mode gives the pass-through base class. Any mode not handled here returns Nothing.
	''' </summary>
	Public Shared Function CryptoProviderFactory(cryptoMode As PatConstants.enumCryptoMode, password As String) As BaseCryptoProvider
		Select Case cryptoMode
			Case PatConstants.enumCryptoMode.None
				Return New BaseCryptoProvider
			Case PatConstants.enumCryptoMode.TripleDES
				Return New TripleDESCryptoProvider(password)
			Case PatConstants.enumCryptoMode.AES
				Return New AESCryptoProvider(password)
		End Select
		Return Nothing
	End Function
	Public Shared Function CryptoProviderFactory(cryptoMode As PatConstants.enumCryptoMode, password() As Char) As BaseCryptoProvider
		Select Case cryptoMode
			Case PatConstants.enumCryptoMode.None
				Return New BaseCryptoProvider
			Case PatConstants.enumCryptoMode.TripleDES
				Return New TripleDESCryptoProvider(password)
			Case PatConstants.enumCryptoMode.AES
				Return New AESCryptoProvider(password)
		End Select
		Return Nothing
	End Function
	''' <summary>
	''' Unlike the password overloads, any mode other than None or TripleDES falls through to AES.
	''' </summary>
	Public Shared Function CryptoProviderFactory(cryptoMode As PatConstants.enumCryptoMode, hash() As Byte) As BaseCryptoProvider
		Select Case cryptoMode
			Case PatConstants.enumCryptoMode.None
				Return New BaseCryptoProvider
			Case PatConstants.enumCryptoMode.TripleDES
				Return New TripleDESCryptoProvider(hash)
		End Select
		Return New AESCryptoProvider(hash)
	End Function
	''' <summary>
	''' Missing "key" or "iv" entries arrive as Nothing, which each constructor replaces with a
	''' generated value.
	''' </summary>
	Public Shared Function CryptoProviderFactory(cryptoMode As PatConstants.enumCryptoMode, params As Hashtable) As BaseCryptoProvider
		Select Case cryptoMode
			Case PatConstants.enumCryptoMode.None
				Return New BaseCryptoProvider
			Case PatConstants.enumCryptoMode.TripleDES
				Return New TripleDESCryptoProvider(CType(params("key"), Byte()), CType(params("iv"), Byte()))
		End Select
		Return New AESCryptoProvider(CType(params("key"), Byte()), CType(params("iv"), Byte()))
	End Function

	Protected Friend Sub New()
	End Sub
	Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
	Protected Overridable Sub Dispose(disposing As Boolean)
	End Sub

	''' <summary>
	''' The whole encrypted file is decrypted into memory first, and the zip is read from that
	''' buffer. A missing input file or a failed decryption returns False after the destination
	''' folder has already been created.
	''' </summary>
	Public Function DecryptAndDeCompressFile(inFilename As String, inDestPath As String) As Boolean
		Dim rv As Boolean = True
		Dim iStream As FileStream = Nothing

		Dim mStream As MemoryStream = Nothing
		Dim zis As ZipInputStream = Nothing
		Try
			If Not Directory.Exists(inDestPath) Then
				Directory.CreateDirectory(inDestPath)
			End If
			If File.Exists(inFilename) Then
				iStream = New FileStream(inFilename, FileMode.Open, FileAccess.Read)
			End If
			mStream = New MemoryStream
			mStream.SetLength(0)

			If Not iStream Is Nothing AndAlso InternalDecryptStream(iStream, mStream) Then
				mStream.Position = 0
				zis = New ZipInputStream(mStream)
				Dim ze As ZipEntry
				Dim buffer(_bufferLength - 1) As Byte
				' The trailing separator keeps a target such as C:\out from matching an entry
				' resolved to C:\outer\x. The check below is case-insensitive.
				Dim destRoot As String = Path.GetFullPath(inDestPath)
				If Not destRoot.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
					destRoot &= Path.DirectorySeparatorChar
				End If
				Do
					ze = zis.GetNextEntry()
					If Not ze Is Nothing Then
						Dim curRead As Integer
						Dim DestFilename As String = Path.GetFullPath(Path.Combine(inDestPath, ze.Name))
						' Entries whose resolved path leaves the destination, for example
						' "..\evil.txt", stop extraction with an exception. Files already written
						' stay on disk.
						If Not DestFilename.StartsWith(destRoot, StringComparison.OrdinalIgnoreCase) Then
							Throw New IOException("Zip entry is outside the destination folder: " & ze.Name)
						End If
						Dim DestPath As String = Path.GetDirectoryName(DestFilename)
						If Not Directory.Exists(DestPath) Then
							Directory.CreateDirectory(DestPath)
						End If
						Using fstream As FileStream = File.Create(DestFilename)
						Do
							curRead = zis.Read(buffer, 0, _bufferLength)
							If curRead > 0 Then
								fstream.Write(buffer, 0, curRead)
							End If
						Loop While curRead > 0

						fstream.Flush()
						End Using
					End If
				Loop While Not ze Is Nothing
			Else
				rv = False
			End If
		Catch ex As Exception
			_lastException = ex
			rv = False
		Finally
			If Not zis Is Nothing Then
				zis.Close()
			End If
			If Not iStream Is Nothing Then
				iStream.Close()
			End If
			If Not mStream Is Nothing Then
				mStream.Close()
			End If
		End Try
		Return rv
	End Function
	''' <summary>
	''' Builds the zip fully in memory, then encrypts that buffer into the archive file. The
	''' compression level is clamped to 0..9, so 12 becomes 9 and -3 becomes 0.
	''' </summary>
	Public Function CompressAndEncryptFiles(inFiles As StringCollection, basePath As String, inArchivfilename As String, Optional inCompressLevel As Integer = 9) As Boolean
		Dim rv As Boolean = True

		Dim zs As ZipOutputStream = Nothing
		Dim ze As ZipEntry = Nothing
		Dim archiveStream As FileStream = Nothing
		Dim mStream As MemoryStream = Nothing

		Try
			mStream = New MemoryStream
			zs = New ZipOutputStream(mStream)
			zs.SetLevel(Math.Min(9, Math.Max(inCompressLevel, 0)))
			If Not basePath.EndsWith("\") Then
				basePath &= "\"
			End If
			Dim basePathLen As Integer = basePath.Length

			Dim buffer(_bufferLength - 1) As Byte
			Dim curRead As Integer
			Dim enumer As StringEnumerator = inFiles.GetEnumerator
			Dim inFile As String
			Dim inStream As FileStream
			Do While enumer.MoveNext()
				inFile = enumer.Current
				inStream = File.OpenRead(inFile)
				Try
				' Files under basePath are stored by their relative path; other files keep their
				' full path as the entry name. The comparison is case-sensitive.
				If inFile.StartsWith(basePath) Then
					inFile = inFile.Substring(basePathLen)
				End If
				ze = New ZipEntry(inFile)
				zs.PutNextEntry(ze)

				Do
					curRead = inStream.Read(buffer, 0, _bufferLength)
					If curRead > 0 Then
						zs.Write(buffer, 0, curRead)
					End If
				Loop While curRead > 0
				Finally
					inStream.Close()
				End Try
			Loop
			' Finish writes the zip central directory. It must run before encrypting, otherwise
			' the archive could not be read back.
			zs.Finish()
			archiveStream = New FileStream(inArchivfilename, FileMode.OpenOrCreate, FileAccess.Write)
			' OpenOrCreate does not truncate an existing file, so truncation here keeps old
			' trailing bytes from surviving.
			archiveStream.SetLength(0)
			mStream.Position = 0
			rv = InternalEncryptStream(mStream, archiveStream)
			archiveStream.Flush()
		Catch ex As Exception
			_lastException = ex
			rv = False
		Finally
			If Not zs Is Nothing Then
				zs.Close()
			End If
			If Not mStream Is Nothing Then
				mStream.Close()
			End If
			If Not archiveStream Is Nothing Then
				archiveStream.Close()
			End If
		End Try
		Return rv
	End Function

	''' <summary>
	''' The base version copies bytes unchanged and returns True at the first short read. A Nothing
	''' input returns False.
	''' </summary>
	Protected Overridable Function InternalDecryptStream(streamIn As Stream, ByRef streamOut As Stream) As Boolean
		If streamOut Is Nothing Then
			streamOut = New MemoryStream()
		End If
		Try
			If Not streamIn Is Nothing Then
				Dim buffer(_bufferLength - 1) As Byte
				Dim curRead As Integer
				Do
					curRead = streamIn.Read(buffer, 0, _bufferLength)
					If curRead > 0 Then
						streamOut.Write(buffer, 0, curRead)
					End If
					If curRead < _bufferLength Then
						Return True
					End If
				Loop
			End If
		Catch ex As Exception
			_lastException = ex
		End Try
		Return False
	End Function
	Protected Overridable Function InternalDecryptString(iStr As String) As MemoryStream
		Return Nothing
	End Function

	Public Function DecryptFile(inName As String, outName As String) As Boolean
		Dim iStream As FileStream = Nothing
		Dim oStream As FileStream = Nothing
		Dim rv As Boolean = False
		Try
			iStream = New FileStream(inName, FileMode.Open, FileAccess.Read)
			oStream = New FileStream(outName, FileMode.OpenOrCreate, FileAccess.Write)
			oStream.SetLength(0)
			rv = InternalDecryptStream(iStream, oStream)
		Catch ex As Exception
			_lastException = ex
		Finally
			If Not iStream Is Nothing Then
				iStream.Close()
			End If
			If Not oStream Is Nothing Then
				oStream.Close()
			End If
		End Try
		Return rv
	End Function
	Public Function DecryptStream(streamIn As System.IO.Stream, streamOut As System.IO.Stream) As Boolean
		Return InternalDecryptStream(streamIn, streamOut)
	End Function
	''' <summary>
	''' Only the exact base type returns the input unchanged; derived types Base64-decode and
	''' decrypt, then read the result as UTF-8.
	''' </summary>
	Public Function DecryptString(iStr As String, ByRef oStr As String) As Boolean
		If Me.GetType Is GetType(BaseCryptoProvider) Then
			oStr = iStr
			Return True
		End If
		Dim mStream As MemoryStream = InternalDecryptString(iStr)
		If Not mStream Is Nothing Then
			oStr = System.Text.Encoding.UTF8.GetString(mStream.ToArray)
			Return True
		End If
		' Calling LastException() here also clears the stored error, so callers checking
		' LastException afterwards see Nothing.
		If RalsaliaEventSource.Instance.IsEnabled Then RalsaliaEventSource.Instance.SvrDecryptStringError(LastException().Message)
		Return False
	End Function

	Protected Overridable Function InternalEncryptStream(streamIn As Stream, ByRef streamOut As Stream) As Boolean
		If streamOut Is Nothing Then
			streamOut = New MemoryStream()
		End If
		Try
			If Not streamIn Is Nothing Then
				Dim buffer(_bufferLength - 1) As Byte
				Dim curRead As Integer
				Do
					curRead = streamIn.Read(buffer, 0, _bufferLength)
					If curRead > 0 Then
						streamOut.Write(buffer, 0, curRead)
					End If
					If curRead < _bufferLength Then
						Return True
					End If
				Loop
			End If
		Catch ex As Exception
			_lastException = ex
		End Try
		Return False
	End Function
	Protected Overridable Function InternalEncryptString(iStr As String) As MemoryStream
		Return Nothing
	End Function

	Public Function EncryptFile(inName As String, outName As String) As Boolean
		Dim iStream As FileStream = Nothing
		Dim oStream As FileStream = Nothing
		Dim rv As Boolean = False
		Try
			iStream = New FileStream(inName, FileMode.Open, FileAccess.Read)
			oStream = New FileStream(outName, FileMode.OpenOrCreate, FileAccess.Write)
			oStream.SetLength(0)
			rv = InternalEncryptStream(iStream, oStream)
		Catch ex As Exception
			_lastException = ex
		Finally
			If Not iStream Is Nothing Then
				iStream.Close()
			End If
			If Not oStream Is Nothing Then
				oStream.Close()
			End If
		End Try
		Return rv
	End Function
	Public Function EncryptStream(streamIn As System.IO.Stream, streamOut As System.IO.Stream) As Boolean
		Return InternalEncryptStream(streamIn, streamOut)
	End Function
	''' <summary>
	''' The output is Base64 of the ciphertext, the format that DecryptString expects back.
	''' </summary>
	Public Function EncryptString(iStr As String, ByRef oStr As String) As Boolean
		If Me.GetType Is GetType(BaseCryptoProvider) Then
			oStr = iStr
			Return True
		End If
		Dim mStream As MemoryStream = InternalEncryptString(iStr)
		If Not mStream Is Nothing Then
			oStr = Convert.ToBase64String(mStream.ToArray)
			Return True
		End If
		Return False
	End Function

	''' <summary>
	''' A null or empty source falls back to the runtime type's full name. Two instances of the same
	''' type therefore produce the same hash.
	''' </summary>
	Public Function CreateDefaultHash(source As String) As Byte()
		Return BaseCryptoProvider.CreateHash(If(String.IsNullOrEmpty(source), Me.GetType.FullName, source), GetDefaultHashSize)
	End Function
	Public Function CreateDefaultHash(source() As Char) As Byte()
		Return BaseCryptoProvider.CreateHash(If(source Is Nothing OrElse source.Length = 0, Me.GetType.FullName.ToCharArray, source), GetDefaultHashSize)
	End Function
	''' <summary>
	''' A non-empty byte source is not hashed first; it is only stretched or truncated to the
	''' default size.
	''' </summary>
	Public Function CreateDefaultHash(source() As Byte) As Byte()
		If source Is Nothing OrElse source.Length = 0 Then
			Return CreateDefaultHash(String.Empty)
		End If
		Return RedimHash(source, GetDefaultHashSize)
	End Function
	Public Shared Function CreateHash(source As String, hashLength As Integer) As Byte()
		Return CreateHash(System.Text.Encoding.UTF8.GetBytes(source), hashLength)
	End Function
	Public Shared Function CreateHash(source() As Char, hashLength As Integer) As Byte()
		Return CreateHash(System.Text.Encoding.UTF8.GetBytes(source), hashLength)
	End Function
	''' <summary>
	''' The SHA1 digest of the source is fitted to hashLength. For example, a length of 16 keeps the
	''' first 16 of the digest's 20 bytes.
	''' </summary>
	Public Shared Function CreateHash(source() As Byte, hashLength As Integer) As Byte()
		Dim hAlg As New SHA1CryptoServiceProvider

		Dim rv() As Byte = RedimHash(hAlg, hAlg.ComputeHash(source), hashLength)
		hAlg.Clear()
		hAlg.Dispose()
		Return rv
	End Function
	''' <summary>
	''' 20 matches the SHA1 digest length, so the base default hash is the plain digest.
	''' </summary>
	Protected Overridable Function GetDefaultHashSize() As Integer
		Return 20
	End Function

	Public Shared Function RedimHash(hash() As Byte, hashLength As Integer) As Byte()
		Dim hAlg As New SHA1CryptoServiceProvider
		Dim rv() As Byte = RedimHash(hAlg, hash, hashLength)
		hAlg.Clear()
		hAlg.Dispose()
		Return rv
	End Function
	''' <summary>
	''' The input bytes are kept as they are, then the SHA1 of the last added block is appended
	''' until hashLength is reached, and the excess is cut off. For example, 20 bytes and a length
	''' of 32 gives 20 + 20 = 40, cut to 32. A hashLength of 0 yields an empty array.
	''' </summary>
	Private Shared Function RedimHash(halg As SHA1CryptoServiceProvider, hash() As Byte, hashLength As Integer) As Byte()
		Dim hList As New ArrayList(hash)
		Do Until hList.Count >= hashLength
			hash = halg.ComputeHash(hash)
			hList.AddRange(hash)
		Loop
		If hList.Count > hashLength Then
			hList.RemoveRange(hashLength, hList.Count - hashLength)
		End If
		Return CType(hList.ToArray(GetType(Byte)), Byte())
	End Function
	''' <summary>
	''' Returns a new random 32-character GUID on every call, not a reusable description of the
	''' provider.
	''' </summary>
	Public Overridable Function ToXmlString() As String
		Return Guid.NewGuid.ToString("N")
	End Function
	Public Overridable Sub FromXmlString(xmlString As String)
	End Sub
End Class
End Namespace
