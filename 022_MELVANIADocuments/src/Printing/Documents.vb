Imports MELVANIA.Documents.Mapping
Imports MELVANIA.Documents.Converting
Imports MELVANIA.Core
Imports MELVANIA.Core.IO
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Convert
Imports MELVANIA.Documents.Convert.Status.Attribute
Imports MELVANIA.Documents.ModiHlp
Imports MELVANIA.Documents.Cad
Imports MELVANIA.Documents.Utils
Imports MELVANIA.Documents.Utils.RegHlp
Imports System.IO
Imports MELVANIA.Documents.Saving

Namespace Printing

  '''<summary> Factory for classes implementing <see cref="IFilePrinterDocumentMapping"/> </summary>
  Public NotInheritable Class FilePrinterDocumentMappingFactory

    Private Shared ReadOnly _filePrinterDocumentMapping As IFilePrinterDocumentMapping

    Shared Sub New()
      Dim supportedTypes As New List(Of String)()
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.Cad))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.CadEx))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.Email))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.EmailEx))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.Html))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.Image))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.Modi))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.Tiff))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.Text))
      supportedTypes.AddRange(FileTypes.Types.GetMimeTypes(FileTypes.GenericType.Cells))
      _filePrinterDocumentMapping = New FilePrinterDocumentMapping(supportedTypes.Distinct(StringComparer.OrdinalIgnoreCase), New DocumentCreator(Function() New FilePrinterDocument()))
    End Sub

    Private Sub New()
    End Sub

#Region "CreateDocumentMapping"

    ''' <summary> Determines the <see cref="FilePrinterDocument">FilePrinterDocument</see> by the destination mimetype and the saveoptions. </summary>
    ''' <param name="mimeType"> the destination mimetype</param>
    ''' <param name="saveOptions"> the saveoptions to store in the <see cref="FilePrinterDocument">FilePrinterDocument</see> </param>
    ''' <returns></returns>
    Public Shared Function CreateDocumentMappingByMimeType(mimeType As String, saveOptions As ISaveOptions) As IDocumentMapping
      Return CreateDocumentMappingByMimeType(mimeType, saveOptions.GetConverter())
    End Function

    ''' <summary> Determines the <see cref="FilePrinterDocument">FilePrinterDocument</see> by the destination path and the saveoptions. </summary>
    ''' <param name="path"> the destination path</param>
    ''' <param name="saveOptions"> the saveoptions to store in the <see cref="FilePrinterDocument">FilePrinterDocument</see> </param>
    ''' <returns></returns>
    Public Shared Function CreateDocumentMappingByPath(path As String, saveOptions As ISaveOptions) As IDocumentMapping
      Return CreateDocumentMappingByMimeType(FileTypes.Types.GetMimeTypeByFileName(path, False), saveOptions)
    End Function

    ''' <summary> Determines the <see cref="FilePrinterDocument">FilePrinterDocument</see> by the destination file and the saveoptions. </summary>
    ''' <param name="file"> the destination file</param>
    ''' <param name="saveOptions"> the saveoptions to store in the <see cref="FilePrinterDocument">FilePrinterDocument</see> </param>
    ''' <returns></returns>
    Public Shared Function CreateDocumentMapping(file As MELVANIA.IO.IFile, saveOptions As ISaveOptions) As IDocumentMapping
      Return CreateDocumentMappingByMimeType(file.MimeType, saveOptions)
    End Function


    ''' <summary> Determines the <see cref="FilePrinterDocument">FilePrinterDocument</see> by the destination mimetype and the specified converter. </summary>
    ''' <param name="mimeType"> the destination mimetype</param>
    ''' <param name="converter"> the converter to use for conversion</param>
    ''' <returns></returns>
    Public Shared Function CreateDocumentMappingByMimeType(mimeType As String, converter As Converter) As IDocumentMapping
      If converter = Converter.Aspose Then
        Return DocumentMappingFactory.CreateDocumentMappingByMimeType(mimeType)
      ElseIf converter = Converter.Auto Then
        Throw New InvalidOperationException(My.Resources.strFilePrinterDocumentFactoryConverterMayNotBeAuto)
      Else
        If _filePrinterDocumentMapping.SupportedMimeTypes().Contains(mimeType, StringComparer.OrdinalIgnoreCase) AndAlso _filePrinterDocumentMapping.SupportedConverters.Contains(converter) Then
          Return _filePrinterDocumentMapping
        Else
          Return Nothing
        End If
      End If
    End Function

    ''' <summary> Determines the <see cref="FilePrinterDocument">FilePrinterDocument</see> by the destination path and the specified converter. </summary>
    ''' <param name="path"> the destination path</param>
    ''' <param name="converter"> the converter to use for conversion</param>
    ''' <returns></returns>
    Public Shared Function CreateDocumentMappingByPath(path As String, converter As Converter) As IDocumentMapping
      Return CreateDocumentMappingByMimeType(FileTypes.Types.GetMimeTypeByFileName(path, False), converter)
    End Function

    ''' <summary> Determines the <see cref="FilePrinterDocument">FilePrinterDocument</see> by the destination file and the specified converter. </summary>
    ''' <param name="file"> the destination path</param>
    ''' <param name="converter"> the converter to use for conversion</param>
    ''' <returns></returns>
    Public Shared Function CreateDocumentMapping(file As MELVANIA.IO.IFile, converter As Converter) As IDocumentMapping
      Return CreateDocumentMappingByMimeType(file.MimeType, converter)
    End Function

#End Region

#Region "TryCreateDocumentMapping"

#Region "with save options"
    Public Shared Function TryCreateDocumentMappingByMimeType(mimeType As String, saveOptions As ISaveOptions, ByRef documentMapping As IDocumentMapping) As Boolean
      Dim mapping As IDocumentMapping = CreateDocumentMappingByMimeType(mimeType, saveOptions)
      If Not mapping Is Nothing Then
        documentMapping = mapping
        Return True
      Else
        Return False
      End If
    End Function

    Public Shared Function TryCreateDocumentMappingByPath(path As String, saveOptions As ISaveOptions, ByRef documentMapping As IDocumentMapping) As Boolean
      Return TryCreateDocumentMappingByMimeType(FileTypes.Types.GetMimeTypeByFileName(path, False), saveOptions, documentMapping)
    End Function

    Public Shared Function TryCreateDocumentMapping(file As MELVANIA.IO.IFile, saveOptions As ISaveOptions, ByRef documentMapping As IDocumentMapping) As Boolean
      Return TryCreateDocumentMappingByMimeType(file.MimeType, saveOptions, documentMapping)
    End Function
#End Region

#Region "with converter"
    Public Shared Function TryCreateDocumentMappingByMimeType(mimeType As String, converter As Converter, ByRef documentMapping As IDocumentMapping) As Boolean
      Dim mapping As IDocumentMapping = CreateDocumentMappingByMimeType(mimeType, converter)
      If Not mapping Is Nothing Then
        documentMapping = mapping
        Return True
      Else
        Return False
      End If
    End Function

    Public Shared Function TryCreateDocumentMappingByPath(path As String, converter As Converter, ByRef documentMapping As IDocumentMapping) As Boolean
      Return TryCreateDocumentMappingByMimeType(FileTypes.Types.GetMimeTypeByFileName(path, False), converter, documentMapping)
    End Function

    Public Shared Function TryCreateDocumentMapping(file As MELVANIA.IO.IFile, converter As Converter, ByRef documentMapping As IDocumentMapping) As Boolean
      Return TryCreateDocumentMappingByMimeType(file.MimeType, converter, documentMapping)
    End Function
#End Region

#End Region

  End Class

  ''' <summary>
  ''' Simple class implementing the <see cref="IPrinterFile">IPrinterFile</see> interface to
  ''' pass source and target path. Depending on the type of virtual printer used, you need to change the path, 
  ''' otherwise printing them directly.
  ''' </summary>
  Public Class PrinterFile
    Implements IPrinterFile

    Private _OriginalSourcePath As String
    Private _OriginalTargetPath As String

    Private _WorkingSourcePath As String
    Private _WorkingTargetPath As String

    Private _SaveOptions As ISaveOptions

    ''' <summary> constructor </summary>
    ''' <param name="sourcePath">The path of the document which should be stored in the targetPath</param>
    ''' <param name="targetPath">The path of the file, the sourcePath should be stored in</param>
    ''' <param name="saveOptions">Additional settings necessary to store some documents</param>
    Public Sub New(sourcePath As String, targetPath As String, saveOptions As ISaveOptions)
      _OriginalSourcePath = sourcePath
      _OriginalTargetPath = targetPath

      _WorkingSourcePath = sourcePath
      Me.WorkingTargetPath = targetPath

      _SaveOptions = saveOptions
    End Sub

    Public ReadOnly Property OriginalSourcePath As String Implements IPrinterFile.OriginalSourcePath
      Get
        Return _OriginalSourcePath
      End Get
    End Property

    Public ReadOnly Property OriginalTargetPath As String Implements IPrinterFile.OriginalTargetPath
      Get
        Return _OriginalTargetPath
      End Get
    End Property

    Public ReadOnly Property WorkingSourcePath As String Implements IPrinterFile.WorkingSourcePath
      Get
        Return _WorkingSourcePath
      End Get
    End Property

    Protected Sub SetWorkingSourcePath(path As String)
      _WorkingSourcePath = path
    End Sub

    Public Property WorkingTargetPath As String Implements IPrinterFile.WorkingTargetPath
      Get
        Return _WorkingTargetPath
      End Get
      Set(value As String)
        _WorkingTargetPath = value
      End Set
    End Property

    Public ReadOnly Property SaveOptions As ISaveOptions Implements IPrinterFile.SaveOptions
      Get
        Return _SaveOptions
      End Get
    End Property
  End Class

  Public Class PrintingException
    Inherits Exception

    Private _Status As Convert.Status.Attribute

    Public Sub New(message As String)
      MyBase.New(message)
      _Status = Convert.Status.Attribute.Failed
    End Sub

    Public Sub New(status As Convert.Status.Attribute, ParamArray args() As String)
      MyBase.New(GetMessage(status, args))
      _Status = status
    End Sub

    Public Sub New(status As Convert.Status.Attribute, innerException As Exception, ParamArray args() As String)
      MyBase.New(GetMessage(status, args), innerException)
      _Status = status
    End Sub

    Public Sub New(innerException As Exception)
      Me.New(Convert.Status.Attribute.UnhandledException, innerException, innerException.Message)
    End Sub

    Private Overloads Shared Function GetMessage(status As Convert.Status.Attribute, ParamArray args() As String) As String
      Return My.Resources.strDocumentsPrintingPrintingExceptionMessage & StatusMessageProvider.GetMessage(status, args)
    End Function

    Public ReadOnly Property Status As Convert.Status.Attribute
      Get
        Return _Status
      End Get
    End Property
  End Class

  Public Class VirtualPrinterQueue
    Inherits MELVANIA.Threading.Mutex

    Private _Converter As Converter

    Const VIRTUAL_PRINTER_QUEUE_MUTEX_NAME As String = "Global\MELVANIA.Documents.Printing.VirtualPrinterQueue.{0}"

    <ThreadStatic()>
    Protected Shared IsOwned As Boolean

    Protected IsOwnedByInstance As Boolean

    Protected Overrides Sub Dispose(disposing As Boolean)
      MyBase.Dispose(disposing)
      If disposing Then
        If Me.IsOwnedByInstance Then
          Me.IsOwnedByInstance = False
          IsOwned = False
        End If
      End If
    End Sub

    Public Sub New(converter As Converter)
      MyBase.New(GetMutexName(converter))
      _Converter = converter
    End Sub

    Private Shared Function GetMutexName(converter As Converter) As String
      Dim printerName As String = Printer.GetPrinterName(converter).Replace(" ", String.Empty)
      Return String.Format(VIRTUAL_PRINTER_QUEUE_MUTEX_NAME, printerName)
    End Function

    Public ReadOnly Property Converter As Converter
      Get
        Return _Converter
      End Get
    End Property

    Public Overrides Function WaitOne(timeout As Integer, exitContext As Boolean) As Boolean
      Dim result As Boolean = MyBase.WaitOne(timeout, exitContext)

      If result AndAlso Not IsOwned Then
        IsOwned = True
        Me.IsOwnedByInstance = True
        System.Threading.Thread.Sleep(1000)
      End If

      Return result
    End Function

  End Class

End Namespace
