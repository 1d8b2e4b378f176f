' Holds ILinkedResource wrappers for one alternate view of an Aspose mail message and mirrors
' inserts, removals and clears onto that view's LinkedResourceCollection. Create picks the view by
' media type. When no view matches, it returns an unbound, empty collection whose changes touch
' only this list. Removal finds the Aspose object by identity rather than by index, and every
' mutation runs under a lock on SyncRoot. The imported extension module supplies the
' GetLinkedResource used at the end.
Imports MELVANIA.Documents.Mails.ILinkedResourceEnumerableExtensions

Namespace Mails
    Public Class LinkedResourceCollection : Inherits System.Collections.ObjectModel.Collection(Of MELVANIA.Documents.Mails.ILinkedResource)

        Friend ReadOnly LinkedResources As Aspose.Email.LinkedResourceCollection

#Region "Constructors / Destructors"
        ''' <summary>
        ''' NOT possible if LinkedResources not Null / Nothing!
        ''' </summary>
        Private Sub New()
        End Sub
        Friend Sub New(collection As Aspose.Email.LinkedResourceCollection)
            ' Items.Add bypasses InsertItem, so existing resources are wrapped without being added
            ' to the Aspose collection a second time.
            For Each resource In collection
                Dim buffer As New LinkedResource(resource)
                Me.Items.Add(buffer)
            Next
            Me.LinkedResources = collection
        End Sub
#End Region

        Friend Shared Function Create(item As Aspose.Email.MailMessage, mimeType As String) As LinkedResourceCollection
            ' Takes the first alternate view whose media type equals mimeType ignoring case, so
            ' "TEXT/HTML" matches a text/html view. A message without alternate views, or a view
            ' without a content type, simply gives no match.
            Dim alternateView As Aspose.Email.AlternateView = item.AlternateViews?.FirstOrDefault(Function(x) String.Equals(x?.ContentType?.MediaType, mimeType, System.StringComparison.OrdinalIgnoreCase))
            Return If(alternateView IsNot Nothing, New LinkedResourceCollection(alternateView.LinkedResources), New LinkedResourceCollection)
        End Function

        Friend Overloads Sub Add(item As Aspose.Email.LinkedResource)
            ' The wrapper is marked as built around an existing Aspose object, so disposing it
            ' disposes that object. Going through InsertItem adds that same object to the bound
            ' Aspose collection.
            MyBase.Add(New LinkedResource(item))
        End Sub

#Region "InsertItem / RemoveItem / ClearItems"
        Protected Overrides Sub InsertItem(index As Integer, item As MELVANIA.Documents.Mails.ILinkedResource)
            SyncLock CType(Me, ICollection).SyncRoot
                ' Only LinkedResource instances are mirrored; any other ILinkedResource
                ' implementation is kept in this list alone.
                Dim attach As LinkedResource = TryCast(item, LinkedResource)
                If attach IsNot Nothing AndAlso Me.LinkedResources IsNot Nothing Then
                    Me.LinkedResources.Add(attach.LinkedResourceObject)
                End If
                MyBase.InsertItem(index, item)
            End SyncLock
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            SyncLock CType(Me, ICollection).SyncRoot
                Dim item As MELVANIA.Documents.Mails.ILinkedResource = Me.Items(index)
                If item IsNot Nothing Then
                    Dim attach As LinkedResource = TryCast(item, LinkedResource)
                    If attach IsNot Nothing AndAlso Me.LinkedResources IsNot Nothing Then
                        ' The lookup uses the Aspose object itself. A resource missing from the
                        ' Aspose collection gives -1 and is skipped, so only the wrapper is
                        ' removed.
                        Dim buffer = Me.LinkedResources.IndexOf(attach.LinkedResourceObject)
                        If buffer <> -1 Then
                            Me.LinkedResources.RemoveAt(buffer)
                        End If
                    End If
                End If
                MyBase.RemoveItem(index)
            End SyncLock
        End Sub
        Protected Overrides Sub ClearItems()
            SyncLock CType(Me, ICollection).SyncRoot
                Try
                    ' An ObjectDisposedException from the Aspose collection is ignored so the
                    ' wrapper list is still emptied; the wrappers are not disposed.
                    If Me.LinkedResources IsNot Nothing AndAlso Not Me.LinkedResources.Count = 0 Then Me.LinkedResources.Clear()
                Catch ex As ObjectDisposedException
                End Try
                MyBase.ClearItems()
            End SyncLock
        End Sub

        ''' <summary>
        ''' Empties only the wrapper list, ignores any exception and leaves the Aspose collection
        ''' untouched.
        ''' </summary>
        Friend Sub ShallowClearItems()
            SyncLock CType(Me, ICollection).SyncRoot
                Try
                    MyBase.ClearItems()
                Catch ex As Exception
                End Try
            End SyncLock
        End Sub
#End Region

        ''' <summary>
        ''' Replacing an item is not mirrored to the Aspose collection; the override only adds the
        ''' lock.
        ''' </summary>
        Protected Overrides Sub SetItem(index As Integer, item As MELVANIA.Documents.Mails.ILinkedResource)
            SyncLock CType(Me, ICollection).SyncRoot
                MyBase.SetItem(index, item)
            End SyncLock
        End Sub

        <System.Obsolete("2022-08-15 jdo: Use BS.Documents.Mails.ILinkedResourceEnumerableExtensions-Extension (BS.Documents.Core) instead!")>
        Public Function GetLinkedResourceByStream(stream As IO.Stream) As MELVANIA.Documents.Mails.ILinkedResource
            Return Me.Items.GetLinkedResource(stream)
        End Function
    End Class
End Namespace
