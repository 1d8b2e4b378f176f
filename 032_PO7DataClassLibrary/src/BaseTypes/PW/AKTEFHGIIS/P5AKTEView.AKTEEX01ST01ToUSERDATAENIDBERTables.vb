' Defines three typed tables nested in P5AKTEView: AKTEEX01ST01, USERDATZUIDBER and
' USERDATAENIDBER. Each table keeps its columns as ModelColumn objects and has a row class whose
' properties read and write those columns. A constructor builds the column objects, registers them
' through AddColumns in a fixed order and then calls InitClass. NewRow wraps a fresh typed row and
' passes it through InitRow, so the primary-key column holds the row's RowIdentifier before the
' caller gets the row. Clone builds a new table of the same type and copies only its Expressions
' and ExtendedProperties. All three tables report TableKind SingleRow, and each public constructor
' takes an AKTEEX01Table parent.
Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class AKTEEX01ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds the table under the name "AKTEEX01ST01", linked to the given parent, and
            ''' creates every column object before AddColumns runs. AddColumns adds the column
            ''' fields exactly as they stand, so moving it above these assignments would pass
            ''' Nothing to Columns.Add.
            ''' </summary>
            Public Sub New(parentTable As AKTEEX01Table)
                MyBase.New("AKTEEX01ST01", parentTable)
                ' PKEY is the only column here created with IsPKey = True. InitRow later writes
                ' each new row's RowIdentifier into the base's PrimaryKeyColumn.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing, {})
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing, {})
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, {})
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing, {})
                ' The second constructor argument changes with the column type: Nothing for the
                ' String columns, 0 for IDX and Date.MinValue for DATUM.
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, {})
                DATUMColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUM", Date.MinValue, {})
                NOTIZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("NOTIZ", Nothing, {})
                ' AddColumns comes before InitClass, so InitClass sees the table with all eight
                ' columns already registered.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds the copy through a parameterless constructor, so no parent table is passed to
            ''' the base. Only Expressions and ExtendedProperties are carried over; this method
            ''' copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New AKTEEX01ST01Table()
                MyBase.Expressions.CopyTo(result.Expressions)
                ' The copy's ExtendedProperties are reached through a DirectCast to
                ' ModelRowContainer, which throws InvalidCastException if the new table is not
                ' one. The source is MyBase.ExtendedProperties.
                MyBase.ExtendedProperties.CopyTo(DirectCast(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' The order of these calls fixes each column's position in Columns: PKEY first, NOTIZ
            ''' last. A new column needs a field, a constructor assignment and a line here, or it
            ''' never becomes part of the table.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(USERDATZUIDBERColumn)
                MyBase.Columns.Add(USERDATAENIDBERColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(DATUMColumn)
                MyBase.Columns.Add(NOTIZColumn)
            End Sub

            ''' <summary>
            ''' Overwrites the primary-key value of the passed row with its RowIdentifier and
            ''' returns the same instance. Any key value set on the row beforehand is replaced.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made through this method is an AKTEEX01ST01Row bound to this table and
            ''' already carries its RowIdentifier as the key. It is returned as ModelRowBase, so
            ''' callers cast it back to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEEX01ST01Row(Me))
            End Function

            ''' <summary>
            ''' Reports the same row class that NewRow creates. Keep the two in step if the row type
            ''' changes.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEEX01ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports SingleRow for this table; the code here sets no row limit of its own.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SingleRow
                End Get
            End Property

            ''' <summary>
            ''' Typed row for AKTEEX01ST01Table. Each property forwards to the base Get or Set using
            ''' the matching column object of the owning table.
            ''' </summary>
            Public Class AKTEEX01ST01Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Passes the owning table to the base. This is what the property accessors later
                ''' read back as _container.
                ''' </summary>
                Public Sub New(table As AKTEEX01ST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every accessor in this class casts _container to AKTEEX01ST01Table with
                ''' DirectCast, so using the row under any other container type throws
                ''' InvalidCastException. Setting PKEY replaces the RowIdentifier value that InitRow
                ''' stored.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX goes through Get(Of Integer) and Set(Of Integer), matching the Integer
                ''' column created with a second argument of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(_container, AKTEEX01ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(_container, AKTEEX01ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUM is typed Date and uses the DATUMColumn that was created with Date.MinValue
                ''' as its second argument.
                ''' </summary>
                Public Property DATUM As Date
                    Get
                        Return MyBase.Get(Of Date)(DirectCast(_container, AKTEEX01ST01Table).DATUMColumn)
                    End Get
                    Set(value As Date)
                        MyBase.Set(Of Date)(DirectCast(_container, AKTEEX01ST01Table).DATUMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' NOTIZ is the last column registered by AddColumns and the last property of this
                ''' row class.
                ''' </summary>
                Public Property NOTIZ As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).NOTIZColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).NOTIZColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Table with thirteen columns: PKEY, REFPKEY and IDX, then an ID group and a VALUE group.
        ''' Each group repeats the same four suffixes (FIC, QMODE, INFOCONDPARAM, DB) in the same
        ''' order.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These fields are ReadOnly, so VB allows them to be assigned only in a constructor.
            ''' That is why both constructors repeat the full set of column assignments rather than
            ''' sharing a helper method.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. It builds the same thirteen columns as the public constructor but
            ''' calls the base with the table name only, so no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                ' PKEY is the only column flagged IsPKey. Its value is filled by InitRow for each
                ' row made through NewRow.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, {})
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, {})
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, {})
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, {})
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, {})
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, {})
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, {})
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, {})
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, {})
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, {})
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, {})
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, {})
                ' Columns are registered only after all thirteen fields are assigned, then
                ' InitClass runs on the complete column set.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Main constructor: same name and columns as the protected one, plus the AKTEEX01Table
            ''' parent passed to the base. Any change to a column here must be repeated in the
            ''' protected constructor, or clones will differ from the original.
            ''' </summary>
            Public Sub New(parentTable As AKTEEX01Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, {})
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, {})
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, {})
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, {})
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, {})
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, {})
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, {})
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, {})
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, {})
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, {})
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, {})
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, {})
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Creates the copy with the protected constructor and copies Expressions and
            ''' ExtendedProperties onto it. No rows and no parent link are copied here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New USERDATZUIDBERTable()
                MyBase.Expressions.CopyTo(result.Expressions)
                MyBase.ExtendedProperties.CopyTo(DirectCast(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Registration order, and so column position: PKEY, REFPKEY, IDX, the five ID columns,
            ''' then the five VALUE columns. The two groups follow the same suffix order.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Sets the primary-key value of the row to its RowIdentifier, overwriting whatever it
            ''' held, and returns the same row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a USERDATZUIDBERRow bound to this table, then gives it its key through
            ''' InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the class that NewRow creates; here both use USERDATZUIDBERRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table also reports SingleRow.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SingleRow
                End Get
            End Property

            ''' <summary>
            ''' Typed row exposing all thirteen columns of USERDATZUIDBERTable. Each property reads
            ''' or writes through the column field of the same name.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes _container, which each property casts back to
                ''' USERDATZUIDBERTable.
                ''' </summary>
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The DirectCast of _container throws InvalidCastException if the row's container
                ''' is not a USERDATZUIDBERTable. The same holds for every property below.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only non-String property of this row. It reads and writes the Integer IDX
                ''' column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID opens the ID group. IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB follow with the
                ''' same pattern.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' In the setter, value names the parameter, not this VALUE property, because the
                ''' parameter is the nearer declaration in VB's case-insensitive name lookup. The
                ''' call therefore stores the incoming string.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC pairs with IDFIC from the ID group and uses its own column field.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last column of the table, matching the final line of AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same thirteen ReadOnly column fields and types as USERDATZUIDBERTable, in the same
            ''' order. Because they are ReadOnly, they too can be set only in the constructors
            ''' below.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Used by Clone. It builds all columns for a table named "USERDATAENIDBER" and passes
            ''' no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                ' PKEY is again the only column with IsPKey = True. It receives the RowIdentifier
                ' in InitRow.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, {})
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, {})
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, {})
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, {})
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, {})
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, {})
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, {})
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, {})
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, {})
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, {})
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, {})
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, {})
                ' Registers the columns only after all are created, then calls InitClass.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Public constructor linking the table to its AKTEEX01Table parent. Its column list
            ''' must stay identical to the protected constructor's so that Clone produces the same
            ''' shape.
            ''' </summary>
            Public Sub New(parentTable As AKTEEX01Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, {})
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, {})
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, {})
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, {})
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, {})
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, {})
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, {})
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, {})
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, {})
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, {})
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, {})
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, {})
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' The copy comes from the protected constructor and receives only Expressions and
            ''' ExtendedProperties. Rows are not carried over by this method.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New USERDATAENIDBERTable()
                MyBase.Expressions.CopyTo(result.Expressions)
                MyBase.ExtendedProperties.CopyTo(DirectCast(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Same registration order as USERDATZUIDBERTable, so both tables end up with matching
            ''' column positions.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Replaces the row's primary-key value with its RowIdentifier and returns the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Each new row is a USERDATAENIDBERRow bound to this table, keyed by InitRow before it
            ''' is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table reports SingleRow, like the other two.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SingleRow
                End Get
            End Property

            Partial Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Stores this table as the row's container. The two properties below cast it back
                ''' with DirectCast.
                ''' </summary>
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overwrites the RowIdentifier value placed there by InitRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Of the thirteen columns, this part of the row class wraps only PKEY and REFPKEY.
                ''' Like PKEY, it throws InvalidCastException if _container is not a
                ''' USERDATAENIDBERTable.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
            End Class
        End Class

    End Class
End Namespace
