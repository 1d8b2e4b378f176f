Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

' A small typed model in the style of the generated PO7 documents: an ORDER table with a
' nested ITEM child table.
Public Class OrderDocument
    Inherits ModelDocument

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' The document's main row container is a new OrderTable built against this document, so
        ' ORDER and its nested ITEM table are created together.
        Return New OrderTable(Me)
    End Function
End Class

Public Class OrderTable
    Inherits Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly NAMEColumn As New ModelColumn(Of String)("NAME", Nothing)
    ''' <summary>
    ''' QTY defaults to 0, while the string columns default to Nothing.
    ''' </summary>
    Public ReadOnly QTYColumn As New ModelColumn(Of Integer)("QTY", 0)
    Public ReadOnly Items As ItemTable

    Public Sub New(document As ModelDocument)
        MyBase.New("ORDER", document)
        Columns.Add(PKEYColumn)
        Columns.Add(NAMEColumn)
        Columns.Add(QTYColumn)
        ' Items must exist before the relation below, because CreateRelation reads
        ' Items.REFPKEYColumn and would otherwise hit a null reference.
        Items = New ItemTable(Me)
        ' The ORDER_ITEM relation pairs each order's PKEY with the REFPKEY of its items.
        CreateRelation("ORDER_ITEM", PKEYColumn, Items.REFPKEYColumn, True)
    End Sub
End Class

Public Class ItemTable
    Inherits Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly TEXTColumn As New ModelColumn(Of String)("TEXT", Nothing)

    Public Sub New(parent As OrderTable)
        ' Passing the owning OrderTable rather than a document makes ITEM a child of ORDER.
        MyBase.New("ITEM", parent)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(TEXTColumn)
    End Sub
End Class
