' Defines the DTAMNDDTBER child table of BV_DTABANKBERView, with its typed row class, and a block
' of typed string properties on the view's row view. The table creates eight column objects and
' registers them in its constructor. New rows get their primary key value from the row identifier
' in InitRow, and NewRow hands them out as DTAMNDDTBERRow objects. The row view exposes 42 string
' properties in nine groups, each labelled through DisplayNameAttribute from
' System.ComponentModel. Both halves use one pattern: a property casts the inherited _container to
' its concrete owner, picks a column object held there, and passes it to the base [Get] or [Set].
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS
    Partial Public Class BV_DTABANKBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class DTAMNDDTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEYColumn is the only column in this table flagged with IsPKey. Its value on a
            ''' freshly made row is written by InitRow rather than by a caller.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {
                                .IsPKey = True
                                        }

            ''' <summary>
            ''' REFPKEY is an ordinary string column with no key flag. Nothing in this class checks
            ''' or fills its value.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' IDX is the only non-string column, so the row's IDX property reads and writes
            ''' Integer values through a ModelColumn(Of Integer).
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB use the same five
            ''' suffixes as each full property group on BV_DTABANKBERRowView further down.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            ''' <summary>
            ''' String column registered fifth in AddColumns.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            ''' <summary>
            ''' String column registered sixth in AddColumns.
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

            ''' <summary>
            ''' String column registered seventh in AddColumns.
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            ''' <summary>
            ''' VALUEDB is the last column declared and the last one registered.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' The parent table passed in is handed to the base constructor together with the fixed
            ''' table name "DTAMNDDTBER", so every instance built this way carries that name.
            ''' </summary>
            Public Sub New(parentTable As BV_DTABANKBERTable)
                MyBase.New("DTAMNDDTBER", parentTable)
                ' The columns are added before InitClass runs, so by the time InitClass executes
                ' all eight column objects are already in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone builds a new table through the parameterless constructor, not the
            ''' parent-taking one. It passes that table to InitClone and returns the result typed as
            ''' the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DTAMNDDTBERTable())
            End Function

            ''' <summary>
            ''' Columns receives the eight readonly fields in their declaration order, PKEY first
            ''' and VALUEDB last. Each column object belongs to this table instance because the
            ''' fields are instance members.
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
            ''' Writes the row's RowIdentifier into PrimaryKeyColumn and returns the same row
            ''' object. As a result, a row coming out of NewRow already holds a key value before any
            ''' caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is bound to this table before InitRow sees it. That binding is what lets the
            ''' row's properties cast _container back to DTAMNDDTBERTable. Callers get a
            ''' ModelRowBase and must cast it to DTAMNDDTBERRow to reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New DTAMNDDTBERRow(Me))
            End Function

            ''' <summary>
            ''' RowType names the same class that NewRow creates; keep the two in step if the row
            ''' class changes.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DTAMNDDTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' The kind does not depend on instance state: every DTAMNDDTBERTable reports
            ''' enumTableKind.VARIANTDATA.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.VARIANTDATA
                End Get
            End Property

            ''' <summary>
            ''' DTAMNDDTBERRow stores no column references of its own. Each property looks up its
            ''' column object on the owning table every time it is called.
            ''' </summary>
            Public Class DTAMNDDTBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Only forwards the owning table to the base ModelRow. The row properties depend
                ''' on that table being a DTAMNDDTBERTable.
                ''' </summary>
                Public Sub New(table As DTAMNDDTBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY reads the same column that InitRow filled through PrimaryKeyColumn when the
                ''' row came from NewRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' DirectCast throws InvalidCastException if _container is not a
                        ' DTAMNDDTBERTable, so every property of this row fails once the row is
                        ' held by another table type.
                        Return [Get](DirectCast(_container, DTAMNDDTBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' The setter writes through the same column object the getter reads, taken
                        ' from the owning table at call time.
                        [Set](DirectCast(_container, DTAMNDDTBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is a plain string accessor with no checks of its own.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, DTAMNDDTBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DTAMNDDTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer-typed property on the row, backed by IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        ' IDXColumn is a ModelColumn(Of Integer), so the value read here comes
                        ' back as Integer with no conversion in this code.
                        Return [Get](DirectCast(_container, DTAMNDDTBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        ' Takes an Integer, matching the column's declared type.
                        [Set](DirectCast(_container, DTAMNDDTBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The property named VALUE has a setter parameter that is also named value. Visual
                ''' Basic ignores case, so inside the setter that name refers to the parameter,
                ''' which is then written to VALUEColumn.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, DTAMNDDTBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' The parameter written here is the incoming value, not the VALUE property
                        ' itself.
                        [Set](DirectCast(_container, DTAMNDDTBERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backed by VALUEFICColumn on the owning table.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, DTAMNDDTBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DTAMNDDTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backed by VALUEQMODEColumn on the owning table.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, DTAMNDDTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DTAMNDDTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backed by VALUEINFOCONDPARAMColumn on the owning table.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, DTAMNDDTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DTAMNDDTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backed by VALUEDBColumn, the last column the table registers.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, DTAMNDDTBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DTAMNDDTBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class BV_DTABANKBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Every view property casts _container to BV_DTABANKBERView to reach a column member
            ''' of the view. A second DirectCast to ModelColumn(Of String) hands the typed column to
            ''' [Get] and [Set]. That cast throws InvalidCastException if the member holds a column
            ''' of any other type.
            ''' </summary>
            <DisplayName("DTABANKBEZBER_DESC")>
            Public Property DTABANKBEZBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The setter casts the same view column as the getter, so a change to the
                    ' column member name must be made in both accessors.
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM properties in every group use their
            ''' own property name as the display label.
            ''' </summary>
            <DisplayName("DTABANKBEZBER_VALUEFIC")>
            Public Property DTABANKBEZBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Reaches DTABANKBEZBER_VALUEQMODEColumn on the view.
            ''' </summary>
            <DisplayName("DTABANKBEZBER_VALUEQMODE")>
            Public Property DTABANKBEZBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Reaches DTABANKBEZBER_VALUEINFOCONDPARAMColumn on the view.
            ''' </summary>
            <DisplayName("DTABANKBEZBER_VALUEINFOCONDPARAM")>
            Public Property DTABANKBEZBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB property takes the bare group name as its label, so a grid shows
            ''' "DTABANKBEZBER" for this one and the _DESC label for DTABANKBEZBER_VALUE.
            ''' </summary>
            <DisplayName("DTABANKBEZBER")>
            Public Property DTABANKBEZBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The STRBER group repeats the five-property layout above against the DTABANKSTRBER
            ''' column members of the view.
            ''' </summary>
            <DisplayName("DTABANKSTRBER_DESC")>
            Public Property DTABANKSTRBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC label for STRBER, identical to the property name.
            ''' </summary>
            <DisplayName("DTABANKSTRBER_VALUEFIC")>
            Public Property DTABANKSTRBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE accessor for STRBER.
            ''' </summary>
            <DisplayName("DTABANKSTRBER_VALUEQMODE")>
            Public Property DTABANKSTRBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM accessor for STRBER.
            ''' </summary>
            <DisplayName("DTABANKSTRBER_VALUEINFOCONDPARAM")>
            Public Property DTABANKSTRBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the bare label DTABANKSTRBER.
            ''' </summary>
            <DisplayName("DTABANKSTRBER")>
            Public Property DTABANKSTRBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The ORTBER group follows the same five-property layout, reaching the DTABANKORTBER
            ''' column members of the view.
            ''' </summary>
            <DisplayName("DTABANKORTBER_DESC")>
            Public Property DTABANKORTBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC accessor for ORTBER.
            ''' </summary>
            <DisplayName("DTABANKORTBER_VALUEFIC")>
            Public Property DTABANKORTBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE accessor for ORTBER.
            ''' </summary>
            <DisplayName("DTABANKORTBER_VALUEQMODE")>
            Public Property DTABANKORTBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM accessor for ORTBER.
            ''' </summary>
            <DisplayName("DTABANKORTBER_VALUEINFOCONDPARAM")>
            Public Property DTABANKORTBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the bare label DTABANKORTBER.
            ''' </summary>
            <DisplayName("DTABANKORTBER")>
            Public Property DTABANKORTBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The LANDBER group follows the same five-property layout against the DTABANKLANDBER
            ''' column members.
            ''' </summary>
            <DisplayName("DTABANKLANDBER_DESC")>
            Public Property DTABANKLANDBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC accessor for LANDBER.
            ''' </summary>
            <DisplayName("DTABANKLANDBER_VALUEFIC")>
            Public Property DTABANKLANDBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE accessor for LANDBER.
            ''' </summary>
            <DisplayName("DTABANKLANDBER_VALUEQMODE")>
            Public Property DTABANKLANDBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM accessor for LANDBER.
            ''' </summary>
            <DisplayName("DTABANKLANDBER_VALUEINFOCONDPARAM")>
            Public Property DTABANKLANDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the bare label DTABANKLANDBER.
            ''' </summary>
            <DisplayName("DTABANKLANDBER")>
            Public Property DTABANKLANDBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The BLZBER group follows the same five-property layout against the DTABANKBLZBER
            ''' column members.
            ''' </summary>
            <DisplayName("DTABANKBLZBER_DESC")>
            Public Property DTABANKBLZBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC accessor for BLZBER.
            ''' </summary>
            <DisplayName("DTABANKBLZBER_VALUEFIC")>
            Public Property DTABANKBLZBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE accessor for BLZBER.
            ''' </summary>
            <DisplayName("DTABANKBLZBER_VALUEQMODE")>
            Public Property DTABANKBLZBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM accessor for BLZBER.
            ''' </summary>
            <DisplayName("DTABANKBLZBER_VALUEINFOCONDPARAM")>
            Public Property DTABANKBLZBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the bare label DTABANKBLZBER.
            ''' </summary>
            <DisplayName("DTABANKBLZBER")>
            Public Property DTABANKBLZBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The KTONRBER group follows the same five-property layout against the DTABANKKTONRBER
            ''' column members.
            ''' </summary>
            <DisplayName("DTABANKKTONRBER_DESC")>
            Public Property DTABANKKTONRBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC accessor for KTONRBER.
            ''' </summary>
            <DisplayName("DTABANKKTONRBER_VALUEFIC")>
            Public Property DTABANKKTONRBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE accessor for KTONRBER.
            ''' </summary>
            <DisplayName("DTABANKKTONRBER_VALUEQMODE")>
            Public Property DTABANKKTONRBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM accessor for KTONRBER.
            ''' </summary>
            <DisplayName("DTABANKKTONRBER_VALUEINFOCONDPARAM")>
            Public Property DTABANKKTONRBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the bare label DTABANKKTONRBER.
            ''' </summary>
            <DisplayName("DTABANKKTONRBER")>
            Public Property DTABANKKTONRBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The WSLBER group follows the same five-property layout against the DTABANKWSLBER
            ''' column members.
            ''' </summary>
            <DisplayName("DTABANKWSLBER_DESC")>
            Public Property DTABANKWSLBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC accessor for WSLBER.
            ''' </summary>
            <DisplayName("DTABANKWSLBER_VALUEFIC")>
            Public Property DTABANKWSLBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE accessor for WSLBER.
            ''' </summary>
            <DisplayName("DTABANKWSLBER_VALUEQMODE")>
            Public Property DTABANKWSLBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM accessor for WSLBER.
            ''' </summary>
            <DisplayName("DTABANKWSLBER_VALUEINFOCONDPARAM")>
            Public Property DTABANKWSLBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the bare label DTABANKWSLBER.
            ''' </summary>
            <DisplayName("DTABANKWSLBER")>
            Public Property DTABANKWSLBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTABANKWSLBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' ZAHLARTBER is the eighth and last group with all five properties. Unlike the other
            ''' groups, its column members carry the DTA prefix without BANK.
            ''' </summary>
            <DisplayName("DTAZAHLARTBER_DESC")>
            Public Property DTAZAHLARTBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC accessor for ZAHLARTBER.
            ''' </summary>
            <DisplayName("DTAZAHLARTBER_VALUEFIC")>
            Public Property DTAZAHLARTBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE accessor for ZAHLARTBER.
            ''' </summary>
            <DisplayName("DTAZAHLARTBER_VALUEQMODE")>
            Public Property DTAZAHLARTBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM accessor for ZAHLARTBER.
            ''' </summary>
            <DisplayName("DTAZAHLARTBER_VALUEINFOCONDPARAM")>
            Public Property DTAZAHLARTBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the bare label DTAZAHLARTBER.
            ''' </summary>
            <DisplayName("DTAZAHLARTBER")>
            Public Property DTAZAHLARTBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAZAHLARTBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The WEISUNGBER group has only two properties in this class, VALUE and VALUEFIC. That
            ''' gives 8 × 5 + 2 = 42 properties on the row view. Its VALUE property still follows
            ''' the _DESC labelling rule.
            ''' </summary>
            <DisplayName("DTAWEISUNGBER_DESC")>
            Public Property DTAWEISUNGBER_VALUE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEFIC accessor for WEISUNGBER, using the same double cast as every other view
            ''' property. It is the last property in the class.
            ''' </summary>
            <DisplayName("DTAWEISUNGBER_VALUEFIC")>
            Public Property DTAWEISUNGBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property


        End Class
    End Class


End Namespace
