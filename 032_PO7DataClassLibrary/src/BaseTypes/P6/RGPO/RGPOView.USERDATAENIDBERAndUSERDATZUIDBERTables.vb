' Each MAGE__MAGE row exposes five string values, and each value is stored in exactly one row of
' its own child table, found through that child table's REFPKEY index using this row's PKEY.
' Reading or writing any value goes through the matching _Row getter, which looks up the linked
' child row and creates and adds one on first access. The setters write both VALUEDB and VALUE, so
' the _DESC property reads back the same text until something else changes VALUE.
' USERDATAENIDBERTable and USERDATZUIDBERTable each declare a thirteen-column schema of PKEY,
' REFPKEY, IDX and ID/VALUE variants, and their constructors register those columns before calling
' InitClass.
Imports PO7DataClassLibrary.BaseTypes.P6.RGPO
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports CF = ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "MAGE__MAGETable"

        Partial Public Class MAGE__MAGETable
            Inherits ObroFen.Data.Specialized.ModelTable


            Partial Public Class MAGE__MAGERow
                Inherits ObroFen.Data.ModelRow

#Region "..MAGE__AMTZHLUID"

                ''' <summary>
                ''' Both accessors go through MAGE__AMTZHLUID_Row, so even a plain read adds an
                ''' empty child row when this parent has none yet. The setter touches the row only
                ''' when CF.Compare.String reports the stored VALUEDB and the new value as
                ''' different. For example, writing "X" over "X" changes nothing, while writing "Y"
                ''' sets VALUEDB and VALUE to "Y" and clears VALUE1. Of the five setters in this
                ''' class, only this one resets VALUE1.
                ''' </summary>
                Public Property MAGE__AMTZHLUID As String
                    Get
                        Return MAGE__AMTZHLUID_Row.VALUEDB
                    End Get
                    Set
                        With MAGE__AMTZHLUID_Row
                            If Not CF.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE column rather than VALUEDB; the setter above copies the raw
                ''' value into VALUE, so both read alike unless VALUE is changed elsewhere.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTZHLUID_DESC As String
                    Get
                        Return MAGE__AMTZHLUID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup-or-create: the first child row whose REFPKEY equals this row's PKEY is
                ''' returned; otherwise a new row is built, linked and added, so this getter changes
                ''' the child table as a side effect.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTZHLUID_Row As MAGE__AMTZHLUIDTable.MAGE__AMTZHLUIDRow
                    Get
                        Dim result As MAGE__AMTZHLUIDTable.MAGE__AMTZHLUIDRow
                        '
                        Dim tb As MAGE__AMTZHLUIDTable = GetSafeChildTableProperties("MAGE__AMTZHLUID")
                        ' The index is taken on REFPKEYColumn and queried with this row's own
                        ' PKEY, so the parent must already have its PKEY set; an unset key finds
                        ' no rows and creates a new child linked to that unset key.
                        Dim idx As ModelRowCollection = tb.IndexContainer.GetIndex(tb.REFPKEYColumn).Rows(PKEY)
                        '
                        If idx.Count <> 0 Then
                            ' If several child rows share this REFPKEY, only the first one in the
                            ' index collection is used and the rest are ignored.
                            result = idx(0)
                        Else
                            result = tb.NewRow
                            ' Guid "N" format gives 32 hex digits without hyphens; the key is
                            ' filled in before AddRow, so the row goes into the table already
                            ' keyed.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Linking REFPKEY to this parent is what lets the index lookup above
                            ' find this same row on the next call instead of creating another.
                            result.REFPKEY = Me.PKEY
                            tb.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

#End Region

#Region "..MAGE__GEPABRSTUFE"

                ''' <summary>
                ''' Same pattern as MAGE__AMTZHLUID: reading may create the child row, and a write
                ''' applies only when CF.Compare.String finds the value changed. Unlike that
                ''' property, the setter leaves VALUE1 untouched.
                ''' </summary>
                Public Property MAGE__GEPABRSTUFE As String
                    Get
                        Return MAGE__GEPABRSTUFE_Row.VALUEDB
                    End Get
                    Set
                        With MAGE__GEPABRSTUFE_Row
                            If Not CF.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, which the setter keeps equal to VALUEDB on every change made
                ''' through this class.
                ''' </summary>
                Public ReadOnly Property MAGE__GEPABRSTUFE_DESC As String
                    Get
                        Return MAGE__GEPABRSTUFE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds the MAGE__GEPABRSTUFE child row linked to this parent's PKEY, or creates,
                ''' keys and adds one when the index holds none.
                ''' </summary>
                Public ReadOnly Property MAGE__GEPABRSTUFE_Row As MAGE__GEPABRSTUFETable.MAGE__GEPABRSTUFERow
                    Get
                        Dim result As MAGE__GEPABRSTUFETable.MAGE__GEPABRSTUFERow
                        '
                        Dim tb As MAGE__GEPABRSTUFETable = GetSafeChildTableProperties("MAGE__GEPABRSTUFE")
                        Dim idx As ModelRowCollection = tb.IndexContainer.GetIndex(tb.REFPKEYColumn).Rows(PKEY)
                        '
                        If idx.Count <> 0 Then
                            result = idx(0)
                        Else
                            ' A row from NewRow is not yet in the table, and AddRow below is what
                            ' makes it visible to later lookups.
                            result = tb.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tb.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

