Imports System.Runtime.CompilerServices
Imports MELVANIA.Core.Collections
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO

Namespace DocumentMappingsExtensions

  ''' <summary>
  ''' Defines extension methods for the <see cref="IDocumentMapping"/> interface.
  ''' </summary>
  Public Module DocumentMappingsExtensions

#Region "IDocumentMapping"

    ''' <summary>
    ''' Only IsSupported(genericType) uses this check. A MIME type that is null, empty, or reported
    ''' as the default by MimeTypes.IsDefault counts as invalid, so that overload answers False
    ''' without searching the mappings. The other overloads skip this check and pass such values
    ''' straight to the lookup.
    ''' </summary>
    Private Function IsMimeTypeValid(ByVal mimeType As String) As Boolean

      Return ((Not String.IsNullOrEmpty(mimeType)) AndAlso (Not MimeTypes.IsDefault(mimeType)))

    End Function

#End Region

#Region "GetDocumentMapping"

#Region "GetDocumentMapping (mimeType)"

    ''' <summary>
    ''' Gets the <see cref="IDocumentMapping"/> with the specified <paramref name="mimeType"/> from this collection.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="mimeType">MIME type.</param>
    ''' <returns>An <see cref="IDocumentMapping"/>.</returns>
    ''' <remarks>MIME type.</remarks>
    <Extension()>
    Public Function GetDocumentMapping(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                       ByVal mimeType As String) As IDocumentMapping

      ' The first mapping in enumeration order whose SupportedMimeTypes contains the type wins.
      ' When two mappings claim the same type, the order of the collection decides which handler
      ' is used. Matching is ordinal and case-insensitive, so "Application/PDF" and
      ' "application/pdf" find the same mapping. Returns Nothing when no mapping matches, and
      ' always for an empty collection.
      Return documentMappings.FirstOrDefault(Function(dm) dm.SupportedMimeTypes.Contains(mimeType, StringComparer.OrdinalIgnoreCase))

    End Function

#End Region

#Region "GetDocumentMappingByPath (path)"

    ''' <summary>
    ''' Gets the <see cref="IDocumentMapping"/> that supports the document type given by the specified <paramref name="path"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="path">The path to a file to be checked.</param>
    ''' <returns>An <see cref="IDocumentMapping"/>.</returns>
    ''' <remarks>MIME type.</remarks>
    <Extension()>
    Public Function GetDocumentMappingByPath(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                             ByVal path As String) As IDocumentMapping

      ' The MIME type comes from the path through Types.GetMimeTypeByFileName. It is then looked
      ' up like any other MIME type, with the same first-match and case rules.
      Return documentMappings.GetDocumentMapping(Types.GetMimeTypeByFileName(path, False))

    End Function

#End Region

#Region "GetDocumentMapping (file)"

    ''' <summary>
    ''' Gets the <see cref="IDocumentMapping"/> for the specified <see cref="IO.IFile"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="file">The <see cref="IO.IFile"/> for which to get the <see cref="IDocumentMapping"/>.</param>
    ''' <returns>An <see cref="IDocumentMapping"/>.</returns>
    ''' <exception cref="System.ArgumentNullException"></exception>
    <Extension()>
    Public Function GetDocumentMapping(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                       ByVal file As IFile) As IDocumentMapping

      ' This check runs first, so a null file raises ArgumentNullException naming the parameter
      ' instead of failing on the MimeType access.
      ArgumentValidation.ThrowIfNull(file, NameOf(file))

      ' Only the MIME type the file object reports is used for the lookup.
      Return documentMappings.GetDocumentMapping(file.MimeType)

    End Function

#End Region

#Region "GetDocumentMapping (attachment)"

    ''' <summary>
    ''' Gets the <see cref="IDocumentMapping"/> for the specified <see cref="IAttachment"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="attachment">The <see cref="IAttachment"/> for which to get the <see cref="IDocumentMapping"/>.</param>
    ''' <returns>An <see cref="IDocumentMapping"/>.</returns>
    ''' <exception cref="System.ArgumentNullException"></exception>
    <Extension()>
    Public Function GetDocumentMapping(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                       ByVal attachment As IAttachment) As IDocumentMapping

      ' This check runs first, so a null attachment raises ArgumentNullException instead of
      ' failing on the MimeType access.
      ArgumentValidation.ThrowIfNull(attachment, NameOf(attachment))

      Return documentMappings.GetDocumentMapping(attachment.MimeType)

    End Function

#End Region

#Region "GetDocumentMapping (genericType)"

    ''' <summary>
    ''' Gets the <see cref="IDocumentMapping"/> with the specified <paramref name="genericType"/> from this collection.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="genericType">The <see cref="GenericType"/>.</param>
    ''' <returns>An <see cref="IDocumentMapping"/>.</returns>
    ''' <remarks>MIME type.</remarks>
    <Extension()>
    Public Function GetDocumentMapping(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                       ByVal genericType As GenericType) As IDocumentMapping

      ' Only the first MIME type listed for the family is looked up, so the order
      ' Types.GetMimeTypes returns matters. A mapping that supports another type of the same
      ' family is not found. A family with no types gives Nothing, which is passed on to the
      ' lookup.
      Dim mimeType As String = (From GenericTypeMimeType As String In Types.GetMimeTypes(genericType)).FirstOrDefault()

      Return documentMappings.GetDocumentMapping(mimeType)

    End Function

#End Region

#End Region

#Region "TryGetDocumentMapping"

#Region "TryGetDocumentMapping (mimeType)"

    ''' <summary>
    ''' Tries to get the <see cref="IDocumentMapping"/> with the specified <paramref name="mimeType"/> from this collection.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="mimeType">MIME type.</param>
    ''' <param name="documentMapping">When this method returns, contains the <see cref="IDocumentMapping"/> that was found for the specified <paramref name="mimeType"/>,
    ''' if the <paramref name="mimeType"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    ''' <returns>A <see cref="Boolean"/> value.</returns>
    ''' <remarks>MIME type.</remarks>
    <Extension()>
    Public Function TryGetDocumentMapping(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                          ByVal mimeType As String,
                                          ByRef documentMapping As IDocumentMapping) As Boolean

      ' Delegating to GetDocumentMapping keeps the matching rules of both methods identical.
      Dim dm As IDocumentMapping = documentMappings.GetDocumentMapping(mimeType)
      ' documentMapping is written only on success. On False it keeps whatever value the caller
      ' passed in, so callers must test the return value rather than the argument.
      If (dm IsNot Nothing) Then
        documentMapping = dm
        Return True
      Else
        Return False
      End If

    End Function

#End Region

#Region "TryGetDocumentMappingByPath (path)"

    ''' <summary>
    ''' Tries to get the <see cref="IDocumentMapping"/> that supports the document type given by the specified <paramref name="path"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="path">The path to a file to be checked.</param>
    ''' <param name="documentMapping">When this method returns, contains the <see cref="IDocumentMapping"/> that was found for the specified <paramref name="path"/>,
    ''' if the <paramref name="path"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    ''' <returns>A <see cref="Boolean"/> value.</returns>
    ''' <remarks>MIME type.</remarks>
    <Extension()>
    Public Function TryGetDocumentMappingByPath(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                                ByVal path As String,
                                                ByRef documentMapping As IDocumentMapping) As Boolean

      ' The path is turned into a MIME type the same way as in GetDocumentMappingByPath, and the
      ' same first-match rule applies.
      Return documentMappings.TryGetDocumentMapping(Types.GetMimeTypeByFileName(path, False), documentMapping)

    End Function

#End Region

#Region "TryGetDocumentMapping (file)"

    ''' <summary>
    ''' Tries to get the <see cref="IDocumentMapping"/> for the specified <see cref="IO.IFile"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="file">The <see cref="IO.IFile"/> for which to get the <see cref="IDocumentMapping"/>.</param>
    ''' <param name="documentMapping">When this method returns, contains the <see cref="IDocumentMapping"/> that was found for the specified <paramref name="file"/>,
    ''' if the <paramref name="file"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    <Extension()>
    Public Function TryGetDocumentMapping(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                          ByVal file As IFile,
                                          ByRef documentMapping As IDocumentMapping) As Boolean

      ' Unlike GetDocumentMapping(file), a null file returns False here instead of throwing, and
      ' documentMapping is left unchanged.
      If (file Is Nothing) Then
        Return False
      Else
        Return documentMappings.TryGetDocumentMapping(file.MimeType, documentMapping)
      End If

    End Function

#End Region

#Region "TryGetDocumentMapping (attachment)"

    ''' <summary>
    ''' Tries to get the <see cref="IDocumentMapping"/> for the specified <see cref="IAttachment"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="attachment">The <see cref="IAttachment"/> for which to get the <see cref="IDocumentMapping"/>.</param>
    ''' <param name="documentMapping">When this method returns, contains the <see cref="IDocumentMapping"/> that was found for the specified <paramref name="attachment"/>,
    ''' if the <paramref name="attachment"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    <Extension()>
    Public Function TryGetDocumentMapping(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                          ByVal attachment As IAttachment,
                                          ByRef documentMapping As IDocumentMapping) As Boolean

      ' A null attachment returns False without throwing, like the file overload of this method.
      If (attachment Is Nothing) Then
        Return False
      Else
        Return documentMappings.TryGetDocumentMapping(attachment.MimeType, documentMapping)
      End If

    End Function

#End Region

#Region "TryGetDocumentMapping (genericType)"

    ''' <summary>
    ''' Tries to get the <see cref="IDocumentMapping"/> with the specified <paramref name="genericType"/> from this collection.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="genericType">The <see cref="GenericType"/>.</param>
    ''' <param name="documentMapping">When this method returns, contains the <see cref="IDocumentMapping"/> that was found for the specified <paramref name="genericType"/>,
    ''' if the <paramref name="genericType"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    ''' <returns>A <see cref="Boolean"/> value.</returns>
    ''' <remarks>MIME type.</remarks>
    <Extension()>
    Public Function TryGetDocumentMapping(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                          ByVal genericType As GenericType,
                                          ByRef documentMapping As IDocumentMapping) As Boolean

      ' Only the first MIME type of the family is tried, as in GetDocumentMapping(genericType). An
      ' empty family looks up Nothing.
      Dim mimeType As String = (From GenericTypeMimeType As String In Types.GetMimeTypes(genericType)).FirstOrDefault()

      Return documentMappings.TryGetDocumentMapping(mimeType, documentMapping)

    End Function

#End Region

#End Region

#Region "CreateDocument"

#Region "CreateDocument (mimeType)"

    ''' <summary>
    ''' Creates a document from this collection that supports the file type given by <paramref name="mimeType"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="mimeType">MIME type.</param>
    ''' <returns>An <see cref="IDocument"/> object.</returns>
    ''' <exception cref="MimeTypeNotSupportedException"></exception>
    <Extension()>
    Public Function CreateDocument(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                   ByVal mimeType As String) As IDocument

      Dim dm As IDocumentMapping = Nothing
      ' The exception carries the requested MIME type. This can be Nothing when a family produced
      ' no type.
      If (documentMappings.TryGetDocumentMapping(mimeType, dm) = True) Then
        ' The first matching mapping builds the document, and any exception it throws propagates
        ' unchanged.
        Return dm.CreateDocument
      Else
        Throw New MimeTypeNotSupportedException(mimeType)
      End If

    End Function

#End Region

#Region "CreateDocument (path)"

    ''' <summary>
    ''' Creates a document from this collection that supports the file type given by the specified <paramref name="path"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="path">The path to a file to be checked.</param>
    ''' <returns>An <see cref="IDocument"/> object.</returns>
    ''' <exception cref="MimeTypeNotSupportedException"></exception>
    <Extension()>
    Public Function CreateDocumentByPath(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                         ByVal path As String) As IDocument

      ' An unsupported file type surfaces as MimeTypeNotSupportedException for the derived MIME
      ' type, not for the path.
      Dim mimeType As String = Types.GetMimeTypeByFileName(path, False)
      Return documentMappings.CreateDocument(mimeType)

    End Function

#End Region

#Region "CreateDocument (file)"

    ''' <summary>
    ''' Creates a document from this collection that supports the file type given by the specified <paramref name="file"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="file">The <see cref="IO.IFile"/> containing the data.</param>
    ''' <returns>An <see cref="IDocument"/> object.</returns>
    ''' <exception cref="MimeTypeNotSupportedException"></exception>
    ''' <exception cref="System.ArgumentNullException"></exception>
    <Extension()>
    Public Function CreateDocument(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                   ByVal file As IFile) As IDocument

      ' A null file raises ArgumentNullException, not MimeTypeNotSupportedException.
      ArgumentValidation.ThrowIfNull(file, NameOf(file))

      Return documentMappings.CreateDocument(file.MimeType)

    End Function

