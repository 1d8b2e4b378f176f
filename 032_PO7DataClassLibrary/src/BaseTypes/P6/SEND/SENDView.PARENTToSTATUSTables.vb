' Defines three nested table types of SENDView, for PARENT, RICHTUNG and STATUS, each with typed
' column fields, a row class and the wiring between them. Each constructor passes the table name
' to the base class, registers the columns with AddColumns and only then calls InitClass. Clone
' builds its copy through the protected parameterless constructor, so the copy makes its own
' column objects before InitClone receives it. NewRow creates the typed row and sends it through
' InitRow, which writes the row's RowIdentifier into the PrimaryKeyColumn. Row properties read and
' write values through the owning table's column fields, and all three tables report MasterData as
' their kind.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.SEND
    Partial Public Class SENDView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class PARENTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Each table instance gets its own column objects from these initializers. VB runs
            ''' them right after MyBase.New and before the rest of the constructor, so the fields
            ''' are already set when AddColumns adds them. PKEY is the only column here flagged
            ''' IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only Integer column. It passes 0 as its second argument, where every
            ''' String column passes Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Clone is the only caller in this file. It builds a PARENT table with no SENDTable
            ''' argument but with the same column set and the same InitClass step.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PARENT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' AddColumns must run before InitClass so the eight columns are already in Columns
            ''' when InitClass runs. Swapping the two calls would hand InitClass an empty column
            ''' collection.
            ''' </summary>
            Public Sub New(ByVal parentTable As SENDTable)
                MyBase.New("PARENT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The fresh instance comes from the protected constructor, so it already holds its own
            ''' eight column objects. InitClone gets that instance, and its result is what callers
            ''' receive as the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PARENTTable())
            End Function

            ''' <summary>
            ''' Adds the column fields in declaration order. A new column field must also be added
            ''' here, or it never reaches Columns and is invisible to the base table even though the
            ''' row can name it.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into the table's PrimaryKeyColumn. Every row built by
            ''' NewRow therefore comes back with its key set, and the caller does not fill PKEY by
            ''' hand.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and keys it through InitRow before returning it.
            ''' The declared return type is ModelRowBase, so callers cast to PARENTRow to reach the
            ''' typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PARENTRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates. Otherwise code that builds rows
            ''' from RowType would get a different type than NewRow does.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PARENTRow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables in this file return MasterData here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MasterData
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one PARENT record. Each property is a pass-through to the base [Get]
            ''' and [Set], using the matching column field of the owning table.
            ''' </summary>
            Public Class PARENTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As PARENTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' CType throws InvalidCastException if _container is not a PARENTTable.
                        ' The constructor accepts only a PARENTTable, and the same cast pattern
                        ' repeats in every accessor below.
                        Return [Get](CType(_container, PARENTTable).PKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, PARENTTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, PARENTTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, PARENTTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property. It pairs with the Integer IDXColumn, whose
                ''' second constructor argument is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, PARENTTable).IDXColumn)
                    End Get
                    Set
                        [Set](CType(_container, PARENTTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, PARENTTable).VALUEColumn)
                    End Get
                    Set
                        [Set](CType(_container, PARENTTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, PARENTTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](CType(_container, PARENTTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, PARENTTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](CType(_container, PARENTTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, PARENTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](CType(_container, PARENTTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, PARENTTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](CType(_container, PARENTTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Repeats PARENTTable's eight columns and adds five String columns, VALUE1 to VALUE5.
        ''' AddColumns gives four of these a ColFunction entry in ExtendedProperties.
        ''' </summary>
        Public Class RICHTUNGTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE1 to VALUE5 are the only columns in this file that receive ColFunction tags,
            ''' and only RICHTUNG and STATUS declare them.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' The protected constructor calls AddColumns as well. This is why a clone carries the
            ''' same ColFunction tags as the table it was made from.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RICHTUNG")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same order as in PARENTTable: base with "RICHTUNG" and the parent, then columns,
            ''' then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As SENDTable)
                MyBase.New("RICHTUNG", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The new instance has fresh column objects tagged by its own AddColumns call, so the
            ''' tags do not depend on what InitClone copies.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RICHTUNGTable())
            End Function

            ''' <summary>
            ''' Registers thirteen columns: the eight shared with PARENTTable, then VALUE1 to
            ''' VALUE5.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' The ColFunction tag is set on the column object after it is added, and it stays
                ' on that object. VALUE1 is tagged GALBETO, VALUE2 QMODE, VALUE3 INFOCONDPARAM and
                ' VALUE5 TOOLTIP. VALUE4 gets no tag.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
            End Sub

            ''' <summary>
            ''' Same keying rule as PARENTTable: PrimaryKeyColumn receives RowIdentifier before the
            ''' row leaves NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a RICHTUNGRow bound to this table and already keyed by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RICHTUNGRow(Me))
            End Function

            ''' <summary>
            ''' Kept in step with the type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(RICHTUNGRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MasterData
                End Get
            End Property

            ''' <summary>
            ''' Same pass-through pattern as PARENTRow, with five extra properties for the VALUE1 to
            ''' VALUE5 columns.
            ''' </summary>
            Public Class RICHTUNGRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As RICHTUNGTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' The cast requires the row's _container to be a RICHTUNGTable. The
                        ' constructor only takes that type.
                        Return [Get](CType(_container, RICHTUNGTable).PKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).IDXColumn)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUEColumn)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUEDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column tagged GALBETO. The tag sits on the column object,
                ''' so this property returns the value exactly as stored.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUE1Column)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUE1Column, Value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUE2Column)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUE2Column, Value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUE3Column)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUE3Column, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE4 is the one extra column with no ColFunction tag, but it is reached the
                ''' same way as the others.
                ''' </summary>
                Public Property VALUE4() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUE4Column)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUE4Column, Value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return [Get](CType(_container, RICHTUNGTable).VALUE5Column)
                    End Get
                    Set
                        [Set](CType(_container, RICHTUNGTable).VALUE5Column, Value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class STATUSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same thirteen column fields as RICHTUNGTable, created fresh for each STATUS table
            ''' instance.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Used by Clone. It still runs AddColumns, so the copy gets the same tags.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STATUS")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Base with "STATUS" and the parent, then AddColumns, then InitClass, in the same
            ''' order as the other two tables.
            ''' </summary>
            Public Sub New(ByVal parentTable As SENDTable)
                MyBase.New("STATUS", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor with its own tagged columns before
            ''' InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STATUSTable())
            End Function

            ''' <summary>
            ''' Registers the same thirteen columns in the same order as RICHTUNGTable. The two
            ''' lists must be changed together if the tag layout is meant to stay the same.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' These are the same ColFunction tags as in RICHTUNGTable: VALUE1 GALBETO, VALUE2
                ' QMODE, VALUE3 INFOCONDPARAM and VALUE5 TOOLTIP. VALUE4 is left untagged.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
            End Sub

            ''' <summary>
            ''' PrimaryKeyColumn receives the row's RowIdentifier, so new STATUS rows are keyed on
            ''' creation.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a STATUSRow bound to this table and already keyed by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STATUSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(STATUSRow)
                End Get
            End Property

            ''' <summary>
            ''' MasterData, the same as the other two tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MasterData
                End Get
            End Property

            Partial Public Class STATUSRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Passes the owning STATUSTable to the base row. Unlike the other two row classes,
                ''' this declaration has no typed properties, so values are reached through the base
                ''' row together with the STATUSTable column fields.
                ''' </summary>
                Public Sub New(ByVal table As STATUSTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

    End Class

End Namespace