#End Region

#Region "..MAGE__REGABRSTUFE"

                ''' <summary>
                ''' Reading goes through MAGE__REGABRSTUFE_Row, so a missing child row is created on
                ''' first access; the setter writes VALUEDB and VALUE together and only when the
                ''' value really changes.
                ''' </summary>
                Public Property MAGE__REGABRSTUFE As String
                    Get
                        Return MAGE__REGABRSTUFE_Row.VALUEDB
                    End Get
                    Set
                        With MAGE__REGABRSTUFE_Row
                            If Not CF.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Mirrors VALUE of the linked child row, which the setter above fills with the
                ''' same text as VALUEDB.
                ''' </summary>
                Public ReadOnly Property MAGE__REGABRSTUFE_DESC As String
                    Get
                        Return MAGE__REGABRSTUFE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create sequence as the other _Row getters, applied to the
                ''' MAGE__REGABRSTUFE child table.
                ''' </summary>
                Public ReadOnly Property MAGE__REGABRSTUFE_Row As MAGE__REGABRSTUFETable.MAGE__REGABRSTUFERow
                    Get
                        Dim result As MAGE__REGABRSTUFETable.MAGE__REGABRSTUFERow
                        '
                        Dim tb As MAGE__REGABRSTUFETable = GetSafeChildTableProperties("MAGE__REGABRSTUFE")
                        Dim idx As ModelRowCollection = tb.IndexContainer.GetIndex(tb.REFPKEYColumn).Rows(PKEY)
                        '
                        If idx.Count <> 0 Then
                            result = idx(0)
                        Else
                            result = tb.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tb.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

#End Region

#Region "..MAGE__USERDATAENIDBER"

                ''' <summary>
                ''' Value kept in the MAGE__USERDATAENIDBER child row; an unchanged value written to
                ''' the setter leaves the row alone, and a changed one updates VALUEDB and VALUE.
                ''' </summary>
                Public Property MAGE__USERDATAENIDBER As String
                    Get
                        Return MAGE__USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        With MAGE__USERDATAENIDBER_Row
                            If Not CF.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE; after a write through the setter above this equals VALUEDB.
                ''' </summary>
                Public ReadOnly Property MAGE__USERDATAENIDBER_DESC As String
                    Get
                        Return MAGE__USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the single MAGE__USERDATAENIDBER child row for this parent, creating it
                ''' with a fresh GUID key when none is indexed under this PKEY.
                ''' </summary>
                Public ReadOnly Property MAGE__USERDATAENIDBER_Row As MAGE__USERDATAENIDBERTable.MAGE__USERDATAENIDBERRow
                    Get
                        Dim result As MAGE__USERDATAENIDBERTable.MAGE__USERDATAENIDBERRow
                        '
                        Dim tb As MAGE__USERDATAENIDBERTable = GetSafeChildTableProperties("MAGE__USERDATAENIDBER")
                        Dim idx As ModelRowCollection = tb.IndexContainer.GetIndex(tb.REFPKEYColumn).Rows(PKEY)
                        '
                        If idx.Count <> 0 Then
                            result = idx(0)
                        Else
                            result = tb.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tb.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

#End Region

