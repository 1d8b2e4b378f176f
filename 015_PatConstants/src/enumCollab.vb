' Holds shared string constants and an image helper class. Images is one instance, created lazily,
' that serves two caches of WinForms image lists, keyed by panel, one for 16-pixel images and one
' for other sizes. It resolves icons by raising NeedIcon and reading back whatever a handler put
' into the event arguments. It also composites one image onto another and decodes images from byte
' arrays, and each of its shared helpers forwards to that instance.
Option Strict On
Option Explicit On
Option Infer Off
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Drawing2D
Imports System.Data
Imports System.Collections.Generic

Public Class PanelParams
    Public Const csInit As String = "init"
End Class


''' <summary>
''' Each constant's value equals its own name, so callers can pass a method name as a string without
''' typos, grouped by nested class.
''' </summary>
Public Class CollabMethodNames
    Public Class PS_REPORTING
        Public Const ReadReportingXML As String = "ReadReportingXML"
        Public Const GetCurrentFirm As String = "GetCurrentFirm"
        Public Const CloseDesigner As String = "CloseDesigner"

    End Class

    Public Class PV_POFO
        Public Const UpdateAllDiagramm As String = "UpdateAllDiagramm"
    End Class

    Public Class PM_DECI
        Public Const ExpandAllQuestionRows As String = "ExpandAllQuestionRows"
    End Class

    Public Class PM_PTVL
        Public Const ExpandAllAspects As String = "ExpandAllAspects"
    End Class
End Class


