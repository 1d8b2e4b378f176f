' Provides a model document registered under "PS.LIST", whose main row container is a LISTTable.
' Its helpers search the LIST_LISTST01 detail view of the main row and return the caption of the
' row that acts as key, as description, or has a given column function. Each public helper
' resolves that detail view from MainView.MainRow and delegates to a Friend overload that takes
' the view. That overload returns Nothing when the document is not loaded, the view is missing or
' no row matches. Otherwise it queries indexes on the FUNCTION and CAPTION columns and returns the
' CAPTION of the first row found.
Imports ObroFen.Data
Imports ObroFen.Data.Indices
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Imports PatConstants
Imports ObroFen.Common

Namespace BaseTypes.PS.LIST
<ModelDocument("PS.LIST")>
Public Class LISTDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' Assigning this shared field makes ValidationSupport's LoadDefinitions run during the class's
    ''' shared initialization, before any instance exists; nothing in this class reads the field's
    ''' value.
    ''' </summary>
    Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The main row container is a LISTTable owned by this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New LISTView.LISTTable(Me)
    End Function

    ''' <summary>
    ''' This override has an empty body and is sealed, so no checks run here and derived documents
    ''' cannot replace it.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

    End Sub


    ''' <summary>
    ''' Holt den Namen der Funktion im LIST_LISTST01, dir als Schlüsselfeld (primary key oder Unique Key) fungiert.
    ''' </summary>
    ''' <returns>Name der Funktion bzw. null, wenn keiner ermittelt werden konnte oder das Dokument noch nicht geladen ist.</returns>
    Public Function GetListPKeyColumnName() As String

        ' Of the three public helpers, only this one checks IsLoaded before touching MainView.
        If Not Me.IsLoaded Then
            Return Nothing
        End If

        ' result is never assigned, so every path that skips the delegation returns Nothing.
        Dim result As String = Nothing

        If Not Me.MainView Is Nothing Then
            If Not Me.MainView.MainRow Is Nothing Then
                ' The detail view is found under the name "LIST_LISTST01"; DirectCast throws if
                ' that view is not a LISTST01View, while Nothing passes through and makes the
                ' overload return Nothing.
                Return GetListPKeyColumnName(DirectCast(Me.MainView.MainRow.DetailView("LIST_LISTST01"), LISTST01View))
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Returns the CAPTION of the first hit in a fixed order: first a row whose FUNCTION is "KEY",
    ''' then rows whose CAPTION is "PKEY", "PKey", "Pkey", "pkey", "ID", "Id" or "id", with each
    ''' spelling looked up separately; for example, with no "KEY" row and the captions "Nr" and
    ''' "Id", the "Id" lookup hits and "Id" is returned.
    ''' </summary>
    Friend Function GetListPKeyColumnName(view As LISTST01View) As String

        If Not Me.IsLoaded Then
            Return Nothing
        End If

        If Not view Is Nothing Then
            Dim columnIndex As Index = view.IndexContainer.GetIndex(view.LISTST01_FUNCTIONColumn)

            Dim row As LISTST01View.LISTST01RowView = DirectCast(columnIndex.Rows("KEY").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If


            ' From here the lookup matches on CAPTION itself, so the returned caption is the very
            ' spelling that matched.
            columnIndex = view.IndexContainer.GetIndex(view.LISTST01_CAPTIONColumn)

            row = DirectCast(columnIndex.Rows("PKEY").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If


            row = DirectCast(columnIndex.Rows("PKey").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If


            row = DirectCast(columnIndex.Rows("Pkey").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If


            row = DirectCast(columnIndex.Rows("pkey").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If



            ' ID spellings are tried only after every PKEY spelling has failed, so a list with the
            ' captions "pkey" and "ID" yields "pkey".
            row = DirectCast(columnIndex.Rows("ID").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

            row = DirectCast(columnIndex.Rows("Id").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

            row = DirectCast(columnIndex.Rows("id").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Holt den Namen der Funktion im LIST_LISTST01, die als Bezeichnungsfeld fungiert.
    ''' </summary>
    ''' <returns>Name der Funktion bzw. null, wenn keiner ermittelt werden konnte oder das Dokument noch nicht geladen ist.</returns>
    Public Function GetListDescColumnName() As String
        ' This overload does not check IsLoaded itself, but the overload that takes a view does,
        ' and it returns Nothing for an unloaded document.
        Dim result As String = Nothing

        If Not Me.MainView Is Nothing Then
            If Not Me.MainView.MainRow Is Nothing Then
                Return GetListDescColumnName(DirectCast(Me.MainView.MainRow.DetailView("LIST_LISTST01"), LISTST01View))
            End If
        End If

        Return result

    End Function

    ''' <summary>
    ''' Works like the key lookup: a FUNCTION of "DESC" is tried first, then the CAPTION spellings
    ''' "BEZEICHNUNG", "Bezeichnung", "bezeichnung" and after them "DESCRIPTION", "Description",
    ''' "description"; the first hit's CAPTION is returned.
    ''' </summary>
    Friend Function GetListDescColumnName(view As LISTST01View) As String

        If Not Me.IsLoaded Then
            Return Nothing
        End If

        If Not view Is Nothing Then
            Dim columnIndex As Index = view.IndexContainer.GetIndex(view.LISTST01_FUNCTIONColumn)
            Dim row As LISTST01View.LISTST01RowView = DirectCast(columnIndex.Rows("DESC").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If


            columnIndex = view.IndexContainer.GetIndex(view.LISTST01_CAPTIONColumn)
            row = DirectCast(columnIndex.Rows("BEZEICHNUNG").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

            row = DirectCast(columnIndex.Rows("Bezeichnung").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

            row = DirectCast(columnIndex.Rows("bezeichnung").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

            row = DirectCast(columnIndex.Rows("DESCRIPTION").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

            row = DirectCast(columnIndex.Rows("Description").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

            row = DirectCast(columnIndex.Rows("description").FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If

        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Holt den Namen der Funktion im LIST_LISTST01, die die angegebene Spaltenfunktion hat.
    ''' </summary>
    ''' <returns>Name der Funktion bzw. null, wenn keiner ermittelt werden konnte oder das Dokument noch nicht geladen ist.</returns>
    Public Function GetColFunctionColumnName(colFunction As String) As String
        ' Uses the same delegation as the other public helpers and passes colFunction through
        ' unchanged.
        Dim result As String = Nothing

        If Not Me.MainView Is Nothing Then
            If Not Me.MainView.MainRow Is Nothing Then
                Return GetColFunctionColumnName(DirectCast(Me.MainView.MainRow.DetailView("LIST_LISTST01"), LISTST01View), colFunction)
            End If
        End If

        Return result

    End Function

    ''' <summary>
    ''' Looks up colFunction in the index on the FUNCTION column; if several rows share that
    ''' function, the first row the index yields wins.
    ''' </summary>
    Friend Function GetColFunctionColumnName(view As LISTST01View, colFunction As String) As String
        If Not Me.IsLoaded Then
            Return Nothing
        End If

        If Not view Is Nothing Then
            Dim row As LISTST01View.LISTST01RowView = DirectCast(view.IndexContainer.GetIndex(view.LISTST01_FUNCTIONColumn).Rows(colFunction).FirstOrDefault(), LISTST01View.LISTST01RowView)

            If Not row Is Nothing Then
                Return row.LISTST01_CAPTION
            End If
        End If

        Return Nothing

    End Function


    Public Class MissingRefIDHandler


    End Class
End Class
End Namespace
