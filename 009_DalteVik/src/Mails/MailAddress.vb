' Wraps an Aspose.Email address object behind IMailAddress and keeps a list of these wrappers
' aligned with a second address list. Every MailAddress constructor ends in the Friend constructor
' that stores the Aspose object, so Address and DisplayName read and write that object directly.
' Parse turns free text into an instance, trying the "Name <address>" form before a bare address.
' MailAddressCollection sends IMailAddress calls to ListImplementationHandler, which is given
' CreateMailAddress to build MailAddress instances. Its overridden InsertItem, SetItem, RemoveItem
' and ClearItems apply each change to AddressCollection at the same index, under the collection's
' SyncRoot lock.
Imports Aspose.Email.Mapi
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Mails
Imports System.Collections.ObjectModel
Imports System.Text.RegularExpressions

Namespace Mails

    Partial Public Class MailAddress
        Implements IMailAddress

        ''' <summary>
        ''' Blank input to the String constructor creates a new Aspose address object with the same
        ''' empty values as this instance, so those instances do not share it.
        ''' </summary>
        Public Shared ReadOnly Empty As MailAddress = New MailAddress()

        ''' <summary>
        ''' Produces an instance with empty address and name; Empty is built through this
        ''' constructor.
        ''' </summary>
        Public Sub New()
            Me.New(New Aspose.Email.MailAddress(String.Empty, String.Empty, True))
        End Sub

        Public Sub New(address As String)
            ' Null, empty or whitespace input takes a new Aspose address object with empty address
            ' and name.
            Me.New(If(String.IsNullOrWhiteSpace(address), New Aspose.Email.MailAddress(String.Empty, String.Empty, True), New Aspose.Email.MailAddress(address, True)))
        End Sub

        ''' <summary>
        ''' Address and name go to the Aspose constructor unchanged, without the blank-input
        ''' handling of the single-argument overload.
        ''' </summary>
        Public Sub New(address As String,
                       name As String)
            Me.New(New Aspose.Email.MailAddress(address, name, True))
        End Sub

        ''' <summary>
        ''' Copies the two values into a new Aspose object, so the result shares no state with the
        ''' source. The argument must not be Nothing, because both of its properties are read.
        ''' </summary>
        Public Sub New(mailAddress As IMailAddress)
            Me.New(mailAddress.Address, mailAddress.DisplayName)
        End Sub

        ''' <summary>
        ''' A Nothing recipient gives an instance with empty address and display name instead of an
        ''' exception.
        ''' </summary>
        Friend Sub New(mailRecipient As MapiRecipient)
            Me.New(If(mailRecipient Is Nothing, String.Empty, mailRecipient.EmailAddress),
                   If(mailRecipient Is Nothing, String.Empty, mailRecipient.DisplayName))
        End Sub

        ''' <summary>
        ''' Every other constructor ends here, and this is the only place in the class that assigns
        ''' the wrapped Aspose object.
        ''' </summary>
        Friend Sub New(mailAddress As Aspose.Email.MailAddress)
            Me.AsposeMailAddress = mailAddress
        End Sub

        Public Shared Narrowing Operator CType(address As String) As MailAddress
            Return New MailAddress(address)
        End Operator

        Public Shared Narrowing Operator CType(address As Aspose.Email.MailAddress) As MailAddress
            Return New MailAddress(address)
        End Operator

        ''' <summary>
        ''' Handles Nothing on either side. Two Nothing operands are equal, and Nothing against an
        ''' instance gives False because Equals rejects Nothing.
        ''' </summary>
        Public Shared Operator =(address1 As MailAddress,
                                 address2 As MailAddress) As Boolean
            If Not address1 Is Nothing Then
                Return address1.Equals(address2)
            Else
                If Not address2 Is Nothing Then
                    Return address2.Equals(address1)
                Else
                    ' both are Nothing
                    Return True
                End If
            End If
        End Operator

        Public Shared Operator <>(a As MailAddress,
                                  b As MailAddress) As Boolean
            Return Not a = b
        End Operator