#End Region

#Region "CreateDocument (attachment)"

    ''' <summary>
    ''' Creates a document from this collection that supports the file type given by the specified <paramref name="attachment"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="attachment">The <see cref="IAttachment"/> containing the data.</param>
    ''' <returns>An <see cref="IDocument"/> object.</returns>
    ''' <exception cref="MimeTypeNotSupportedException"></exception>
    ''' <exception cref="System.ArgumentNullException"></exception>
    <Extension()>
    Public Function CreateDocument(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                   ByVal attachment As IAttachment) As IDocument

      ' A null attachment raises ArgumentNullException, not MimeTypeNotSupportedException.
      ArgumentValidation.ThrowIfNull(attachment, NameOf(attachment))

      Return documentMappings.CreateDocument(attachment.MimeType)

    End Function

#End Region

#Region "CreateDocument (genericType)"

    ''' <summary>
    ''' Creates a document from this collection that supports the <see cref="GenericType"/> given by <paramref name="genericType"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="genericType">The <see cref="GenericType"/>.</param>
    ''' <returns>An <see cref="IDocument"/> object.</returns>
    ''' <exception cref="MimeTypeNotSupportedException"></exception>
    ''' <remarks>MIME type.</remarks>
    <Extension()>
    Public Function CreateDocument(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                   ByVal genericType As GenericType) As IDocument

      ' Only the first MIME type of the family counts. If no mapping supports it,
      ' MimeTypeNotSupportedException is thrown even when another type of the same family is
      ' supported.
      Dim mimeType As String = (From GenericTypeMimeType As String In Types.GetMimeTypes(genericType)).FirstOrDefault()

      Return documentMappings.CreateDocument(mimeType)

    End Function

