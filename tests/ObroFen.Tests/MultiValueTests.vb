Imports System.Data
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports Xunit

' A parent row whose TAGS column packs "¤a¤b¤" is unpacked into a DataValuesList child table.
Public Class TaggedDocument
    Inherits ModelDocument

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New TaggedTable(Me)
    End Function
End Class

Public Class TaggedTable
    Inherits Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly Tags As TagsTable

    Public Sub New(document As ModelDocument)
        MyBase.New("NOTE", document)
        Columns.Add(PKEYColumn)
        Tags = New TagsTable(Me)
        CreateRelation("NOTE_TAGS", PKEYColumn, Tags.REFPKEYColumn, True)
    End Sub
End Class

Public Class TagsTable
    Inherits Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
    Public ReadOnly IdxColumn As New ModelColumn(Of Integer)("Idx", 0)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

    Public Sub New(parent As TaggedTable)
        MyBase.New("TAGS", parent)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IdxColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUEColumn)
    End Sub

    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return enumTableKind.DataValuesList
        End Get
    End Property
End Class

Public Class MultiValueTests

    <Fact>
    Public Sub PackedValues_AreUnpackedIntoChildRows()
        Dim ds As New DataSet("NOTES")
        Dim note = ds.Tables.Add("NOTE")
        note.Columns.Add("PKEY", GetType(String))
        note.Columns.Add("TAGS", GetType(String))
        note.Rows.Add("N1", "¤a¤b¤")
        ds.AcceptChanges()

        Dim doc As New TaggedDocument()
        ModelDocument.CheckStructure(ds, doc.MainTable)
        Assert.NotNull(ds.Tables("TAGS"))
        Assert.False(note.Columns.Contains("TAGS"))

        doc.Load(ds)
        doc.WaitUntilLoaded()
        Dim table = DirectCast(doc.MainTable, TaggedTable)
        Dim values = table.Tags.Rows.Cast(Of ModelRow)().
            OrderBy(Function(r) CInt(r(table.Tags.IdxColumn))).
            Select(Function(r) CStr(r(table.Tags.VALUEColumn))).ToArray()
        Assert.Equal({"a", "b"}, values)
        Assert.Equal("N1", DirectCast(table.Tags.Rows(0), ModelRow)(table.Tags.REFPKEYColumn))
    End Sub

End Class