#Region "IMailAddress"

        ''' <summary>
        ''' Private, so the display name is reachable only through IMailAddress. With no wrapped
        ''' object the getter gives Nothing and the setter does nothing.
        ''' </summary>
        Private Property DisplayName As String Implements IMailAddress.DisplayName
            Get
                Return Me.AsposeMailAddress?.DisplayName
            End Get
            Set(value As String)
                If Not Me.AsposeMailAddress Is Nothing Then
                    Me.AsposeMailAddress.DisplayName = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes go straight to the wrapped Aspose object. The setter is private, so
        ''' code outside the class cannot change the address after construction.
        ''' </summary>
        Public Property Address As String Implements IMailAddress.Address
            Get
                Return Me.AsposeMailAddress?.Address
            End Get
            Private Set(value As String)
                If Not Me.AsposeMailAddress Is Nothing Then
                    Me.AsposeMailAddress.Address = value
                End If
            End Set
        End Property

#End Region

        Public Overrides Function ToString() As String
            Dim noDisplayName As Boolean = String.IsNullOrWhiteSpace(DisplayName)
            Dim noAddress As Boolean = String.IsNullOrWhiteSpace(Address)
            If noDisplayName AndAlso noAddress Then
                Return String.Empty
            ElseIf noDisplayName Then
                Return Address
            ElseIf noAddress Then
                Return DisplayName
            Else
                If String.Equals(DisplayName,
                                 Address,
                                 StringComparison.OrdinalIgnoreCase) Then
                    Return DisplayName
                Else
                    Return $"{DisplayName} <{Address}>"
                End If
            End If
        End Function

        ''' <summary>
        ''' Returns whether Parse found an address. On failure, output keeps whatever value the
        ''' caller passed in.
        ''' </summary>
        Public Shared Function TryParse(input As String,
                                        ByRef output As MailAddress) As Boolean
            Dim mailAddress = Parse(input)
            If Not mailAddress Is Nothing Then
                output = mailAddress
            End If
            Return Not mailAddress Is Nothing
        End Function

        Public Shared Function Parse(input As String) As MailAddress
            Dim output As MailAddress = Nothing
            ' The mail part is a run of letters, digits, umlauts, dot, underscore or hyphen, then
            ' an at sign, another such run, and two to four letters; IgnoreCase lets it match
            ' lower case too. Neither pattern is anchored, so the first match anywhere in the
            ' input is taken.
            Const MAIL_ADDRESS_PATTERN As String = "(?<MAIL>[A-Z0-9öäü._-]+@[A-Z0-9öäü._-]+[A-Z]{2,4})"
            Const PATTERN As String = "(?<NAME>(?:[A-Z0-9öäü._-]|\s)+)\s*\<\s*" & MAIL_ADDRESS_PATTERN & "\s*\>"
            Try
                Dim match As System.Text.RegularExpressions.Match = Regex.Match(input, PATTERN, RegexOptions.IgnoreCase)
                If match.Success AndAlso
                   match.Groups("MAIL").Success AndAlso
                   match.Groups("NAME").Success Then
                    output = New MailAddress(match.Groups("MAIL").Value,
                                             match.Groups("NAME").Value.Trim)
                Else
                    match = Regex.Match(input, MAIL_ADDRESS_PATTERN, RegexOptions.IgnoreCase)
                    If match.Success Then
                        output = New MailAddress(match.Groups("MAIL").Value)
                    End If
                End If
            Catch ex As ArgumentNullException
                ' Null input makes Regex.Match throw ArgumentNullException. It is logged and
                ' Nothing is returned, as for any input with no match.
                Logger.Log(ex)
            Catch ex As ArgumentException
                Logger.Log(ex)
            End Try
            Return output
        End Function

        ''' <summary>
        ''' Compares both Address and DisplayName ordinally, so case differences make two instances
        ''' unequal, unlike the case-insensitive check in ToString.
        ''' </summary>
        Public Overloads Function Equals(other As MailAddress) As Boolean
            Return Not other Is Nothing AndAlso
                   String.CompareOrdinal(Address,
                                         other.Address) = 0 AndAlso
                   String.CompareOrdinal(DisplayName,
                                         other.DisplayName) = 0
        End Function

    End Class

    Partial Public Class MailAddressCollection
        Inherits Collection(Of MailAddress)
        Implements IList(Of IMailAddress)

        ''' <summary>
        ''' The handler is created here, before any IMailAddress member can be called on the new
        ''' collection.
        ''' </summary>
        Friend Sub New()
            Initialize()
        End Sub

        Private Sub Initialize()
            ' The handler receives this collection and CreateMailAddress as its factory for
            ' turning IMailAddress items into MailAddress.
            ListImplementationHandler = New MELVANIA.Collections.ListImplementationHandler(Of MailAddressCollection,
                                                                                      MailAddress,
                                                                                      IMailAddress)(Me, AddressOf CreateMailAddress)
        End Sub