#End Region

#End Region

#Region "TryCreateDocument"

#Region "TryCreateDocument (mimeType)"

    ''' <summary>
    ''' Tries to create a document from this collection that supports the file type given by <paramref name="mimeType"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="mimeType">MIME type.</param>
    ''' <param name="document">When this method returns, contains the <see cref="IDocument"/> that was created for the specified <paramref name="mimeType"/>,
    ''' if the <paramref name="mimeType"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    ''' <returns>A <see cref="Boolean"/> value.</returns>
    <Extension()>
    Public Function TryCreateDocument(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                      ByVal mimeType As String,
                                      ByRef document As IDocument) As Boolean

      Dim dm As IDocumentMapping = Nothing
      ' Only the lookup is guarded. False means no mapping matched, while an exception thrown by
      ' dm.CreateDocument still propagates. On False, document keeps the caller's value.
      If (documentMappings.TryGetDocumentMapping(mimeType, dm) = True) Then
        document = dm.CreateDocument
        Return True
      Else
        Return False
      End If

    End Function

#End Region

#Region "TryCreateDocument (path)"

    ''' <summary>
    ''' Tries to create a document from this collection that supports the file type given by the specified <paramref name="path"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="path">The path to a file to be checked.</param>
    ''' <param name="document">When this method returns, contains the <see cref="IDocument"/> that was created for the specified <paramref name="path"/>,
    ''' if the <paramref name="path"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    ''' <returns>A <see cref="Boolean"/> value.</returns>
    <Extension()>
    Public Function TryCreateDocumentByPath(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                            ByVal path As String,
                                            ByRef document As IDocument) As Boolean

      ' The derived MIME type goes through the same lookup as TryCreateDocument(mimeType). A path
      ' with no match returns False instead of throwing.
      Dim mimeType As String = Types.GetMimeTypeByFileName(path, False)
      Return documentMappings.TryCreateDocument(mimeType, document)

    End Function

