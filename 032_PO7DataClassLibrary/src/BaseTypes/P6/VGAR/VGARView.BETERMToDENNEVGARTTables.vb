' Defines typed table classes nested in VGARView, each holding rows with a string primary key
' (PKEY), a REFPKEY reference, an Integer IDX and a set of string VALUE columns. Every table's
' constructor passes its table name (and optionally a parent VGARTable) to the base, then
' registers its column objects with AddColumns before calling InitClass. New rows come from
' NewRow, which builds the matching typed row and runs InitRow to copy the row's RowIdentifier
' into its primary key column. Each typed row exposes one property per column, and every property
' reads or writes through the column object held by the owning table. Clone hands a newly built
' instance of the same table class to InitClone, and every table shown reports enumTableKind.Kost
' as its kind.
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PL.VGAR
Imports PatConstants

Namespace BaseTypes.P6.VGAR

    Public Partial Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables"


        Public Partial Class BETERMTable
            Inherits ObroFen.Data.Specialized.ModelTable



            ' => Kontexteinträge (Ausschluss, wenn Kontext in Tabelle steht)

            Public Sub New(ByVal parentTable As VGARTable)
                ' The string passed here is the name the base table is created under, and the
                ' parent VGARTable is handed to the base with it; the base constructor completes
                ' before AddColumns runs.
                MyBase.New("BETERM", parentTable)
                ' AddColumns is called before InitClass, so by the time InitClass runs, every
                ' column object of this table is already in Columns; swapping these two calls
                ' would let InitClass run without any of them.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a separate BETERMTable instance, passes it to InitClone and returns
            ''' InitClone's result; the declared type is ModelTable, so callers cast it back to
            ''' BETERMTable for typed access.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BETERMTable)
            End Function

            ''' <summary>
            ''' Columns are appended in this order, which fixes their position in Columns; the typed
            ''' row properties reach values through the column objects, not by position, so they do
            ''' not depend on this order.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                Me.Columns.Add(VALUE1Column)
                Me.Columns.Add(VALUE2Column)
                Me.Columns.Add(VALUE3Column)
                Me.Columns.Add(VALUE4Column)
            End Sub

            ''' <summary>
            ''' Every row produced by NewRow passes through here: the primary key column is set to
            ''' the row's own RowIdentifier, so a fresh row already carries a key before any caller
            ''' touches PKEY; a later assignment to PKEY overwrites it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and stamps its key through InitRow; the return
            ''' type is ModelRowBase, so callers cast to BETERMRow to use its typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BETERMRow(Me))
            End Function
            ''' <summary>
            ''' Must name the same class that NewRow constructs; if the two ever differ, code
            ''' relying on RowType would expect a class other than the one NewRow returns.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BETERMRow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables in this file return enumTableKind.Kost here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Kost
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one row: each property forwards to the base [Get] or [Set], passing
            ''' the matching column object taken from the owning table.
            ''' </summary>
            Public Class BETERMRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BETERMTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' _container is cast to BETERMTable on every access; DirectCast raises
                ''' InvalidCastException if the row's container is any other type, so these
                ''' properties work only for rows held by a BETERMTable.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).REFPKEYColumn, value)
                    End Set
                End Property

#Region "Attribute"

                ''' <summary>
                ''' IDX is the only Integer-typed property of this row; every other property is a
                ''' String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, BETERMTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 through VALUE4 exist only on BETERM rows in this form; DATEVKOSTST rows
                ''' have no numbered VALUE properties, and DENNEVGART rows stop at VALUE3.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return [Get](DirectCast(_container, BETERMTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BETERMTable).VALUE4Column, value)
                    End Set
                End Property

#End Region
            End Class

        End Class

        ''' <summary>
        ''' Holds rows with the same key, reference, index and value columns as BETERMTable, but
        ''' without any numbered VALUE columns; its column objects are declared here as instance
        ''' fields.
        ''' </summary>
        Public Class DATEVKOSTSTTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Each table instance creates its own ReadOnly column objects; VB runs these
            ''' initializers after MyBase.New returns and before the rest of the constructor body,
            ''' so AddColumns always finds them assigned. PKEY is the only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the single Integer column of this table; every other column holds strings.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE") ' DATEVKOSTST
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC") ' FIC (Fallklasse)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE") ' QMODE (Qualifikation)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


            ''' <summary>
            ''' Protected parameterless constructor used by Clone; it passes only the table name to
            ''' the base, so an instance created here receives no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DATEVKOSTST")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor: same table name and setup as the protected one, plus the parent
            ''' VGARTable handed to the base; both run AddColumns before InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARTable)
                MyBase.New("DATEVKOSTST", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from an instance built by the protected constructor, so no parent table
            ''' is passed to the base for it; InitClone receives that instance and its result is
            ''' returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DATEVKOSTSTTable)
            End Function

            ''' <summary>
            ''' Registers the eight column fields in declaration order; a new column field also
            ''' needs an Add here, otherwise it stays outside Columns even though a row property can
            ''' still reference it.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same key stamping as in BETERMTable: whatever RowIdentifier a new row has, that
            ''' value becomes the row's primary key value until PKEY is set.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns the row typed as ModelRowBase; callers cast to DATEVKOSTSTRow, the class
            ''' RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DATEVKOSTSTRow(Me))
            End Function
            ''' <summary>
            ''' Kept in step with NewRow, which constructs DATEVKOSTSTRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DATEVKOSTSTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Kost
                End Get
            End Property

            ''' <summary>
            ''' Row properties forward to [Get] and [Set] with the column objects of the owning
            ''' DATEVKOSTSTTable, reached by casting _container.
            ''' </summary>
            Public Class DATEVKOSTSTRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As DATEVKOSTSTTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' The DirectCast raises InvalidCastException if this row's container is not a
                ''' DATEVKOSTSTTable.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, DATEVKOSTSTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATEVKOSTSTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, DATEVKOSTSTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATEVKOSTSTTable).REFPKEYColumn, value)
                    End Set
                End Property