#Region "Collection"

#Region "ICollection"

        Private ReadOnly Property IMailAddressCollection_Count As Integer Implements ICollection(Of IMailAddress).Count
            Get
                Return Count
            End Get
        End Property

        Private ReadOnly Property IMailAddressCollection_IsReadOnly As Boolean Implements ICollection(Of IMailAddress).IsReadOnly
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The string overloads wrap the text through the MailAddress constructors. The base Add
        ''' reaches InsertItem, so AddressCollection gets the matching Aspose object.
        ''' </summary>
        Public Overloads Sub Add(address As String)
            MyBase.Add(New MailAddress(address))
        End Sub

        Public Overloads Sub Add(address As String,
                                 name As String)
            MyBase.Add(New MailAddress(address, name))
        End Sub

        ''' <summary>
        ''' Through InsertItem, this same Aspose object is also inserted into AddressCollection.
        ''' </summary>
        Friend Overloads Sub Add(item As Aspose.Email.MailAddress)

            MyBase.Add(New MailAddress(item))
        End Sub

        ''' <summary>
        ''' Items typed only as IMailAddress are handed to ListImplementationHandler instead of the
        ''' base Add.
        ''' </summary>
        Private Shadows Sub IImageCollection_Add(item As IMailAddress) Implements ICollection(Of IMailAddress).Add
            ListImplementationHandler.Add(item)
        End Sub
        ''' <summary>
        ''' AddressCollection is changed first, so if its Insert throws, the base list is left as it
        ''' was and both stay aligned by index. The item must not be Nothing, since its
        ''' AsposeMailAddress is read.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As MailAddress)
            SyncLock CType(Me, ICollection).SyncRoot
                AddressCollection.Insert(index, item.AsposeMailAddress)
                MyBase.InsertItem(index, item)
            End SyncLock
        End Sub

        Private Sub IList_Insert(index As Integer, item As IMailAddress) Implements IList(Of IMailAddress).Insert
            ListImplementationHandler.Insert(index, item)
        End Sub

        Protected Function CreateMailAddress(mailAddress As IMailAddress) As MailAddress
            Return New MailAddress(mailAddress)
        End Function

        ''' <summary>
        ''' Removes the same index from both lists. When the slot holds Nothing, only the base list
        ''' entry is removed.
        ''' </summary>
        Protected Overrides Sub RemoveItem(index As Integer)
            SyncLock CType(Me, ICollection).SyncRoot
                If Not Me.Items(index) Is Nothing Then
                    AddressCollection.RemoveAt(index)
                End If
                MyBase.RemoveItem(index)
            End SyncLock
        End Sub

        ''' <summary>
        ''' The cast throws InvalidCastException for an IMailAddress that is not a MailAddress.
        ''' </summary>
        Private Overloads Function IMailAddressCollection_Remove(item As IMailAddress) As Boolean Implements ICollection(Of IMailAddress).Remove
            Return MyBase.Remove(CType(item, MailAddress))
        End Function

        Private Sub IMailAddressCollection_Clear() Implements ICollection(Of IMailAddress).Clear
            MyBase.Clear()
        End Sub

        Private Sub IList_RemoveAt(index As Integer) Implements IList(Of IMailAddress).RemoveAt
            MyBase.RemoveAt(index)
        End Sub

        ''' <summary>
        ''' A disposed AddressCollection is logged and skipped, so the local items are still
        ''' cleared. ShallowClearItems takes the same lock again, which the monitor allows on the
        ''' thread that already holds it.
        ''' </summary>
        Protected Overrides Sub ClearItems()
            SyncLock CType(Me, ICollection).SyncRoot
                Try
                    AddressCollection.Clear()
                Catch ex As ObjectDisposedException
                    ex.Log()
                End Try
                ShallowClearItems()
            End SyncLock

        End Sub

        ''' <summary>
        ''' Clears only this list and leaves AddressCollection as it is. Any exception from the base
        ''' is logged and swallowed.
        ''' </summary>
        Friend Sub ShallowClearItems()
            SyncLock CType(Me, ICollection).SyncRoot
                Try
                    MyBase.ClearItems()
                Catch ex As Exception
                    ex.Log()
                End Try
            End SyncLock
        End Sub

        ''' <summary>
        ''' Replacing an item changes both this list and AddressCollection at the same index.
        ''' </summary>
        Protected Overrides Sub SetItem(index As Integer, item As MailAddress)
            ' As in InsertItem, the item must not be Nothing, and AddressCollection is written
            ' before the base list.
            SyncLock CType(Me, ICollection).SyncRoot
                AddressCollection(index) = item.AsposeMailAddress
                MyBase.SetItem(index, item)
            End SyncLock
        End Sub
