''' <summary>
''' Returns images from the NamedIcons list of PatConstants.Images, using the integer value of an
''' enumIcons member as the index. Size 16 selects the small list and any other size the standard
''' one.
''' </summary>
Public Class Icons
    ''' <summary>
    ''' The values are used directly as list indexes. icoX is 0, the next three run from 1 to 3,
    ''' icoNone is pinned to 4, and icoOk restarts at 5, so the rest run up to 11 without clashing.
    ''' </summary>
    Public Enum enumIcons
        icoNone = 4
        icoX = 0
        icoExclamation
        icoWorking
        icoOpenRequest
        icoOk = 5
        icoError
        icoInformation
        icoQuestion
        icoKullerGreen
        icoKullerGray
        icoKullerRed
    End Enum

    <Obsolete("GetImageSource(...) verwenden")>
    Public Shared Function GetIcon(ByVal idxIcon As enumIcons, Optional ByVal size As Integer = 16) As System.Drawing.Icon
        Dim il As System.Windows.Forms.ImageList
        Dim ico As Drawing.Icon
        Try
            il = PatConstants.Images.GetImageAsList(PatConstants.Images.enumImageLists.NamedIcons, If(size = 16, enumIconSize.small, enumIconSize.standard))
            Using src As Drawing.Image = il.Images(CInt(idxIcon))
                Using bmp As New Drawing.Bitmap(src)
                    ' Icon.FromHandle does not take ownership of this unmanaged handle, so the
                    ' icon is cloned and the handle is freed in Finally, even if cloning fails.
                    Dim hIcon As IntPtr = bmp.GetHicon()
                    Try
                        Using handleIcon As Drawing.Icon = Drawing.Icon.FromHandle(hIcon)
                            ico = CType(handleIcon.Clone(), Drawing.Icon)
                        End Using
                    Finally
                        DestroyIcon(hIcon)
                    End Try
                End Using
            End Using
        Catch
            ' The fallback builds an icon from a file name such as icoX_16. If that fails too, the
            ' exception leaves the method.
            ico = New Drawing.Icon(enumIcons.icoX.ToString & "_" & size)
        End Try
        Return ico
    End Function

    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

    <Obsolete("GetImageSource(...) verwenden")>
    Public Shared Function GetImageList(Optional ByVal size As Integer = 16) As System.Windows.Forms.ImageList
        Return PatConstants.Images.GetImageAsList(PatConstants.Images.enumImageLists.NamedIcons, If(size = 16, enumIconSize.small, enumIconSize.standard))
    End Function

    <Obsolete("GetImageSource(...) verwenden")>
    Public Shared Function GetImage(ByVal idxIcon As enumIcons, Optional ByVal size As Integer = 16) As Drawing.Image
        Dim il As System.Windows.Forms.ImageList
        Dim img As Drawing.Image
        Try
            il = PatConstants.Images.GetImageAsList(PatConstants.Images.enumImageLists.NamedIcons, If(size = 16, enumIconSize.small, enumIconSize.standard))
            img = il.Images(CInt(idxIcon))
        Catch
            img = Drawing.Image.FromFile(enumIcons.icoX.ToString & "_" & size)
        End Try
        Return img
    End Function

End Class