#End Region

#Region "TryCreateDocument (file)"

    ''' <summary>
    ''' Tries to create a document from this collection that supports the file type given by the specified <paramref name="file"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="file">The <see cref="IO.IFile"/> containing the data.</param>
    ''' <param name="document">When this method returns, contains the <see cref="IDocument"/> that was created for the specified <paramref name="file"/>,
    ''' if the <paramref name="file"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    ''' <returns>A <see cref="Boolean"/> value.</returns>
    ''' <exception cref="System.ArgumentNullException"></exception>
    <Extension()>
    Public Function TryCreateDocument(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                      ByVal file As IFile,
                                      ByRef document As IDocument) As Boolean

      ' Unlike TryGetDocumentMapping(file), this overload throws on a null file rather than
      ' returning False.
      ArgumentValidation.ThrowIfNull(file, NameOf(file))

      Return documentMappings.TryCreateDocument(file.MimeType, document)

    End Function

#End Region

#Region "TryCreateDocument (attachment)"

    ''' <summary>
    ''' Tries to create a document from this collection that supports the file type given by the specified <paramref name="attachment"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="attachment">The <see cref="IAttachment"/> containing the data.</param>
    ''' <param name="document">When this method returns, contains the <see cref="IDocument"/> that was created for the specified <paramref name="attachment"/>,
    ''' if the <paramref name="attachment"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    ''' <returns>A <see cref="Boolean"/> value.</returns>
    ''' <exception cref="System.ArgumentNullException"></exception>
    <Extension()>
    Public Function TryCreateDocument(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                      ByVal attachment As IAttachment,
                                      ByRef document As IDocument) As Boolean

      ' Unlike TryGetDocumentMapping(attachment), this overload throws on a null attachment rather
      ' than returning False.
      ArgumentValidation.ThrowIfNull(attachment, NameOf(attachment))

      Return documentMappings.TryCreateDocument(attachment.MimeType, document)

    End Function