#Region "..MAGE__USERDATZUIDBER"

                ''' <summary>
                ''' Value kept in the MAGE__USERDATZUIDBER child row; like the other setters except
                ''' MAGE__AMTZHLUID, VALUE1 is not cleared on change.
                ''' </summary>
                Public Property MAGE__USERDATZUIDBER As String
                    Get
                        Return MAGE__USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        With MAGE__USERDATZUIDBER_Row
                            If Not CF.Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the linked child row, kept in step with VALUEDB by the setter.
                ''' </summary>
                Public ReadOnly Property MAGE__USERDATZUIDBER_DESC As String
                    Get
                        Return MAGE__USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup-or-create for the MAGE__USERDATZUIDBER child row, keyed by REFPKEY = this
                ''' row's PKEY.
                ''' </summary>
                Public ReadOnly Property MAGE__USERDATZUIDBER_Row As MAGE__USERDATZUIDBERTable.MAGE__USERDATZUIDBERRow
                    Get
                        Dim result As MAGE__USERDATZUIDBERTable.MAGE__USERDATZUIDBERRow
                        '
                        Dim tb As MAGE__USERDATZUIDBERTable = GetSafeChildTableProperties("MAGE__USERDATZUIDBER")
                        Dim idx As ModelRowCollection = tb.IndexContainer.GetIndex(tb.REFPKEYColumn).Rows(PKEY)
                        '
                        If idx.Count <> 0 Then
                            result = idx(0)
                        Else
                            ' Creating here means merely reading MAGE__USERDATZUIDBER on a fresh
                            ' parent adds a row to the child table.
                            result = tb.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tb.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

#End Region


            End Class


        End Class

#End Region


#Region "USERDATAENIDBERTable"


        ''' <summary>
        ''' Child table holding ID and VALUE variants per parent row, linked through REFPKEY. Its
        ''' columns are declared as read-only fields and registered in AddColumns. VB runs field
        ''' initializers right after MyBase.New, so the column objects already exist when each
        ''' constructor calls AddColumns and then InitClass.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The parameterless constructor passes only the table name, with no parent table;
            ''' Clone uses it to build an empty instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Attaches the table to an RGPOTable parent; the column set is the same as for the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGPOTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The only column marked IsPKey; its default is Nothing, so a key has to be assigned
            ''' to each row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' Holds the PKEY of the owning parent row; the MAGE _Row getters index on this column
            ''' to find a parent's child.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' IDX is the one integer column and defaults to 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)

            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)

            ''' <summary>
            ''' VALUE and VALUEDB are separate columns; the MAGE setters write the same text into
            ''' both, and the _DESC properties read VALUE.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Creates the copy through the protected constructor, so it has the full column set
            ''' but no parent table, and then passes it to InitClone, whose result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As New USERDATAENIDBERTable
                Return InitClone(result)
            End Function

            ' Add columns when created
            Protected Sub AddColumns()
                ' Columns are registered in declaration order, with PKEY first and VALUEDB last.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub ' Add columns

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every row built through NewRow starts with its primary key set to its
                ' RowIdentifier, so it has a key before any caller assigns PKEY.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is only constructed and initialized here; it is not added to the table,
                ' so callers must call AddRow themselves.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Reports USERDATAENIDBERRow as the row type, matching the instances that
                    ' NewRow creates.
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Fixed for this table: it always reports the historized table kind.
                    Return PatConstants.enumTableKind.enumTableHistorized
                End Get
            End Property

            ''' <summary>
            ''' Each accessor casts _container to USERDATAENIDBERTable to reach its column field. A
            ''' row whose container is another table type therefore raises InvalidCastException on
            ''' any property access.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its owning table, which every property accessor later reads
                ''' through _container.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        ' Writing PKEY replaces the RowIdentifier-based key that InitRow placed in
                        ' the primary key column.
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        ' Setting REFPKEY is what ties this row to a parent; rows with an unset
                        ' REFPKEY are not linked to any parent row.
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        ' Typed as Integer, so an unset IDX reads back as the column default of 0.
                        Me.Set(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        ' Paired with VALUEDB below; the MAGE setters assign the same value to
                        ' both columns in one step.
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        ' VALUEDB is the column the MAGE getters return and the column
                        ' CF.Compare.String checks before any write.
                        Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "USERDATZUIDBERTable"

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Constructor without parameters
            Protected Sub New()
                ' Table name only, with no parent; Clone below relies on this constructor.
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ' Constructor with parent table
            Public Sub New(ByVal parentTable As RGPOTable)
                ' Same start-up order as USERDATAENIDBERTable: base constructor, then AddColumns,
                ' then InitClass.
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The column set mirrors USERDATAENIDBERTable field for field, with PKEY as the only
            ''' primary-key column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' REFPKEY carries the owning parent row's PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' Integer column whose default is 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)

            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)

            ''' <summary>
            ''' VALUE and VALUEDB are kept as separate columns here too.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds an empty table through the protected constructor and returns the result
                ' of InitClone, so the copy has no parent table.
                Dim result As New USERDATZUIDBERTable
                Return InitClone(result)

            End Function


        End Class

#End Region

    End Class

End Namespace
