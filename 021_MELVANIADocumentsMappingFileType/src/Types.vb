Imports System.Collections.ObjectModel
Imports System.Drawing.Imaging
Imports System.Net
Imports MimetypeDetector
Imports MELVANIA.Core.Attribute
Imports MELVANIA.Core.IO
Imports MELVANIA.Core
Imports MELVANIA.Core.StringExtensions
Imports MELVANIA.Diagnostics.Logging

''' <summary>
''' File types helper class
''' </summary>
Public Class Types

    ''' <summary>
    ''' Storage type for file types
    ''' </summary>
    Private Shared _library As ICollection(Of GenericTypeItem)

    Private Shared _mimeTypeDetector As MimetypeDetector.MimetypeDetector

    Shared Sub New()

        ' The library is filled only here, and nothing in this class changes it afterwards.
        _library = New Collection(Of GenericTypeItem)
        ' This must be created before the loop below, because
        ' GetMimeTypesByExtensionForInitialization reads it for every file type.
        _mimeTypeDetector = New MimetypeDetector.MimetypeDetector

        ' load all nodes as GenericTypeItem

        Dim fileTypeMembers = GetDeclaredMembers(Of FileType)()

        For Each genericTypeMember In GetDeclaredMembers(Of GenericType)()

            Dim genericTypeValue = genericTypeMember.Value
            Dim groupItem As New GenericTypeItem(genericTypeValue)


            ' Matching is by name prefix, ignoring case. A FileType whose name starts with two
            ' GenericType names is added to both groups, and one that starts with none is in
            ' no group. GetFileTypeItem and everything built on it need each FileType in
            ' exactly one group.
            For Each fileTypeMember In fileTypeMembers.Where(Function(item) _
                                         item.Key.StartsWith(genericTypeMember.Key, StringComparison.OrdinalIgnoreCase))

                ' The extension is the FileType name minus its GenericType prefix,
                ' lower-cased. A FileType named WordDocx under GenericType.Word would get
                ' ".docx". A FileType named exactly like its GenericType gets no extension and
                ' the single MIME type String.Empty.
                Dim ext = fileTypeMember.Key.Substring(genericTypeMember.Key.Length).ToLowerInvariant
                ' The MIME type a FileType declares (FileTypeInfo) is the name the callers use: it goes first.
                Dim declared = If(String.IsNullOrEmpty(ext), Nothing, GetEnumValueAttributes(Of FileType, FileTypeInfoAttribute)(fileTypeMember.Value).FirstOrDefault?.MimeType)
                Dim mimeTypes = GetMimeTypesByExtensionForInitialization(ext)
                If Not String.IsNullOrEmpty(declared) Then mimeTypes = {declared}.Concat(If(mimeTypes, {})).Distinct(StringComparer.OrdinalIgnoreCase).ToList
                groupItem.AddSubType(fileTypeMember.Value, If(Not String.IsNullOrWhiteSpace(ext), "." + ext, Nothing), mimeTypes)
            Next

            _library.Add(groupItem)
        Next

    End Sub

    ''' <summary>
    ''' The members of an enum with the name each value was first declared under; later names of the
    ''' same value (aliases) are left out, as their ToString is not certain to give either name.
    ''' </summary>
    Private Shared Function GetDeclaredMembers(Of T)() As IEnumerable(Of KeyValuePair(Of String, T))
        Return GetType(T).GetFields(Global.System.Reflection.BindingFlags.Public Or Global.System.Reflection.BindingFlags.Static) _
                         .Select(Function(f) New KeyValuePair(Of String, T)(f.Name, CType(f.GetValue(Nothing), T))) _
                         .GroupBy(Function(m) m.Value).Select(Function(g) g.First).ToList
    End Function


    ''' <summary>
    ''' Gets the MIME types collection based on the provided extension.
    ''' </summary>
    ''' <param name="ext">The extension.</param>
    ''' <returns>The MIME types collection.</returns>
    ''' <seealso cref="IsVideo"/>
    ''' <seealso cref="IsOfficeDocument"/>
    ''' <seealso cref="IsWordDocument"/>
    Friend Shared Function GetMimeTypesByExtensionForInitialization(ext As String) As IEnumerable(Of String)
        If String.IsNullOrEmpty(ext) Then
            ' This is a one-element collection holding an empty string, not an empty
            ' collection. Items without an extension therefore still report one MIME type.
            Return {String.Empty}
        End If

        Dim mimeTypes = _mimeTypeDetector.GetMimeTypesByExtension(ext)
        If mimeTypes IsNot Nothing Then
            Return mimeTypes.Select(Function(mt) mt.Mimetype).AsEnumerable
        Else
            ' Nothing means the detector knows no type for the extension, so every reader of
            ' MimeTypes has to allow for it.
            Return Nothing
        End If
    End Function

    ''' <summary>
    '''     Gets the first item depends supposed priory.
    ''' </summary>
    ''' <param name="matches">The matches.</param>
    ''' <returns>FileTypeItem.</returns>
    Private Shared Function GetDefaultMatch(ByVal matches _
        As IEnumerable(Of FileTypeItem)) As FileTypeItem

        If matches IsNot Nothing AndAlso matches.Count = 0 Then
            Return FileTypeItem.None
        End If

        ' Count, the loop and First each enumerate matches again. For the lazy query built in
        ' GetFileTypeItemByMimeType, that rescans the whole library each time.
        If matches.Count = 1 Then
            Return matches.First
        End If


        ' if there's more than one mimetype for given extension first filter out the 'default' one.
        For Each item In matches
            Try
                Dim itemFileType = item?.FileType

                ' An attribute lookup error is logged and that candidate is skipped, rather
                ' than failing the whole lookup.
                Dim atts = GetEnumValueAttributes(Of FileType, FileTypeInfoAttribute)(itemFileType)
                If atts.Where(Function(attr) attr.IsDefault).Count <> 0 Then
                    Return item
                End If
            Catch ex As Exception
                Logger.Log(ex)
            End Try
        Next

        ' When no match carries an IsDefault attribute, the first one wins. The order is
        ' GenericType enum order, then FileType enum order within each group.
        Return matches.First
    End Function

    ''' <summary>
    '''     Gets the collection of all <see cref="FileTypeItem" />.
    ''' </summary>
    ''' <returns>IEnumerable(Of FileTypeItem).</returns>
    Private Shared Function GetFileTypeItems() As IEnumerable(Of FileTypeItem)
        ' Concatenation follows library order, which decides which match GetDefaultMatch
        ' returns first.
        Dim concated As List(Of FileTypeItem) = New List(Of FileTypeItem)
        For i As Integer = 0 To _library.Count - 1
            concated.AddRange(_library.ElementAtOrDefault(i).FileItems)
        Next
        Return concated
    End Function

    ''' <summary>
    ''' Gets the collection of all <see cref="GenericType"/>.
    ''' </summary>
    ''' <returns>The IEnumerable(Of GenericType) interface.</returns>
    Friend Shared Function GetGenericTypes() As IEnumerable(Of GenericType)

        Return _library.Select(Function(item) item.GenericType)

    End Function

    ''' <summary>
    '''     Gets the GenericType by FileType.
    ''' </summary>
    ''' <param name="ft">The file type.</param>
    ''' <returns>GenericType.</returns>
    Public Shared Function GetGenericType(ByVal ft As FileType) As GenericType

        Dim groupItem = _library.FirstOrDefault(Function(item)
                                                  ' If ft sits in more than one group, the first in
                                                  ' GenericType enum order wins.
                                                  Return item.FileItems.ToList.Exists(Function(fileItem) fileItem.FileType = ft)
                                              End Function)

        If groupItem IsNot Nothing Then
            Return groupItem.GenericType
        Else
            Return GenericType.None
        End If

    End Function


    ''' <summary>
    '''     Gets the type of the generic by file.
    ''' </summary>
    ''' <param name="path">The file path.</param>
    ''' <returns>GenericType.</returns>
    ''' <seealso cref="IsVideo" />
    ''' <seealso cref="IsOfficeDocument" />
    ''' <seealso cref="IsWordDocument" />
    Public Shared Function GetGenericTypeByFilePath(ByVal path As String) As GenericType

        Return GetGenericTypeByExtension(MELVANIA.Core.IO.Path.TryGetExtension(path))

    End Function

    ''' <summary>
    '''     Gets the type of the generic by file.
    ''' </summary>
    ''' <param name="ext">The extension.</param>
    ''' <returns>GenericType.</returns>
    ''' <seealso cref="IsVideo" />
    ''' <seealso cref="IsOfficeDocument" />
    ''' <seealso cref="IsWordDocument" />
    Public Shared Function GetGenericTypeByExtension(ByVal ext As String) As GenericType

        ' Whitespace-only input stops here, whereas GetFileTypeItemByExtension only rejects
        ' null or empty.
        If String.IsNullOrWhiteSpace(ext) Then Return GenericType.None

        ' GetFileTypeItemByExtension returns FileTypeItem.None for no match, so the
        ' GenericType is read from that item.
        Return GetFileTypeItemByExtension(ext).GenericType

    End Function

    ''' <summary>
    '''     Gets the type of the generic file by mime.
    ''' </summary>
    ''' <param name="mimeType">Type of the MIME.</param>
    ''' <returns>GenericType.</returns>
    Public Shared Function GetGenericTypeByMimeType(ByVal mimeType As String) As GenericType

        Dim item = GetFileTypeItemByMimeType(mimeType)
        If item IsNot Nothing Then
            Return item.GenericType
        Else
            Return GenericType.None
        End If

    End Function

    ''' <summary>
    '''     Gets the type of the file by file path.
    ''' </summary>
    ''' <param name="path">Path to the file.</param>
    ''' <returns>FileType.</returns>
    Public Shared Function GetFileTypeByFilePath(ByVal path As String) As FileType
        If Not String.IsNullOrWhiteSpace(path) Then
            Return GetFileTypeByExtension(MELVANIA.Core.IO.Path.TryGetExtension(path))
        End If
        Return FileType.None
    End Function

    ''' <summary>
    '''     Gets the type of the file by extension.
    ''' </summary>
    ''' <param name="ext">The extension.</param>
    ''' <returns>FileType.</returns>
    Public Shared Function GetFileTypeByExtension(ByVal ext As String) As FileType

        If String.IsNullOrWhiteSpace(ext) Then Return FileType.None

        Dim item = GetFileTypeItemByExtension(ext)
        If Not item Is Nothing Then
            Return item.FileType
        End If

        Return FileType.None
    End Function

    ''' <summary>
    '''     Gets the collection of <see cref="FileType" /> by generic type.
    ''' </summary>
    ''' <param name="gt">The type of the file.</param>
    ''' <returns>The collection of FileType.</returns>
    Public Shared Function GetFileTypes(ByVal gt As GenericType) As IEnumerable(Of FileType)

        ' The constructor adds each GenericType exactly once, so this throws only for a value
        ' outside the enum.
        Return _library.Single(Function(item) item.GenericType = gt).FileItems.Select(Function(item) item.FileType)

    End Function

    ''' <summary>
    '''     Gets the type of the file by MIME.
    ''' </summary>
    ''' <param name="mimeType">Type of the MIME.</param>
    ''' <returns>FileType.</returns>
    Public Shared Function GetFileTypeByMimeType(ByVal mimeType As String) As FileType

        Dim item = GetFileTypeItemByMimeType(mimeType)
        If Not item Is Nothing Then
            Return item.FileType
        End If

        Return FileType.None
    End Function

    ''' <summary>
    '''     Gets the <see cref="FileTypeItem" /> by extension.
    ''' </summary>
    ''' <param name="ext">The extension.</param>
    ''' <returns>FileTypeItem.</returns>
    Public Shared Function GetFileTypeItemByExtension(ByVal ext As String) As FileTypeItem

        If String.IsNullOrEmpty(ext) Then Return FileTypeItem.None

        ' Stored extensions carry a leading dot, so ext must include it: ".docx" can match,
        ' but "docx" never does.
        Dim items = GetFileTypeItems().Where(Function(item) String.Compare(item.Extension, ext, StringComparison.OrdinalIgnoreCase) = 0).ToArray()

        ' check if there are more matches
        ' if there is no match or only one, simply return the first one
        Return GetDefaultMatch(items)
    End Function

    Public Shared Function GetFileTypeItemByFilePath(ByVal path As String) As FileTypeItem

        Dim uriType = GetUriType(path)

        Select Case uriType
            Case FileType.UriHttp
                ' A failed or timed-out request returns "text/html" rather than an empty
                ' string, so the lookup continues with that type. This call blocks for up to
                ' one second.
                Dim mimeType = GetMimeTypeByWebAddress(path)
                If Not String.IsNullOrEmpty(mimeType) Then
                    ' A content type not in the library gives FileTypeItem.None, not the
                    ' UriHttp item.
                    Return GetFileTypeItemByMimeType(mimeType)
                Else
                    ' GetFileTypeItem needs this FileType to sit in exactly one group,
                    ' otherwise Single throws.
                    Return GetFileTypeItem(uriType)
                End If

            Case FileType.UriFtp
                Return GetFileTypeItem(uriType)

            Case Else
                ' Local paths, file and chrome URIs and non-URIs all resolve by extension.
                Dim ext = MELVANIA.Core.IO.Path.TryGetExtension(path)
                Return GetFileTypeItemByExtension(ext)
        End Select


    End Function

    ''' <summary>
    '''     Gets the specified <see cref="FileTypeItem" /> by extension.
    ''' </summary>
    ''' <param name="ft">The FileType.</param>
    ''' <returns>FileTypeItem.</returns>
    Public Shared Function GetFileTypeItem(ByVal ft As FileType) As FileTypeItem

        ' Single throws InvalidOperationException when ft is in no group or in more than one.
        Return GetFileTypeItems().Single(Function(item) item.FileType = ft)

    End Function

    ''' <summary>
    '''     Gets the collection of <see cref="FileTypeItem" /> by generic type.
    ''' </summary>
    ''' <param name="gt">The GenericType.</param>
    ''' <returns>IEnumerable(Of FileTypeItem).</returns>
    Public Shared Function GetFileTypeItems(ByVal gt As GenericType) As IEnumerable(Of FileTypeItem)

        Return _library.Single(Function(item) item.GenericType = gt).FileItems.AsEnumerable

    End Function

    ''' <summary>
    '''     Gets specified <see cref="FileTypeItem" /> by MIME type.
    ''' </summary>
    ''' <param name="mimeType">The MIME type.</param>
    ''' <returns>FileTypeItem.</returns>
    Public Shared Function GetFileTypeItemByMimeType(ByVal mimeType As String) As FileTypeItem

        If String.IsNullOrWhiteSpace(mimeType) Then Return FileTypeItem.None

        Dim items = _library.SelectMany(Function(item)
                                            Return _
                                                item.FileItems.Where(
                                                    Function(subItem)

                                                        Return _
                                                            subItem.MimeTypes IsNot Nothing AndAlso
                                                            subItem.MimeTypes.ToList.Exists(Function(
                                                                mimeTypeItem
                                                                ) _
                                                                                                String.Compare(
                                                                                                    mimeTypeItem,
                                                                                                    mimeType,
                                                                                                    StringComparison.OrdinalIgnoreCase) = 0)
                                                    End Function).Select(Function(item2) item2)
                                        End Function)

        ' check if there are more matches
        ' if there is no match or only one, simply return the first one
        Return GetDefaultMatch(items)
    End Function

    ''' <summary>
    ''' Gets the MIME type by given web address.
    ''' </summary>
    ''' <param name="address">The web address.</param>
    ''' <returns>The MIME type represented by INET format string.</returns>
    ''' <remarks>The timeout for the web request is set to 1s instead of the <seealso cref="WebRequest.Timeout"></seealso> default 100s value.
    ''' The <seealso cref="WebRequest.CachePolicy" /> is set to <see cref="System.Net.Cache.RequestCacheLevel.Default">Default</see>.</remarks>
    Public Shared Function GetMimeTypeByWebAddress(ByVal address As String) As String
        Return GetMimeTypeByWebAddress(address, TimeSpan.FromSeconds(1))
    End Function

    ''' <summary>
    ''' Gets the MIME type by given web address.
    ''' </summary>
    ''' <param name="address">The web address.</param>
    ''' <param name="timeout">The timeout.</param>
    ''' <returns>The MIME type represented by INET format string.</returns>
    ''' <remarks>The <seealso cref="WebRequest.CachePolicy" /> is set to <see cref="System.Net.Cache.RequestCacheLevel.Default">Default</see>.</remarks>
    Public Shared Function GetMimeTypeByWebAddress(ByVal address As String, ByVal timeout As TimeSpan) As String
        ' From this overload down, failures return "text/html".
        Return GetMimeTypeByWebAddress(address, timeout, "text/html")

    End Function

    ''' <summary>
    ''' Gets the MIME type by given web address.
    ''' </summary>
    ''' <param name="address">The web address.</param>
    ''' <param name="timeout">The timeout.</param>
    ''' <param name="defaultMimeType">The default MIME type.</param>
    ''' <returns>The MIME type represented by INET format string.</returns>
    ''' <remarks>The <seealso cref="WebRequest.CachePolicy" /> is set to <see cref="System.Net.Cache.RequestCacheLevel.Default">Default</see>.</remarks>
    Public Shared Function GetMimeTypeByWebAddress(ByVal address As String, ByVal timeout As TimeSpan, ByVal defaultMimeType As String) As String

        Dim mimeType = defaultMimeType
        Dim req As WebRequest = Nothing

        Try
            req = WebRequest.Create(address)
            ' For the one-second default this is 1000. A timeout over Integer.MaxValue
            ' milliseconds overflows here, and the Timeout setter refuses a negative one other
            ' than -1 ms. Both are caught below and the default is returned.
            req.Timeout = CInt(timeout.TotalMilliseconds)
            req.CachePolicy = New System.Net.Cache.RequestCachePolicy(System.Net.Cache.RequestCacheLevel.Default)
            Using resp = req.GetResponse
                ' ContentType rejects an empty or malformed header, which lands in the general
                ' Catch. MediaType drops parameters, so "text/html; charset=utf-8" gives
                ' "text/html".
                Dim contentType = New System.Net.Mime.ContentType(resp.ContentType)
                mimeType = contentType.MediaType
            End Using

        Catch ex As WebException
            ' The exception data is filled in before logging, so the log entry carries the
            ' call arguments.
            GetMimeTypeByWebAddressExceptionHandler(address, timeout, defaultMimeType, ex)
            ' This is also reached for error status codes such as 404. req is Nothing when
            ' Create itself failed, and the handler allows for that.
            GetMimeTypeByWebAddressWebExceptionHandler(req, ex)
            Logger.Log(ex)
            If ex.Response IsNot Nothing Then ex.Response.Close()

        Catch ex As Exception
            GetMimeTypeByWebAddressExceptionHandler(address, timeout, defaultMimeType, ex)
            Logger.Log(ex)

        End Try

        ' Every exception caught above ends with defaultMimeType being returned.
        Return mimeType

    End Function

    Private Shared Sub GetMimeTypeByWebAddressExceptionHandler(ByVal address As String, ByVal timeout As TimeSpan, ByVal defaultMimeType As String, ByVal ex As System.Exception)
        ex.AddOrUpdateData("address".FirstCharToUpperIfNot(), address)
        ex.AddOrUpdateData("timeout".FirstCharToUpperIfNot(), timeout.ToString)
        ex.AddOrUpdateData("defaultMimeType".FirstCharToUpperIfNot(), defaultMimeType)
    End Sub

    Private Shared Sub GetMimeTypeByWebAddressWebExceptionHandler(ByVal request As WebRequest, ByVal ex As System.Net.WebException)
        If request IsNot Nothing Then
            ex.AddOrUpdateData([String].Concat(NameOf(WebRequest), ".", NameOf(request.Timeout)), Convert.ToString(request.Timeout))
            ex.AddOrUpdateData([String].Concat(NameOf(WebRequest), ".", NameOf(request.CachePolicy)), Convert.ToString(request.CachePolicy))
            ' Only whether a proxy is set is recorded, not the proxy itself.
            ex.AddOrUpdateData([String].Concat(NameOf(WebRequest), ".Has", NameOf(request.Proxy)), Convert.ToString(request.Proxy IsNot Nothing))
            ex.AddOrUpdateData([String].Concat(NameOf(WebRequest), ".", NameOf(request.UseDefaultCredentials)), Convert.ToString(request.UseDefaultCredentials))
        End If
    End Sub


    ''' <summary>
    '''     Gets the MIME type associated with the extension of a specified file name and path.
    '''     Returns 'application/octet-stream' if the path parameter is a null reference (Nothing in Visual Basic) or
    '''     string.Empty.
    ''' </summary>
    ''' <param name="path">
    '''     The file path.
    ''' </param>
    ''' <param name="localOnly">if set to <c>true</c> then web requests are disabled otherwise its possible to use web requests to get the mime type of a web address.</param>
    ''' <returns>The mime type as string.</returns>
    ''' <remarks>If MIME type could not be determined, try calling <see cref="GetMimeTypeByWebAddress">GetMimeTypeByWebAddress</see>.</remarks>
    Public Shared Function GetMimeTypeByFileName(path As String, Optional localOnly As Boolean = False) As String

        ' in case mimeType is not known use default 'application/octet-stream'
        If String.IsNullOrEmpty(path) Then
            Return "application/octet-stream"
        End If

        Dim uriType = GetUriType(path)
        Dim item = GetFileTypeItemByExtension(MELVANIA.Core.IO.Path.TryGetExtension(path))

        If item IsNot Nothing Then

            ' When MimeTypes is Nothing the comparison yields Nothing, which If treats as
            ' False, so the Else branch runs.
            If item.MimeTypes?.Count > 0 Then
                Return item.MimeTypes.FirstOrDefault
            Else

                Select Case uriType
                    Case FileType.UriHttp

                        If localOnly Then
                            Return "text/html"
                        Else
                            ' This performs a blocking web request of up to one second; pass
                            ' localOnly to avoid it.
                            Return GetMimeTypeByWebAddress(path)
                        End If

                    Case FileType.UriChrome
                        Return "text/html"

                End Select

                ' This is reached for plain paths and for URIs other than http and chrome.
                Logger.Log(String.Format("MimeType for the extension '{0}' could not be determined.", item.Extension))

                ' MimeMapping returns "application/octet-stream" for extensions it does not
                ' know.
                Return System.Web.MimeMapping.GetMimeMapping(path)
            End If

        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    '''     Gets the MIME type by the file type.
    ''' </summary>
    ''' <param name="fileType">The FileType.</param>
    ''' <returns>String.</returns>
    Public Shared Function GetMimeTypeByFileType(fileType As FileType) As String

        Dim items = GetFileTypeItem(fileType).MimeTypes
        ' This never returns Nothing: a missing list or a missing first entry becomes
        ' String.Empty.
        Dim firstItem = If(items Is Nothing, Nothing, items.FirstOrDefault)

        If firstItem Is Nothing Then firstItem = String.Empty

        Return firstItem

    End Function

    ''' <summary>
    '''     Gets the MIME type by the file type.
    ''' </summary>
    ''' <param name="fileTypes">The FileTypes.</param>
    ''' <returns>String.</returns>
    Public Shared Function GetMimeTypeByFileType(ParamArray fileTypes() As FileType) As IEnumerable(Of String)

        If fileTypes Is Nothing Then Return Enumerable.Empty(Of String)()

        ' Empty results are dropped and duplicates are removed, ignoring case.
        Return _
            fileTypes.[Select](Function(x) GetMimeTypeByFileType(x)).Where(Function(x) Not String.IsNullOrEmpty(x)) _
                     .Distinct(StringComparer.OrdinalIgnoreCase)

    End Function

    ''' <summary>
    '''     Gets the MIME type by extension.
    ''' </summary>
    ''' <param name="ext">The extension.</param>
    ''' <returns>The MIME type.</returns>
    Public Shared Function GetMimeTypeByExtension(ByVal ext As String) As String

        Dim items = GetMimeTypesByExtension(ext)
        ' This is Nothing when the detector knew no MIME type for the extension.
        If items Is Nothing Then Return Nothing

        Return items.FirstOrDefault

    End Function

    ''' <summary>
    '''     Gets the collection of MIME types by extension.
    ''' </summary>
    ''' <param name="ext">The extension.</param>
    ''' <returns>The collection of MIME types.</returns>
    Public Shared Function GetMimeTypesByExtension(ByVal ext As String) As IEnumerable(Of String)
        Return GetFileTypeItemByExtension(ext).MimeTypes
    End Function

    ''' <summary>
    '''     Gets the collection of MIME types by generic type.
    ''' </summary>
    ''' <param name="genericType">The file type.</param>
    ''' <returns>The collection of MIME types.</returns>
    Public Shared Function GetMimeTypes(ByVal genericType As GenericType) As IEnumerable(Of String)

        Dim result As List(Of String) = New List(Of String)
        For Each fileItem As FileTypeItem In GetFileTypeItems(genericType)
            If fileItem.MimeTypes IsNot Nothing Then
                result.AddRange(fileItem.MimeTypes)
            End If
        Next

        ' Several extensions can share a MIME type, hence the case-insensitive Distinct.
        Return result.Distinct(StringComparer.OrdinalIgnoreCase)

    End Function

    ''' <summary>
    '''     Gets the collection of MIME types by generic type.
    ''' </summary>
    ''' <param name="genericType">The file type.</param>
    ''' <returns>The collection of MIME types.</returns>
    Public Shared Function GetMimeTypes(ByVal genericType As IEnumerable(Of GenericType)) As IEnumerable(Of String)
        ' There is no Distinct across groups, so a MIME type shared by two generic types
        ' appears twice.
        Return genericType.SelectMany(Function(gt) GetMimeTypes(gt))
    End Function

    ''' <summary>
    '''     Gets the collection of MIME types.
    ''' </summary>
    ''' <param name="fileType">The file type.</param>
    ''' <returns>The collection of MIME types.</returns>
    Public Shared Function GetMimeTypes(ByVal fileType As FileType) As IEnumerable(Of String)
        Return GetFileTypeItem(fileType).MimeTypes
    End Function

    ''' <summary>
    '''     Gets the collection of Microsoft Office Documents MIME types.
    ''' </summary>
    ''' <returns>The on collection of MIME types.</returns>
    Public Shared Function GetOfficeMimeTypes() As IEnumerable(Of String)
        Return GetMimeTypes(New GenericType() {GenericType.Word,
                                               GenericType.Cells,
                                               GenericType.Slides})
    End Function

    ''' <summary>
    '''     Gets the MIME type by image format.
    ''' </summary>
    ''' <param name="imageFormat">The image format.</param>
    ''' <returns>The MIME type as String.</returns>
    Public Shared Function GetMimeTypeByImageFormat(imageFormat As ImageFormat) As String
        ' Only formats with a GDI+ encoder are found; any other format gives
        ' "application/octet-stream".
        Return _
            If(ImageCodecInfo.GetImageEncoders().FirstOrDefault(Function(x) x.FormatID = imageFormat.Guid)?.MimeType,
               "application/octet-stream")
    End Function

    ''' <summary>
    '''     Gets the image format by MIME type.
    ''' </summary>
    ''' <param name="mimeType">The MIME type.</param>
    ''' <returns>The ImageFormat instance.</returns>
    Public Shared Function GetImageFormatByMimeType(mimeType As String) As ImageFormat
        Dim id =
                If(ImageCodecInfo.GetImageEncoders().FirstOrDefault(Function(x) x.MimeType.Equals(mimeType, StringComparison.OrdinalIgnoreCase))?.FormatID,
                   Guid.Empty)

        ' No encoder advertises this MIME type.
        If id = Guid.Empty Then Return Nothing

        Return New ImageFormat(id)
    End Function

    ''' <summary>
    '''     Gets the collection of extensions by <see cref="GenericType" />.
    ''' </summary>
    ''' <param name="gt">The FileType.</param>
    ''' <returns>The collection of extensions.</returns>
    Public Shared Function GetFileTypeExtensions(ByVal gt As GenericType) As IEnumerable(Of String)
        ' A FileType without an extension contributes Nothing to this list.
        Return GetFileTypeItems(gt).[Select](Function(st) st.Extension).AsEnumerable
    End Function

    ''' <summary>
    '''     Gets the extension by the MIME type.
    ''' </summary>
    ''' <param name="mimeType">The MIME type.</param>
    ''' <returns>
    '''     The extension represented by string including the leading '.' dot. However if the mimeType could not be
    '''     matched with any known extension the empty string is being returend.
    ''' </returns>
    Public Shared Function GetExtensionByMimeType(ByVal mimeType As String) As String
        Return GetFileTypeItemByMimeType(mimeType).Extension
    End Function

    ''' <summary>
    '''     Gets the extension by the FileType.
    ''' </summary>
    ''' <param name="ft">The FileType.</param>
    ''' <returns>
    '''     The extension represented by string including the leading '.' dot. However if the mimeType could not be
    '''     matched with any known extension the empty string is being returend.
    ''' </returns>
    Public Shared Function GetExtensionByFileType(ByVal ft As FileType) As String
        Return GetFileTypeItem(ft).Extension
    End Function


    Private Shared Function TryEncodeUriString(uriString As String) As String
        Try
            Return System.Web.HttpUtility.UrlEncode(uriString)
        Catch ex As Exception
            Return uriString
        End Try
    End Function


    Public Shared Function IsUri(uriString As String) As Boolean
        Return Uri.IsWellFormedUriString(TryEncodeUriString(uriString), UriKind.RelativeOrAbsolute)
    End Function

    Public Shared Function IsHttp(uriString As String) As Boolean
        Try
            Return GetUriType(uriString) = FileType.UriHttp
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function IsFile(uriString As String) As Boolean
        Try
            Return GetUriType(uriString) = FileType.UriFile
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function GetUriType(uriString As String) As FileType
        Dim uriResult As Uri = Nothing
        If Not IsUri(uriString) Then
            Return FileType.None
        End If

        Dim created = Uri.TryCreate(uriString, UriKind.RelativeOrAbsolute, uriResult)
        ' Only absolute URIs get a type. A local path such as "C:\a.txt" parses as an absolute
        ' file URI and gives UriFile, while a relative "a.txt" gives None.
        If Not created OrElse Not uriResult.IsAbsoluteUri Then
            Return FileType.None
        End If

        Return GetUriType(uriResult)
    End Function

    Public Shared Function GetUriType(uri As System.Uri) As FileType
        ' http and https both map to UriHttp.
        If [String].Equals(uri.Scheme, System.Uri.UriSchemeHttp, StringComparison.OrdinalIgnoreCase) OrElse [String].Equals(uri.Scheme, System.Uri.UriSchemeHttps, StringComparison.OrdinalIgnoreCase) Then
            Return FileType.UriHttp
        ElseIf [String].Equals(uri.Scheme, System.Uri.UriSchemeFtp, StringComparison.OrdinalIgnoreCase) Then
            Return FileType.UriFtp
        ElseIf uri.IsFile Then
            Return FileType.UriFile
        ElseIf [String].Equals(uri.Scheme, "chrome", StringComparison.OrdinalIgnoreCase) Then
            Return FileType.UriChrome
        End If

        Return FileType.None
    End Function


#Region "IsXxxx"

    Public Shared Function IsVideo(mimeType As String) As Boolean
        ' This is decided by MIME type only; an unknown type maps to GenericType.None and
        ' gives False.
        Return GetGenericTypeByMimeType(mimeType) = GenericType.Video
    End Function

    Public Shared Function IsOfficeDocument(mimeType As String) As Boolean
        Return {GenericType.Word, GenericType.Cells, GenericType.Slides}.Contains(GetGenericTypeByMimeType(mimeType))
    End Function

    Public Shared Function IsWordDocument(mimeType As String) As Boolean
        Return GetGenericTypeByMimeType(mimeType) = GenericType.Word
    End Function
#End Region


End Class