#End Region

#Region "TryCreateDocument (genericType)"

    ''' <summary>
    ''' Tries to create a document from this collection that supports the <see cref="GenericType"/> given by <paramref name="genericType"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/>.</param>
    ''' <param name="genericType">The <see cref="GenericType"/>.</param>
    ''' <param name="document">When this method returns, contains the <see cref="IDocument"/> that was created for the specified <paramref name="genericType"/>,
    ''' if the <paramref name="genericType"/> was found; otherwise, the default value.<br/>
    ''' This parameter is passed uninitialized.</param>
    ''' <returns>A <see cref="Boolean"/> value.</returns>
    <Extension()>
    Public Function TryCreateDocument(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                      ByVal genericType As GenericType,
                                      ByRef document As IDocument) As Boolean

      ' Only the first MIME type of the family is tried. An empty family leads to a lookup of
      ' Nothing.
      Dim mimeType As String = (From GenericTypeMimeType As String In Types.GetMimeTypes(genericType)).FirstOrDefault()

      Return documentMappings.TryCreateDocument(mimeType, document)

    End Function

#End Region

#End Region

#Region "GetSupportedMimeTypes"

    ''' <summary>
    ''' Gets all mime types supported by the specified <paramref name="documentMappings"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/> to check whether a mime type is supported.</param>
    ''' <returns>An <see cref="IEnumerable(Of String)"/> containing all mime types supported by the specified <paramref name="documentMappings"/>.</returns>
    <Extension()>
    Public Function GetSupportedMimeTypes(ByVal documentMappings As IEnumerable(Of IDocumentMapping)) As IEnumerable(Of String)

      ' The result is deferred and is only enumerated when read, so it reflects the collection at
      ' that time. A type claimed by several mappings appears once per mapping, with its original
      ' casing.
      Return documentMappings.SelectMany(Function(x) x.SupportedMimeTypes)

    End Function