#End Region

#End Region

#Region "IList"

        ''' <summary>
        ''' Reads return the stored MailAddress directly, while writes go through
        ''' ListImplementationHandler like Add and Insert.
        ''' </summary>
        Private Overloads Property Items_Item(index As Integer) As IMailAddress Implements IList(Of IMailAddress).Item
            Get
                Return MyBase.Item(index)
            End Get
            Set(value As IMailAddress)
                ListImplementationHandler.Set(index, value)
            End Set
        End Property

#End Region

        Public Overrides Function ToString() As String
            Return String.Join(", ", Items)
        End Function

        Private Function IMailAddressList_IndexOf(item As IMailAddress) As Integer Implements IList(Of IMailAddress).IndexOf
            Return ListImplementationHandler.IndexOf(item)
        End Function

        Private Function IMailAddressCollection_Contains(item As IMailAddress) As Boolean Implements ICollection(Of IMailAddress).Contains
            ' Membership follows the handler's IndexOf, so Contains and IndexOf always agree.
            Return Not Me.IMailAddressList_IndexOf(item) = -1
        End Function

        Private Sub IMailAddressCollection_CopyTo(array() As IMailAddress,
                                                  arrayIndex As Integer) Implements ICollection(Of IMailAddress).CopyTo
            ' Copies each item into the array starting at arrayIndex.
            For i As Integer = 0 To Count - 1
                ' The array needs room for Count items from arrayIndex, or this write throws
                ' IndexOutOfRangeException.
                array(arrayIndex + i) = Me(i)
            Next
        End Sub

        Private Function IMailAddressEnumerable_GetEnumerator() As IEnumerator(Of IMailAddress) Implements IEnumerable(Of IMailAddress).GetEnumerator
            ' The base enumerator over MailAddress serves as IEnumerator(Of IMailAddress) through
            ' interface covariance.
            Return GetEnumerator()
        End Function

    End Class

End Namespace