#Region "Attribute"

                ''' <summary>
                ''' IDX is the only Integer property; the rest are strings.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, DATEVKOSTSTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, DATEVKOSTSTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, DATEVKOSTSTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATEVKOSTSTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, DATEVKOSTSTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATEVKOSTSTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, DATEVKOSTSTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATEVKOSTSTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, DATEVKOSTSTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATEVKOSTSTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, DATEVKOSTSTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATEVKOSTSTTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region
            End Class

        End Class

        ''' <summary>
        ''' Same columns as DATEVKOSTSTTable plus three string columns, VALUE1 to VALUE3, each of
        ''' which also receives a ColFunction entry in its ExtendedProperties while AddColumns runs.
        ''' </summary>
        Public Class DENNEVGARTTable
            Inherits ObroFen.Data.Specialized.ModelTable


            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE") ' DENNEVGART
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC") ' FIC (Fallklasse)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE") ' QMODE (Qualifikation)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ' => Kontexteinträge (Ausschluss, wenn Kontext in Tabelle steht)
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1") ' CONTEXT
            ''' <summary>
            ''' AddColumns tags this column with ColFunction QMODE; it is a separate column from
            ''' VALUEQMODEColumn, and both exist side by side.
            ''' </summary>
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2") ' QMODE
            ''' <summary>
            ''' The ColFunction tag that AddColumns stores for this column is INFOCONDPARAM.
            ''' </summary>
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3") ' COND

            ''' <summary>
            ''' Used by Clone; passes only the table name to the base, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DENNEVGART")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor with a parent VGARTable; it sets up columns exactly like the
            ''' protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARTable)
                MyBase.New("DENNEVGART", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The instance passed to InitClone comes from the protected constructor, so no parent
            ''' table is passed to the base for it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DENNEVGARTTable)
            End Function

            ''' <summary>
            ''' The first eight columns match DATEVKOSTSTTable in the same order; VALUE1 to VALUE3
            ''' are appended after them.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                ' Each numbered column is added to Columns first and then tagged; the tag is
                ' stored on the column object itself, which belongs to this table instance only.
                Me.Columns.Add(VALUE1Column)
                ' ColFunction keys and values are plain strings with no compile-time check, so any
                ' code matching on CONTEXT, QMODE or INFOCONDPARAM must use exactly these
                ' spellings.
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "CONTEXT"
                Me.Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
                Me.Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties.Item("ColFunction") = "INFOCONDPARAM"
            End Sub

            ''' <summary>
            ''' A new row's primary key column receives its RowIdentifier, so the row has a key
            ''' before PKEY is assigned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns ModelRowBase; cast to DENNEVGARTRow to reach VALUE1 to VALUE3.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DENNEVGARTRow(Me))
            End Function
            ''' <summary>
            ''' Must stay the class NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DENNEVGARTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Kost
                End Get
            End Property

            ''' <summary>
            ''' Typed row of DENNEVGARTTable; every property casts _container to DENNEVGARTTable to
            ''' reach its column object.
            ''' </summary>
            Public Class DENNEVGARTRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As DENNEVGARTTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' DirectCast raises InvalidCastException if the row's container is another table
                ''' type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).REFPKEYColumn, value)
                    End Set
                End Property

#Region "Attribute"

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, DENNEVGARTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes VALUE1Column, which AddColumns tags with ColFunction CONTEXT.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes VALUE2Column, tagged QMODE, not the VALUEQMODE column.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).VALUE2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes VALUE3Column, whose ColFunction tag is INFOCONDPARAM.
                ''' </summary>
                Public Property VALUE3 As String
                    Get
                        Return [Get](DirectCast(_container, DENNEVGARTTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DENNEVGARTTable).VALUE3Column, value)
                    End Set
                End Property

#End Region
            End Class

        End Class

        Public Partial Class FOBRTable
            Inherits ObroFen.Data.Specialized.ModelTable


        End Class

#End Region


    End Class


End Namespace
