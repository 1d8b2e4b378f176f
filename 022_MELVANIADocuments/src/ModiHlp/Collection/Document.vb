' Holds the files queued for MODI processing, each wrapped in a DocumentItem whose status is set
' when it is appended. Every Append overload funnels into the single-string Append, which numbers
' the item by its position and flags missing, read-only or unsupported files.
' DocumentImaging.Recognize later processes only the items still at None. Remove keeps the
' numbering in line with list positions, and Modify stamps one status on every item.
Imports System.IO
Imports MELVANIA.Documents.ModiHlp.Status

Namespace ModiHlp.Collection

    ''' <summary>
    ''' Nimmt all zu verarbeitende Dokument auf und vollzieht an die einzelnen Dokumente, 
    ''' die Aktion.
    ''' </summary>
    Public Class Document

#Region "Declarations"

        ''' <summary>
        ''' Entries are compared with FileInfo.Extension in upper case, so they must be stored
        ''' upper-case with the leading dot.
        ''' </summary>
        Private _supportedFileTypes As New List(Of String)
        Private _items As New List(Of DocumentItem)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Leaves the supported list empty, so every appended file that exists and is writable ends
        ''' up flagged NotSupported.
        ''' </summary>
        Friend Sub New()

        End Sub

        Friend Sub New(ByVal supported As List(Of String))

            ' Keeps the caller's list reference, so later changes to that list affect which
            ' extensions Append accepts.
            SupportedFileTypes = supported

        End Sub

#End Region

#Region "Properties"

        Private Property SupportedFileTypes() As List(Of String)

            Get

                Return _supportedFileTypes

            End Get

            Set(ByVal value As List(Of String))
                _supportedFileTypes = value
            End Set

        End Property

        ''' <summary>
        '''     Beschreibt die gerade vorgemerkten DokuemntItems.
        ''' </summary>
        ''' <returns>Gibt die Items als <see cref="List(Of DocumentItem)" /> zurück.</returns>
        Public ReadOnly Property Items As List(Of DocumentItem)

            Get
                Return _items
            End Get

        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DocumentItem
            Get
                Return _items.Item(index)
            End Get
        End Property

#End Region

#Region "Append"

        Public Overloads Sub Append(ByVal fn As String)

            ' Null or empty names are skipped without a trace, so Items can hold fewer entries
            ' than were passed in.
            If Not String.IsNullOrEmpty(fn) Then

                ' TMP: DocumentItem merken/anhängen.
                Items.Add(New DocumentItem(Items.Count, fn, Attribute.None))

                ' The first true case wins. A missing file with an unsupported extension is
                ' reported only as ErrorFileNotExists. The new item's index is the count before
                ' adding, so it is zero-based.
                Select Case True

                    Case Not Items.Last.FileInfo.Exists : Items.Last.Modify(Attribute.ErrorFileNotExists)
                    Case Items.Last.FileInfo.IsReadOnly : Items.Last.Modify(Attribute.ErrorFileReadOnly)
                    Case Not SupportedFileTypes.Contains(Items.Last.FileInfo.Extension.ToUpper) : Items.Last.Modify(Attribute.NotSupported)

                End Select

            End If

        End Sub

        Public Overloads Sub Append(ByVal items As ICollection(Of String))

            If Not items Is Nothing Then

                For Each item As String In items

                    Append(item)

                Next item

            End If

        End Sub

        ''' <summary>
        ''' Entries that are not strings are ignored without a status.
        ''' </summary>
        Public Overloads Sub Append(ByVal items As ArrayList)

            If Not items Is Nothing Then

                For Each item As Object In items

                    If TypeOf item Is String Then

                        Append(item.ToString)

                    End If

                Next item

            End If

        End Sub

        Public Overloads Sub Append(ByVal items As String())

            If Not items Is Nothing Then

                For Each item As String In items

                    Append(item)

                Next item

            End If

        End Sub

#End Region

        ''' <summary>
        ''' Entfernt die <see cref="Item(Integer)"/> anhand der angegebenen Index.
        ''' </summary>
        ''' <param name="index">Die Index der bfr. hinzugefügten Element.</param>
        Public Overloads Sub Remove(index as integer)
          Items.RemoveAt(index)
          ' Renumbers the items after the removed slot so each index matches its list position.
          ' For example, removing 1 from four items turns the old 2 and 3 into 1 and 2. The
          ' parameter is reused as the loop counter.
          For index = index to Items.Count - 1
            Items(index)._index = index 
          Next
        End Sub

        ''' <summary>
        ''' Leert die <see cref="Items()"/>-Collection.
        ''' </summary>
        Public Sub Clear()
            ' Clear leaves no stale numbering, because the next Append takes Count, which is now
            ' 0, as its index.
            Items.Clear()
        End Sub

        ''' <summary>
        ''' Overwrites every item's status and message, including items that Append already flagged.
        ''' Recognize uses this to mark all items ModiNotInstalled.
        ''' </summary>
        Friend Sub Modify(ByVal fs As Attribute)

            For Each item As DocumentItem In Items

                item.Modify(fs)

            Next item

        End Sub

    End Class

End Namespace
