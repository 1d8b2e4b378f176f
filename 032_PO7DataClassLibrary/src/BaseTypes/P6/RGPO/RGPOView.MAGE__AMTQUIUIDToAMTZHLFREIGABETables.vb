' Adds typed accessors to a nested row class of a model view and defines three row tables that
' share one column layout. Each accessor on the row reaches a child row that is linked to this row
' by PKEY. If no such child row exists, the accessor creates one and adds it to the child table,
' so even a read can add a row. The string setters write VALUEDB and VALUE only when the value
' actually changes, and may reset further fields. Each table builds its typed columns, registers
' them through AddColumns and then calls InitClass; NewRow returns a typed row whose primary key
' InitRow has already filled.
Namespace BaseTypes.P6.RGPO

Partial Public Class RGPOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGKO__RGKOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class RGKO__RGKORow
            Inherits ObroFen.Data.ModelRow

            'Generated Code Start
            Public Property RGKO__VORAUSZHLMWSTSL As String
                Get
                    ' The getter returns the stored VALUEDB of the child row, not its display
                    ' VALUE; the display text is exposed separately through
                    ' RGKO__VORAUSZHLMWSTSL_DESC.
                    Return RGKO__VORAUSZHLMWSTSL_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The With block evaluates RGKO__VORAUSZHLMWSTSL_Row once, so the comparison
                    ' and all three writes below act on the same child row object.
                    With RGKO__VORAUSZHLMWSTSL_Row
                        ' Nothing is written when Compare.String reports that the stored VALUEDB
                        ' and the new value match, so assigning an unchanged value leaves VALUE
                        ' and VALUE1 as they were.
                        If Not (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                            .VALUEDB = value
                            ' VALUE receives the raw value as well, so right after a change the
                            ' _DESC property returns the same text as the value property until
                            ' VALUE is written elsewhere.
                            .VALUE = value
                            ' On every real change VALUE1 is reset to 0. The ZIELLANDSL setter
                            ' below clears its extra fields to Nothing instead, and the ZTABRFRMBR
                            ' setter resets no extra field.
                            .VALUE1 = 0
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE rather than VALUEDB, so it can differ from RGKO__VORAUSZHLMWSTSL
            ''' whenever VALUE has been written independently of the setter above.
            ''' </summary>
            Public ReadOnly Property RGKO__VORAUSZHLMWSTSL_DESC As String
                Get
                    Return RGKO__VORAUSZHLMWSTSL_Row.VALUE
                End Get
            End Property

            '--> Neue Standart Child Beziehung
            Public ReadOnly Property RGKO__ZIELLANDSL_Row As RGKO__ZIELLANDSLTable.RGKO__ZIELLANDSLRow
                Get
                    ' The child table is looked up by its name string. DirectCast throws
                    ' InvalidCastException if the returned table is not an RGKO__ZIELLANDSLTable.
                    Dim ChildTable = DirectCast(GetSafeChildTableProperties("RGKO__ZIELLANDSL"), RGKO__ZIELLANDSLTable)
                    ' Uses the index on the child's REFPKEY column to fetch every child row whose
                    ' REFPKEY equals this row's PKEY.
                    Dim result = ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                    ' Count is an Integer used as a Boolean, so any nonzero count counts as found.
                    ' If several child rows match, only the first one is returned.
                    If result.Count Then
                        Return DirectCast(result(0), RGKO__ZIELLANDSLTable.RGKO__ZIELLANDSLRow)
                    Else
                        ' No matching child exists yet, so one is created here; the getter
                        ' therefore changes the child table as a side effect of being read.
                        Dim newRow = DirectCast(ChildTable.NewRow, RGKO__ZIELLANDSLTable.RGKO__ZIELLANDSLRow)
                        ' Whatever key NewRow assigned is overwritten with a fresh GUID in "N"
                        ' format, which is 32 hexadecimal digits with no hyphens or braces.
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY links the new child to this row, which is the same value the
                        ' index lookup above searches on.
                        newRow.REFPKEY = PKEY
                        ' The row is added to the table before it is returned, so callers receive
                        ' a row that already belongs to ChildTable rather than a detached one.
                        ChildTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Both the getter and the setter go through RGKO__ZIELLANDSL_Row, so either one can
            ''' add an empty child row when none is linked yet.
            ''' </summary>
            Public Property RGKO__ZIELLANDSL As String
                Get
                    Return RGKO__ZIELLANDSL_Row.VALUEDB
                End Get
                Set(value As String)
                    With RGKO__ZIELLANDSL_Row
                        ' As in the other setters, the writes happen only when Compare.String
                        ' reports a difference from the stored VALUEDB.
                        If Not (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' A change of value clears VALUE1 and VALUE2 to Nothing, so no extra
                            ' data tied to the previous value is kept on the child row.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE, which the setter copies from the raw value on each
            ''' change.
            ''' </summary>
            Public ReadOnly Property RGKO__ZIELLANDSL_DESC As String
                Get
                    Return RGKO__ZIELLANDSL_Row.VALUE
                End Get
            End Property

            '--> Neue Standart Child Beziehung
            Public ReadOnly Property RGKO__ZTABRFRMBR_Row As RGKO__ZTABRFRMBRTable.RGKO__ZTABRFRMBRRow
                Get
                    ' This follows the same lookup-or-create pattern as RGKO__ZIELLANDSL_Row, but
                    ' against the child table named RGKO__ZTABRFRMBR.
                    Dim ChildTable = DirectCast(GetSafeChildTableProperties("RGKO__ZTABRFRMBR"), RGKO__ZTABRFRMBRTable)
                    Dim result = ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                    ' A nonzero count returns the first matching child row; a zero count falls
                    ' through to creating and adding a new linked row.
                    If result.Count Then
                        Return DirectCast(result(0), RGKO__ZTABRFRMBRTable.RGKO__ZTABRFRMBRRow)
                    Else
                        Dim newRow = DirectCast(ChildTable.NewRow, RGKO__ZTABRFRMBRTable.RGKO__ZTABRFRMBRRow)
                        ' The new child gets a fresh GUID key in "N" format, and its REFPKEY
                        ' points back to this row's PKEY.
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = PKEY
                        ChildTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            Public Property RGKO__ZTABRFRMBR As String
                Get
                    ' Reading this value can create and add an empty RGKO__ZTABRFRMBR child row
                    ' through the _Row getter.
                    Return RGKO__ZTABRFRMBR_Row.VALUEDB
                End Get
                Set(value As String)
                    With RGKO__ZTABRFRMBR_Row
                        ' Unlike the other two setters, a change here updates only VALUEDB and
                        ' VALUE and leaves every other field of the child row untouched.
                        If Not (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Exposes the child's VALUE; this mirrors the raw value after each change made through
            ''' the setter above.
            ''' </summary>
            Public ReadOnly Property RGKO__ZTABRFRMBR_DESC As String
                Get
                    Return RGKO__ZTABRFRMBR_Row.VALUE
                End Get
            End Property

            'Generated Code Stop
        End Class
    End Class

    ''' <summary>
    ''' This table has nine columns and is the only one of the three tables that adds a VALUE1
    ''' string column.
    ''' </summary>
    Public Class MAGE__AMTQUIUIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        'Generated Code Start
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' The child-row getters above look up rows through the REFPKEY column of their child
        ''' tables, keyed by the parent row's PKEY.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Integer column and defaults to 0; every other column defaults to
        ''' Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' In this table VALUE1 is a String column whose default is Nothing.
        ''' </summary>
        Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' This parameterless constructor is the one Clone uses; it passes only the table name to
        ''' the base class and no parent table.
        ''' </summary>
        Protected Sub New()
            'Hidden Constructor
            MyBase.New("MAGE__AMTQUIUID")
            ' IsPKey marks PKEY as the key column. InitRow writes the row identifier into
            ' PrimaryKeyColumn for every new row.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            ' AddColumns must run only after every column field is assigned, otherwise Nothing
            ' would be registered in the columns collection. InitClass then runs with all columns
            ' already in place.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The public constructor builds the same columns as the hidden one, but also passes the
        ''' parent MAGE__MAGETable to the base class.
        ''' </summary>
        Public Sub New(parentTable As RGPOView.MAGE__MAGETable)
            MyBase.New("MAGE__AMTQUIUID", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone creates an empty instance through the hidden constructor and hands it to
        ''' InitClone; the clone's columns are built fresh rather than shared with this table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New MAGE__AMTQUIUIDTable())
        End Function

        ''' <summary>
        ''' Columns are registered in this order, and it matches the order of the field
        ''' declarations; changing the order changes the table's column order.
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
        End Sub

        ''' <summary>
        ''' The row's identifier is copied into the primary key column, so a row already has a key
        ''' before any caller sets PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' NewRow returns a typed, initialised row but does not add it to the table; the caller has
        ''' to call AddRow, as the child getters above do.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New MAGE__AMTQUIUIDRow(Me))
        End Function

        ''' <summary>
        ''' Reports the concrete row class, matching the type that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MAGE__AMTQUIUIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Every table in this file reports InternalDynamic as its table kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.InternalDynamic
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to MAGE__AMTQUIUIDTable to reach its typed column, so a
        ''' row whose container is a different table type fails with an InvalidCastException.
        ''' </summary>
        Public Class MAGE__AMTQUIUIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As MAGE__AMTQUIUIDTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads and writes go through the base Get and Set methods using the typed column
            ''' object, not a column name string.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is typed Integer, so a new row reads 0 here unless the value is set.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 exists only on this row type; the other two tables in this file define no
            ''' such column.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTQUIUIDTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTQUIUIDTable).VALUE1Column, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' This table has the same layout as MAGE__AMTQUIUIDTable without VALUE1, which leaves eight
    ''' columns.
    ''' </summary>
    Public Class MAGE__AMTZHLARTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        'Generated Code Start
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' The hidden constructor is used by Clone and passes no parent table to the base class.
        ''' </summary>
        Protected Sub New()
            'Hidden Constructor
            MyBase.New("MAGE__AMTZHLART")
            ' PKEY is again the key column that InitRow fills from the row identifier.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ' Every column field must be assigned before AddColumns runs, and InitClass follows
            ' once the columns are registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Takes the same parent table type as the other two tables in this file.
        ''' </summary>
        Public Sub New(parentTable As RGPOView.MAGE__MAGETable)
            MyBase.New("MAGE__AMTZHLART", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone is built from a parameterless instance of this same table type and then filled
        ''' by InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New MAGE__AMTZHLARTTable())
        End Function

        ''' <summary>
        ''' The column order here follows the field declarations.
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
        ''' This copies the row identifier into the primary key, in the same way as the other two
        ''' tables.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The new row is returned without being added to the table; attaching it is left to the
        ''' caller.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New MAGE__AMTZHLARTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MAGE__AMTZHLARTRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.InternalDynamic
            End Get
        End Property

        ''' <summary>
        ''' Every accessor casts _container to MAGE__AMTZHLARTTable, so this row type works only
        ''' inside that table.
        ''' </summary>
        Public Class MAGE__AMTZHLARTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As MAGE__AMTZHLARTTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY starts out as the row identifier written by InitRow and can be overwritten
            ''' through this setter.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTZHLARTTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTZHLARTTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTZHLARTTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTZHLARTTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' An Integer column whose default is 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, MAGE__AMTZHLARTTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, MAGE__AMTZHLARTTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTZHLARTTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTZHLARTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTZHLARTTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTZHLARTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTZHLARTTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTZHLARTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTZHLARTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTZHLARTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the last of the eight columns defined for this row type.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, MAGE__AMTZHLARTTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, MAGE__AMTZHLARTTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class MAGE__AMTZHLFREIGABETable
        Inherits ObroFen.Data.Specialized.ModelTable

        'Generated Code Start
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' This table repeats the eight-column layout of MAGE__AMTZHLARTTable.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' This hidden constructor serves Clone and passes no parent table to the base class.
        ''' </summary>
        Protected Sub New()
            'Hidden Constructor
            MyBase.New("MAGE__AMTZHLFREIGABE")
            ' PKEY is flagged as the key, and InitRow fills it from the row identifier.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ' Every column field must be assigned before AddColumns runs; InitClass follows once
            ' the columns are registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The public constructor attaches the table to its parent MAGE__MAGETable.
        ''' </summary>
        Public Sub New(parentTable As RGPOView.MAGE__MAGETable)
            MyBase.New("MAGE__AMTZHLFREIGABE", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone builds an empty instance through the hidden constructor and lets InitClone fill
        ''' it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New MAGE__AMTZHLFREIGABETable())
        End Function

        ''' <summary>
        ''' This registers the eight columns in the same order as the field declarations.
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
        ''' This copies the row identifier into the primary key column of each new row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' NewRow builds a MAGE__AMTZHLFREIGABERow and returns it without adding it to the table.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New MAGE__AMTZHLFREIGABERow(Me))
        End Function

        ''' <summary>
        ''' Reports the same row type that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MAGE__AMTZHLFREIGABERow)
            End Get
        End Property

        ''' <summary>
        ''' This table's kind is InternalDynamic, like the other two tables in this file.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.InternalDynamic
            End Get
        End Property

    End Class

End Class

End Namespace
