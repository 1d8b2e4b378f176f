' Translates between the project's LoadFormat values and Aspose.Cells.LoadFormat, MIME types, file
' types, and formats detected from a path or a stream. The TypeConverter overrides handle the
' Aspose enum in both directions and hand everything else to the base converter, while the shared
' helpers are the direct entry points. Detection asks Aspose.Cells.FileFormatUtil for the format,
' maps its result through ConvertFromCells, and turns an undetected result into Auto.
Imports MELVANIA.Documents.Mapping.FileTypes
Imports System.ComponentModel
Imports System.Globalization

Namespace Cells
  Public Class LoadFormatConverter
    Inherits TypeConverter

    Public Overloads Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean
      If destinationType Is GetType(Aspose.Cells.LoadFormat) Then
        Return True
      Else
        Return MyBase.CanConvertTo(context, destinationType)
      End If
    End Function
    Public Overloads Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As CultureInfo,
                                                  value As Object,
                                                  destinationType As Type) As Object
      If destinationType Is GetType(Aspose.Cells.LoadFormat) Then
        Return ConvertToCells(value)
      Else
        Return MyBase.ConvertTo(context, culture, value, destinationType)
      End If
    End Function
#Region "Convert"
    ''' <summary>
    ''' Unmatched values, including Auto, fall back to the XLSX MIME type. So Auto converted here
    ''' and then back through ConvertFromMimeType comes out as Xlsx.
    ''' </summary>
    Public Shared Function ConvertToMimeType(value As LoadFormat) As String
      Select Case value
        Case LoadFormat.CSV
          Return Types.GetMimeTypeByFileType(FileType.CSV)
        Case LoadFormat.Xls
          Return Types.GetMimeTypeByFileType(FileType.Xls)
        Case LoadFormat.Xlsb
          Return Types.GetMimeTypeByFileType(FileType.Xlsb)
        Case Else
          Return Types.GetMimeTypeByFileType(FileType.Xlsx)
      End Select
    End Function
    ''' <summary>
    ''' Xls maps to Excel97To2003. Any value outside the four listed formats becomes Aspose's Auto,
    ''' leaving format detection to the library.
    ''' </summary>
    Friend Shared Function ConvertToCells(value As LoadFormat) As Aspose.Cells.LoadFormat
      Select Case CType(value, LoadFormat)
        Case LoadFormat.CSV
          Return Aspose.Cells.LoadFormat.CSV
        Case LoadFormat.Xls
          Return Aspose.Cells.LoadFormat.Excel97To2003
        Case LoadFormat.Xlsx
          Return Aspose.Cells.LoadFormat.Xlsx
        Case LoadFormat.Xlsb
          Return Aspose.Cells.LoadFormat.Xlsb
        Case Else
          Return Aspose.Cells.LoadFormat.Auto
      End Select
    End Function
#End Region

    Public Overloads Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
      If (sourceType Is GetType(Aspose.Cells.LoadFormat)) Then
        Return True
      Else
        Return MyBase.CanConvertFrom(context, sourceType)
      End If
    End Function
    Public Overloads Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo,
                                                    value As Object) As Object
      If TypeOf value Is Aspose.Cells.LoadFormat Then
        Return ConvertFromCells(value)
      Else
        Return MyBase.ConvertFrom(context, culture, value)
      End If
    End Function
#Region "ConvertFromStream"
    ''' <summary>
    ''' This is the inverse of ConvertToCells for the four named formats; every other Aspose load
    ''' format returns Auto.
    ''' </summary>
    Friend Shared Function ConvertFromCells(value As Aspose.Cells.LoadFormat) As LoadFormat
      Select Case CType(value, Aspose.Cells.LoadFormat)
        Case Aspose.Cells.LoadFormat.CSV
          Return LoadFormat.CSV
        Case Aspose.Cells.LoadFormat.Excel97To2003
          Return LoadFormat.Xls
        Case Aspose.Cells.LoadFormat.Xlsx
          Return LoadFormat.Xlsx
        Case Aspose.Cells.LoadFormat.Xlsb
          Return LoadFormat.Xlsb
        Case Else
          Return LoadFormat.Auto
      End Select
    End Function
    Public Shared Function ConvertFromMimeType(mimeType As String) As LoadFormat
      Return ConvertFromFileType(Types.GetFileTypeByMimeType(mimeType))
    End Function
    ''' <summary>
    ''' Several legacy Excel file types collapse onto one load format: Xlt, Xlm, Xla and Xlw load as
    ''' Xls, Xlsm loads as Xlsx, and only XlsbMacro is mapped to Xlsb. Unlisted file types yield
    ''' Auto.
    ''' </summary>
    Public Shared Function ConvertFromFileType(fileType As FileType) As LoadFormat
      Select Case fileType
        Case FileType.CSV
          Return LoadFormat.CSV
        Case FileType.Xls, FileType.Xlt, FileType.Xlm, FileType.Xla, FileType.Xlw
          Return LoadFormat.Xls
        Case FileType.Xlsx, FileType.Xlsm
          Return LoadFormat.Xlsx
        Case FileType.XlsbMacro
          Return LoadFormat.Xlsb
        Case Else
          Return LoadFormat.Auto
      End Select
    End Function
#End Region
#Region "ConvertFromPath"
    ''' <summary>
    ''' SystemException and ApplicationException pass through unchanged; any other exception from
    ''' detection is wrapped in AsposeException.
    ''' </summary>
    Public Shared Function ConvertFromPath([Path] As String) As LoadFormat
      Try
        Dim asposeFormat = Aspose.Cells.FileFormatUtil.DetectFileFormat(Path)
        Return GetLoadFormat(asposeFormat)
      Catch exc As SystemException
        Throw
      Catch exc As ApplicationException
        Throw
      Catch exc As Exception
        'Aspose does not support detect LoadFormat for some compound documents. ex: Pps, Pot, ...
        'Aspose does not detect xlsx file as à xlsx file but PowerPoint file,...
        Throw New Exceptions.AsposeException(exc)
      End Try
    End Function
#End Region
#Region "ConvertFromStream"
    Public Shared Function ConvertFromStream(stream As IO.Stream) As LoadFormat
      Try
        ' The stream's position is reset before detection, so reads made earlier by the caller do
        ' not affect the result.
        MELVANIA.IO.Stream.ResetPosition(stream)
        Dim asposeFormat = Aspose.Cells.FileFormatUtil.DetectFileFormat(stream)
        Return GetLoadFormat(asposeFormat)
      Catch exc As SystemException
        Throw
      Catch exc As ApplicationException
        Throw
      Catch exc As Exception
        'Aspose does not support detect LoadFormat for some compound documents. ex: Pps, Pot, ...
        'Aspose does not detect xlsx file as à xlsx file but PowerPoint file,...
        Throw New Exceptions.AsposeException(exc)
      End Try
    End Function
#End Region
    ''' <summary>
    ''' A Nothing detection result becomes Auto. Otherwise the detected Aspose load format is
    ''' mapped, so a detected Excel97To2003 file, for example, yields Xls.
    ''' </summary>
    Private Shared Function GetLoadFormat(ffi As Aspose.Cells.FileFormatInfo) As LoadFormat
      If ffi Is Nothing Then
        Return LoadFormat.Auto
      Else
        Return ConvertFromCells(ffi.LoadFormat)
      End If
    End Function
  End Class
End Namespace
