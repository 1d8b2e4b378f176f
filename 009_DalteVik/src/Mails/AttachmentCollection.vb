' Keeps a list of Attachment wrappers in step with the attachments of an Aspose mail message, and
' also exposes that list as a collection of IAttachment. The constructor wraps the message's
' existing attachments, optionally renaming them from a matching MAPI message. Later inserts,
' removals and clears are mirrored onto the message by index, under a lock on the collection's
' SyncRoot. The public Add overloads build a new Attachment and go through Collection.Add, which
' appends by calling InsertItem with index Count.
Imports MELVANIA.Diagnostics.Logging

Namespace Mails
    Public Class AttachmentCollection : Inherits System.Collections.ObjectModel.Collection(Of Attachment)
        Implements System.Collections.Generic.ICollection(Of MELVANIA.Documents.IAttachment)

        ''' <summary>
        ''' This is the mail message whose Attachments list this collection mirrors; it is set
        ''' before the constructor's loop runs.
        ''' </summary>
        Private _mailItem As Aspose.Email.MailMessage

        Friend Sub New(mailMessage As Aspose.Email.MailMessage, mapiMessage As Aspose.Email.Mapi.MapiMessage)
            _mailItem = mailMessage

            If mailMessage.Attachments IsNot Nothing Then
                For Each attachment As Aspose.Email.Attachment In mailMessage.Attachments
                    If mapiMessage IsNot Nothing Then
                        Try
                            ' An Aspose attachment is matched to a MAPI attachment by comparing
                            ' its name with the MAPI long file name, ignoring case. A non-empty,
                            ' different display name then replaces the name on the Aspose
                            ' attachment itself.
                            Dim mapiAttachment = mapiMessage.Attachments.FirstOrDefault(Function(x) String.Equals(x.LongFileName, attachment.Name, StringComparison.OrdinalIgnoreCase))
                            If mapiAttachment IsNot Nothing AndAlso Not String.IsNullOrEmpty(mapiAttachment.DisplayName) AndAlso Not String.Equals(attachment.Name, mapiAttachment.DisplayName, StringComparison.OrdinalIgnoreCase) Then
                                attachment.Name = mapiAttachment.DisplayName
                            End If
                        Catch ex As Exception
                            ' An error during the lookup is only logged, so that attachment is
                            ' still added under its original name.
                            ex.Log
                        End Try
                    End If

                    ' MyBase.InsertItem skips the override, which would otherwise add a second
                    ' copy of this attachment to the message already held in _mailItem.
                    MyBase.InsertItem(Me.Count, New Attachment(attachment))
                Next
            End If
        End Sub