Public Class Images

    ''' <summary>
    ''' Values run 0 to 9 for All through AppendixPnl, then FileViewerPnl is 11, so 10 is unused,
    ''' and ValidationPnl through QuViPnl continue as 12 to 16. Relations follows NamedIcons as 151.
    ''' </summary>
    Public Enum enumImageLists
        All
        FIPnl
        ListPnl
        QueryPnl
        TaskPnl
        WebPnl
        TextPnl
        FormPnl
        HistoryPnl
        AppendixPnl
        FileViewerPnl = 11
        ValidationPnl
        CommandsPnl
        PrintPnl
        NotesPnl
        QuViPnl
        MainFrmMenu = 100
        NamedIcons = 150
        Relations
        Constraint = 200
    End Enum

    ''' <summary>
    ''' Carries a request out to NeedIcon handlers and their answer back; a handler sets Icon or
    ''' Icons and may set Handled.
    ''' </summary>
    Public Class NeedIconEventArgs
        Inherits EventArgs

        Public Property Source As enumImageLists
        Public Property Idx As Integer
        Public Property PKey As String
        Public Property Size As enumIconSize
        Public Property Icon As Windows.Media.Imaging.BitmapImage
        Public Property Icons As Dictionary(Of String, Windows.Media.Imaging.BitmapImage)
        Public Property Handled As Boolean

    End Class

    Private Shared _images As Images

    ''' <summary>
    ''' Created on first access and reused by every shared helper below.
    ''' </summary>
    Public ReadOnly Shared Property Instance() As Images
        Get
            If _images Is Nothing Then
                _images = New Images
            End If
            Return _images
        End Get
    End Property

    Private Shared _imgListDictionary16 As Dictionary(Of enumImageLists, ImageList)
    ''' <summary>
    ''' The first read creates the dictionary with one Nothing entry per enum value, so indexing it
    ''' with any defined member finds a key. An assigned value replaces the dictionary outright.
    ''' </summary>
    Public Shared Property ImgListDictionary16 As Dictionary(Of enumImageLists, ImageList)
        Get
            If _imgListDictionary16 Is Nothing Then
                _imgListDictionary16 = New Dictionary(Of enumImageLists, ImageList)
                Instance.FillDictionaryWithEnum(_imgListDictionary16)
            End If
            Return _imgListDictionary16
        End Get
        Set
            If _imgListDictionary16 Is Nothing Then
                _imgListDictionary16 = New Dictionary(Of enumImageLists, ImageList)
                Instance.FillDictionaryWithEnum(_imgListDictionary16)
            End If
            _imgListDictionary16 = Value
        End Set
    End Property

    Private Shared _imgListDictionary32 As Dictionary(Of enumImageLists, ImageList)
    ''' <summary>
    ''' Same lazy fill as the 16-pixel cache; GetImageAsList uses this one for every size other than
    ''' Size16.
    ''' </summary>
    Public Shared Property ImgListDictionary32 As Dictionary(Of enumImageLists, ImageList)
        Get
            If _imgListDictionary32 Is Nothing Then
                _imgListDictionary32 = New Dictionary(Of enumImageLists, ImageList)
                Instance.FillDictionaryWithEnum(_imgListDictionary32)
            End If
            Return _imgListDictionary32
        End Get
        Set
            If _imgListDictionary32 Is Nothing Then
                _imgListDictionary32 = New Dictionary(Of enumImageLists, ImageList)
                Instance.FillDictionaryWithEnum(_imgListDictionary32)
            End If
            _imgListDictionary32 = Value
        End Set
    End Property

    Private Shared resources As New Resources.ResourceManager(GetType(ResourceComponent))
    Private Shared resources48 As New Resources.ResourceManager(GetType(ResourceComponent48))
    Private Shared resources32 As New Resources.ResourceManager(GetType(ResourceComponent32))
    ''' <summary>
    ''' Raised synchronously by GetImageSource, which reads the result from the arguments as soon as
    ''' RaiseEvent returns.
    ''' </summary>
    Public Event NeedIcon(sender As Object, e As NeedIconEventArgs)

    ''' <summary>
    ''' Returns Nothing when no handler is attached or when no handler sets Icon.
    ''' </summary>
    Public Function GetImageSource(ByVal pkey As String, ByVal largeIcon As Boolean) As Windows.Media.Imaging.BitmapImage
        Dim args As NeedIconEventArgs = PrepareNeedIconEventArgs(pkey, largeIcon)
        RaiseEvent NeedIcon(Nothing, args)
        Return args.Icon
    End Function

    Private Function PrepareNeedIconEventArgs(ByVal iconpkey As String, largeIcon As Boolean) As NeedIconEventArgs
        Dim Args As New NeedIconEventArgs
        Args.PKey = iconpkey
        ' True maps to the standard size and false to small; Source and Idx keep their defaults.
        Args.Size = If(largeIcon, enumIconSize.standard, enumIconSize.small)
        Return Args
    End Function

    Private Sub FillDictionaryWithEnum(ByRef dic As Dictionary(Of enumImageLists, ImageList))
        ' Add throws on a duplicate key, so this must only run on a new, empty dictionary.
        For Each key As enumImageLists In [Enum].GetValues(GetType(enumImageLists))
            dic.Add(key, Nothing)
        Next
    End Sub

    <Obsolete("GetImageSource(...) verwenden")>
    Public Shared Function GetImageAsList(iconSource As enumImageLists, size As enumIconSize) As ImageList
        ' Fills a cache slot on the first request for that panel and size, then returns the same
        ' ImageList on every later call.
        If size = enumIconSize.Size16 Then
            If ImgListDictionary16(iconSource) Is Nothing Then
                ImgListDictionary16(iconSource) = Instance.GetImageList(iconSource, size)
            End If
            Return ImgListDictionary16(iconSource)
        Else
            If ImgListDictionary32(iconSource) Is Nothing Then
                ImgListDictionary32(iconSource) = Instance.GetImageList(iconSource, size)
            End If
            Return ImgListDictionary32(iconSource)
        End If
    End Function

    <Obsolete("GetImageSource(...) verwenden")>
    Private Function GetImageList(iconSource As enumImageLists, size As enumIconSize) As ImageList
        Return New ImageList
    End Function

    Public Shared Function ImageOverlayed(img As Image, overlay As Image, Optional opacityPercent As Integer = 100) As Image
        Return Instance.ImageOverlayed_Inst(img, overlay, opacityPercent)
    End Function

    Private Function ImageOverlayed_Inst(img As Image, overlay As Image, Optional opacityPercent As Integer = 100) As Image
        Dim b As New Bitmap(img.Width, img.Height)
        ' Clamps to 0..100 and scales to 0..1, so 150 becomes 1.0, -5 becomes 0 and 50 becomes
        ' 0.5; VB "/" divides in floating point.
        Dim opac As Single = CType(Math.Max(Math.Min(opacityPercent, 100), 0) / 100, Single)
        Dim cm As New System.Drawing.Imaging.ColorMatrix
        cm.Matrix00 = 1
        cm.Matrix11 = 1
        cm.Matrix22 = 1
        ' Matrix33 multiplies the alpha channel, so only the overlay's transparency changes, not
        ' its colors.
        cm.Matrix33 = opac
        cm.Matrix44 = 1
        Dim ia As New System.Drawing.Imaging.ImageAttributes
        ia.SetColorMatrix(cm)
        Using g As Graphics = Graphics.FromImage(b)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(img, 0, 0, img.Width, img.Height)
            ' Pins the overlay to the top-right corner at its own size, cropped to the base image.
            ' A 32x32 base with a 16x16 overlay gives destination (16,0,16,16); a 48-pixel-wide
            ' overlay is cut to 32 wide at x=0.
            g.DrawImage(overlay, New Rectangle(img.Width - Math.Min(img.Width, overlay.Width), 0, Math.Min(img.Width, overlay.Width), Math.Min(img.Height, overlay.Height)), 0, 0, Math.Min(img.Width, overlay.Width), Math.Min(img.Height, overlay.Height), GraphicsUnit.Pixel, ia)
        End Using
        ia.Dispose()
        ' The caller owns the new bitmap; img and overlay are left undisposed.
        Return b
    End Function

    Public Shared Function ImageFromByteArray(b() As Byte) As Image
        Return Instance.ImageFromByteArray_Inst(b)
    End Function

    Private Function ImageFromByteArray_Inst(b() As Byte) As Image
        Dim img As Image = Nothing
        ' Any failure, including a null array at b.Length or unreadable image data, is swallowed
        ' and yields Nothing.
        Try
            ' The stream stays open for the lifetime of the image, which reads from it later.
            Dim ms As New IO.MemoryStream(b, 0, b.Length)
            img = Image.FromStream(ms)
        Catch ex As Exception

        End Try
        Return img
    End Function

End Class