#End Region

#Region "IsSupported"

#Region "IsSupported (mimeType)"

    ''' <summary>
    ''' Returns whether the specified <paramref name="mimeType"/> is supported by the specified <paramref name="documentMappings"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/> to check whether a mime type is supported.</param>
    ''' <param name="mimeType">The mime type to check.</param>
    ''' <returns>A <see cref="Boolean"/> value indicating whether the specified <paramref name="mimeType"/> is supported by the <paramref name="documentMappings"/>.</returns>
    ''' <remarks>
    ''' MIME type.
    ''' </remarks>
    <Extension()>
    Public Function IsSupported(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                ByVal mimeType As String) As Boolean

      ' This uses the same ordinal, case-insensitive comparison as GetDocumentMapping, so both
      ' agree on which MIME types are supported.
      Return documentMappings.Exists(Function(x) x.SupportedMimeTypes.Contains(mimeType, StringComparer.OrdinalIgnoreCase))

    End Function

#End Region

#Region "IsSupported (file)"

    ''' <summary>
    ''' Returns whether the specified <paramref name="file"/> is supported by the specified <paramref name="documentMappings"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/> to check whether a mime type is supported.</param>
    ''' <param name="file">The <see cref="IO.IFile"/> to check.</param>
    ''' <returns>A <see cref="Boolean"/> value indicating whether the specified <paramref name="file"/> is supported by the <paramref name="documentMappings"/>.</returns>
    <Extension()>
    Public Function IsSupported(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                ByVal file As IFile) As Boolean

      ' file must not be Nothing, because it is dereferenced without a check.
      Return IsSupported(documentMappings, file.MimeType)

    End Function

#End Region

#Region "IsSupported (attachment)"

    ''' <summary>
    ''' Returns whether the specified <paramref name="attachment"/> is supported by the specified <paramref name="documentMappings"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/> to check whether a mime type is supported.</param>
    ''' <param name="attachment">The <see cref="IAttachment"/> to check.</param>
    ''' <returns>A <see cref="Boolean"/> value indicating whether the specified <paramref name="attachment"/> is supported by the <paramref name="documentMappings"/>.</returns>
    <Extension()>
    Public Function IsSupported(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                ByVal attachment As IAttachment) As Boolean

      ' attachment must not be Nothing, because it is dereferenced without a check.
      Return IsSupported(documentMappings, attachment.MimeType)

    End Function

#End Region

#Region "IsSupported (genericType)"

    ''' <summary>
    ''' Returns whether the specified <paramref name="genericType"/> is supported by the specified <paramref name="documentMappings"/>.
    ''' </summary>
    ''' <param name="documentMappings">An <see cref="System.Collections.Generic.IEnumerable(Of IDocumentMapping)"/> to check whether a mime type is supported.</param>
    ''' <param name="genericType">The <see cref="GenericType"/> to check.</param>
    ''' <returns>A <see cref="Boolean"/> value indicating whether the specified <paramref name="genericType"/> is supported by the <paramref name="documentMappings"/>.</returns>
    ''' <remarks>MIME type.</remarks>
    <Extension()>
    Public Function IsSupported(ByVal documentMappings As IEnumerable(Of IDocumentMapping),
                                ByVal genericType As GenericType) As Boolean

      ' Only the first MIME type listed for the family is checked.
      Dim mimeType As String = (From GenericTypeMimeType As String In Types.GetMimeTypes(genericType)).FirstOrDefault()

      ' Only this overload filters the type through IsMimeTypeValid. An empty family or the
      ' default MIME type gives False even if some mapping lists that value.
      If (IsMimeTypeValid(mimeType) = False) Then
        Return False
      Else
        Return documentMappings.IsSupported(mimeType)
      End If

    End Function

#End Region

#End Region

  End Module

End Namespace