#Region "InsertItem / RemoveItem / ClearItems"
        Protected Overrides Sub InsertItem(index As Integer, item As Attachment)
            SyncLock CType(Me, ICollection).SyncRoot
                If _mailItem IsNot Nothing Then
                    ' The message receives a new Aspose attachment built from the wrapper's
                    ' stream, name and mime type. AddAttachment appends it to the end of the
                    ' message's list whatever index is given.
                    _mailItem.AddAttachment(New Aspose.Email.Attachment(item.Stream, item.Name, item.MimeType))
                End If
                MyBase.InsertItem(index, item)
            End SyncLock
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            SyncLock CType(Me, ICollection).SyncRoot
                ' Notes: Use Me.Items!
                Dim obj = Me.Items.Item(index)
                ' The code removes the message attachment at the same index as the wrapper,
                ' relying on both lists being in the same order. It then disposes the wrapper,
                ' which disposes the Aspose object it holds.
                If obj IsNot Nothing Then
                    If _mailItem IsNot Nothing Then
                        _mailItem.Attachments.RemoveAt(index)
                    End If
                    obj.Dispose()
                End If
                MyBase.RemoveItem(index)
            End SyncLock
        End Sub
        Protected Overrides Sub ClearItems()
            SyncLock CType(Me, ICollection).SyncRoot
                If _mailItem IsNot Nothing Then
                    ' The loop runs backwards so each index stays valid as the list shrinks; with
                    ' 3 items it removes 2, 1 and then 0, disposing each wrapper and its message
                    ' attachment.
                    For i As Integer = Me.Items.Count - 1 To 0 Step -1
                        Me.RemoveItem(i)
                    Next
                End If
                ' When a message is bound the list is already empty here; otherwise the wrappers
                ' are dropped without being disposed.
                Me.ShallowClearItems()
            End SyncLock
        End Sub

        ''' <summary>
        ''' Empties only this list and leaves the message's attachments and the wrappers' Aspose
        ''' objects untouched. SyncLock is reentrant, so ClearItems can call this while already
        ''' holding the lock.
        ''' </summary>
        Friend Sub ShallowClearItems()
            SyncLock CType(Me, ICollection).SyncRoot
                MyBase.ClearItems()
            End SyncLock
        End Sub
#End Region

        Public Overloads Sub Add(filePath As String)
            MyBase.Add(New Attachment(filePath))
        End Sub
        Public Overloads Sub Add(filePath As String, name As String)
            MyBase.Add(New Attachment(filePath, name))
        End Sub
        Public Overloads Sub Add(content As IO.Stream, name As String)
            MyBase.Add(New Attachment(content, name))
        End Sub
        Public Overloads Sub Add(content As IO.Stream, name As String, mimeType As String)
            MyBase.Add(New Attachment(content, name, mimeType))
        End Sub
        ''' <summary>
        ''' Wraps any IAttachment in a new Attachment; the explicit ICollection(Of IAttachment).Add
        ''' below routes here.
        ''' </summary>
        Private Overloads Sub Add(attachment As MELVANIA.Documents.IAttachment)
            MyBase.Add(New Attachment(attachment))
        End Sub

#Region "IAttachment"
        Private ReadOnly Property ICountMap As Integer Implements System.Collections.Generic.ICollection(Of MELVANIA.Documents.IAttachment).Count
            Get
                Return Me.Count
            End Get
        End Property
        Private ReadOnly Property IIsReadOnlyMap As Boolean Implements System.Collections.Generic.ICollection(Of MELVANIA.Documents.IAttachment).IsReadOnly
            Get
                ' Always False, so interface callers may add and remove items.
                Return False
            End Get
        End Property
        Private Sub IAddMap(item As MELVANIA.Documents.IAttachment) Implements System.Collections.Generic.ICollection(Of MELVANIA.Documents.IAttachment).Add
            Me.Add(item)
        End Sub
        Private Sub IClearMap() Implements System.Collections.Generic.ICollection(Of MELVANIA.Documents.IAttachment).Clear
            Me.Clear()
        End Sub
        Private Function IContainsMap(item As MELVANIA.Documents.IAttachment) As Boolean Implements System.Collections.Generic.ICollection(Of MELVANIA.Documents.IAttachment).Contains
            Return MyBase.Contains(item)
        End Function
        Private Sub ICopyToMap(array() As MELVANIA.Documents.IAttachment, arrayIndex As Integer) Implements System.Collections.Generic.ICollection(Of MELVANIA.Documents.IAttachment).CopyTo
            ' The wrappers go into a temporary IAttachment array before copying, so the usual
            ' CopyTo checks on array size and arrayIndex apply.
            Me.Items.Cast(Of MELVANIA.Documents.IAttachment)().ToArray().CopyTo(array, arrayIndex)
        End Sub
        Private Function IRemoveMap(item As MELVANIA.Documents.IAttachment) As Boolean Implements System.Collections.Generic.ICollection(Of MELVANIA.Documents.IAttachment).Remove
            Return MyBase.Remove(item)
        End Function
        Private Function IGetEnumeratorMap() As System.Collections.Generic.IEnumerator(Of MELVANIA.Documents.IAttachment) Implements System.Collections.Generic.IEnumerable(Of MELVANIA.Documents.IAttachment).GetEnumerator
            ' The Attachment enumerator can be returned as an IAttachment enumerator because
            ' IEnumerator(Of T) is covariant.
            Return Me.GetEnumerator
        End Function
#End Region

    End Class
End Namespace
