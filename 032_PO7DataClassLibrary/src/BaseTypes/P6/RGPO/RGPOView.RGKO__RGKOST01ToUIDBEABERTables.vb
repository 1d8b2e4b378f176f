' Defines typed table and row wrappers inside RGPOView for four tables that store their columns as
' read-only ModelColumn fields and register them through AddColumns. Where NewRow is defined, it
' sends each new row through InitRow, which stamps the primary key with the row's RowIdentifier
' before the caller sets anything. Row classes expose each column as a property that casts the
' owning container back to its table type and reads or writes through that table's column field.
' RGKO__RGKOST01Table also builds an RGKO__ID child table and relates its own PKEY to the child's
' REFPKEY. Its rows reach their single matching child row through RGKO__ID_Row, which creates the
' child on first access. RGKO__ID and RGKO__ID_DESC read and write that child's VALUEDB and VALUE.
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6.Common
Imports PO7DataClassLibrary.BaseTypes.P6.RGPO
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "  Table Module "

        Partial Public Class RGKO__RGKOST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The primary key. InitRow fills it from RowIdentifier, and RGKO__ID_Row uses its
            ''' value as the child row's REFPKEY. Changing PKEY after a child exists makes the next
            ''' lookup miss that child and create a second one.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' The two decimal amount columns are the only ones built with a second argument, 0.
            ''' IDX is Integer and every other column here is String.
            ''' </summary>
            Public ReadOnly OPSUMBTRColumn As New ModelColumn(Of Decimal)("OPSUMBTR", 0)
            Public ReadOnly RGSUMBTRColumn As New ModelColumn(Of Decimal)("RGSUMBTR", 0)


#Region "  Table Definition"

            ''' <summary>
            ''' The order of these steps matters. Columns are added first so Columns.Column("PKEY")
            ''' resolves, and the child table is built next so Column("RGKO__ID", "REFPKEY") exists
            ''' when the relation is created. InitClass runs last, once columns, child and relation
            ''' are in place.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGKO__RGKOTable)
                MyBase.New("RGKO__RGKOST01", parentTable)
                AddColumns()
                CreateChildTables()
                ' The index on this table's REFPKEY column, which the RGKOST01 row lookups read.
                IndexContainer.GetIndex(REFPKEYColumn)
                ' Links this table's PKEY to the REFPKEY column of the RGKO__ID child.
                ' RGKO__ID_Row matches the same pair of columns through the child's index.
                CreateRelation("RGKOST01_ID", Columns.Column("PKEY"), Column("RGKO__ID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a blank instance with the parameterless constructor and hands it to
            ''' InitClone, which fills it from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New RGKO__RGKOST01Table)
            End Function

            ''' <summary>
            ''' Registers the columns in the same order as the field declarations. A new column
            ''' field must also be added here, or it never becomes part of Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(OPSUMBTRColumn)
                Columns.Add(RGSUMBTRColumn)

            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can build different children. The RGKO__ID table is
            ''' constructed with this table as its parent, and RGKO__ID_Row later fetches it by the
            ''' name "RGKO__ID".
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim r As New RGKO__IDTable(Me)
                'create sub tables
            End Sub

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so a fresh row already
            ''' has a PKEY before any field is set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row handed out here passes through InitRow, so its PKEY is filled before it is
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGKO__RGKOST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RGKO__RGKOST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SystemTable
                End Get
            End Property

#End Region


#Region "  Row Definition"

            ''' <summary>
            ''' Typed row. Every property casts _container to RGKO__RGKOST01Table and goes through
            ''' that table's column field, so the cast throws if the row's container is some other
            ''' table type.
            ''' </summary>
            Public Class RGKO__RGKOST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal Table As RGKO__RGKOST01Table)
                    MyBase.New(Table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__RGKOST01Table).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__RGKOST01Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__RGKOST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__RGKOST01Table).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__RGKOST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__RGKOST01Table).REFPKEYMAINColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, RGKO__RGKOST01Table).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(_container, RGKO__RGKOST01Table).IDXColumn, Value)
                    End Set
                End Property

                Public Property OPSUMBTR() As Decimal
                    Get
                        Return Me.Get(CType(_container, RGKO__RGKOST01Table).OPSUMBTRColumn)
                    End Get
                    Set(ByVal Value As Decimal)
                        Me.Set(CType(_container, RGKO__RGKOST01Table).OPSUMBTRColumn, Value)
                    End Set
                End Property

                Public Property RGSUMBTR() As Decimal
                    Get
                        Return Me.Get(CType(_container, RGKO__RGKOST01Table).RGSUMBTRColumn)
                    End Get
                    Set(ByVal Value As Decimal)
                        Me.Set(CType(_container, RGKO__RGKOST01Table).RGSUMBTRColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' A getter with a side effect. It returns the child row whose REFPKEY equals this
                ''' row's PKEY, and if there is none, it adds one to the child table first.
                ''' </summary>
                Public ReadOnly Property RGKO__ID_Row As RGKO__IDTable.RGKO__IDRow
                    Get
                        Dim lReturn As RGKO__IDTable.RGKO__IDRow
                        Dim ChildTable As RGKO__IDTable = GetSafeChildTableProperties("RGKO__ID")
                        Dim ChildRow As RGKO__IDTable.RGKO__IDRow
                        ' Looks up matches through the child's REFPKEY index rather than scanning
                        ' rows. When several child rows carry the same REFPKEY, only the first one
                        ' is returned.
                        Dim Index = ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn)
                        Dim Rows = Index.Rows(PKEY)
                        If Rows.Count <> 0 Then
                            ChildRow = Rows(0)
                            lReturn = ChildRow
                        Else
                            ' No child row exists yet. Reading RGKO__ID or RGKO__ID_DESC on a
                            ' fresh row therefore adds a row to the RGKO__ID table.
                            ChildRow = ChildTable.NewRow
                            ' Replaces the PKEY that InitRow stamped with a new GUID written as 32
                            ' uppercase hex digits without dashes. For example,
                            ' 0f8fad5b-d9cb-469f-a165-70867728950e becomes
                            ' 0F8FAD5BD9CB469FA16570867728950E.
                            ChildRow.PKEY = System.Guid.NewGuid.ToString.Replace("-", "").ToUpper
                            ' Ties the child back to this row. This is the value the index lookup
                            ' above matches on.
                            ChildRow.REFPKEY = Me.PKEY
                            ' Adds the row to the child table so the next read finds it through
                            ' the index instead of creating another.
                            ChildTable.AddRow(ChildRow)
                            lReturn = ChildRow
                        End If
                        Return lReturn
                    End Get
                End Property

                ''' <summary>
                ''' Both the getter and the setter go through RGKO__ID_Row, so either one can add
                ''' the child row as a side effect.
                ''' </summary>
                Public Property RGKO__ID As String
                    Get
                        Return RGKO__ID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With RGKO__ID_Row
                            ' Writes only when CommonFunctions.Compare.String reports a
                            ' difference. Assigning the value that is already stored leaves the
                            ' child row untouched.
                            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) = False Then
                                .VALUEDB = Value
                                ' VALUE receives the same raw value as VALUEDB. Right after a
                                ' change, RGKO__ID_DESC therefore equals RGKO__ID until something
                                ' else writes VALUE.
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the child row, whereas RGKO__ID reads VALUEDB. Like RGKO__ID, it
                ''' creates the child row if none exists.
                ''' </summary>
                Public ReadOnly Property RGKO__ID_DESC As String
                    Get
                        Return RGKO__ID_Row.VALUE
                    End Get
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "  Table Module "

        Partial Public Class RGKO__SEKTIONBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column set for RGKO__SEKTIONBER: key, parent link, IDX, and VALUE with its FIC,
            ''' QMODE, INFOCONDPARAM and DB variants, all typed String except IDX.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


#Region "  Table Definition"

            '' Wird für kaskadierende FIelds gebraucht zzzz  nicht entfernen
            Protected Sub New()
                ' Builds the table without a parent. This is the constructor Clone uses to get a
                ' blank instance.
                MyBase.New("RGKO__SEKTIONBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Unlike RGKO__RGKOST01Table, no child tables, index or relation are set up here, only
            ''' the columns and InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGKO__RGKOTable)
                MyBase.New("RGKO__SEKTIONBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone goes through the protected parameterless constructor, then InitClone fills the
            ''' copy from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New RGKO__SEKTIONBERTable)
            End Function

            ''' <summary>
            ''' Adds the columns in declaration order. A new column field needs a matching
            ''' Columns.Add here.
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
            ''' Stamps PKEY with the row's RowIdentifier, the same rule the other tables follow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here passes through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGKO__SEKTIONBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RGKO__SEKTIONBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SystemTable
                End Get
            End Property


#End Region


#Region "  Row Definition"

            ''' <summary>
            ''' Typed row. Every property casts _container to RGKO__SEKTIONBERTable, so the row must
            ''' live in that table type.
            ''' </summary>
            Public Class RGKO__SEKTIONBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal Table As RGKO__SEKTIONBERTable)
                    MyBase.New(Table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__SEKTIONBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__SEKTIONBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__SEKTIONBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__SEKTIONBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, RGKO__SEKTIONBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(_container, RGKO__SEKTIONBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__SEKTIONBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__SEKTIONBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__SEKTIONBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__SEKTIONBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__SEKTIONBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__SEKTIONBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__SEKTIONBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__SEKTIONBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB sits beside VALUE. In RGKO__RGKOST01Row the RGKO__ID setter writes both
                ''' columns of its child with the same value.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__SEKTIONBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__SEKTIONBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "  Table Module "

        Partial Public Class RGKO__UIDBEABERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same column layout as RGKO__SEKTIONBERTable, plus VALUE1 at the end.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' VALUE1 is the one column this table has beyond the RGKO__SEKTIONBER set. It is added
            ''' last in AddColumns.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")


#Region "  Table Definition"

            '' Wird für kaskadierende FIelds gebraucht zzzz  nicht entfernen
            Protected Sub New()
                ' Builds the table without a parent, and Clone relies on it for the blank copy.
                MyBase.New("RGKO__UIDBEABER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Only the columns and InitClass are set up here. This table builds no child tables,
            ''' index or relation.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGKO__RGKOTable)
                MyBase.New("RGKO__UIDBEABER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New RGKO__UIDBEABERTable)
            End Function

            ''' <summary>
            ''' Adds the columns in declaration order, ending with VALUE1. A new column field needs
            ''' a matching Columns.Add here.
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
            End Sub




            ''' <summary>
            ''' Stamps PKEY with the row's RowIdentifier, so new rows arrive keyed.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Routes each new row through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGKO__UIDBEABERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RGKO__UIDBEABERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SystemTable
                End Get
            End Property


#End Region


#Region "  Row Definition"

            ''' <summary>
            ''' Typed row. Every property casts _container to RGKO__UIDBEABERTable and uses that
            ''' table's column fields.
            ''' </summary>
            Public Class RGKO__UIDBEABERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal Table As RGKO__UIDBEABERTable)
                    MyBase.New(Table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).VALUEDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the extra VALUE1 column through the same container cast as the
                ''' other properties.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(CType(_container, RGKO__UIDBEABERTable).VALUE1Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, RGKO__UIDBEABERTable).VALUE1Column, Value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "  Table Module "

        Partial Public Class RGKO__VARFLDIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Carries two parallel groups of String columns, ID and VALUE. Each group has FIC,
            ''' QMODE, INFOCONDPARAM and DB variants, next to the key, the parent link and IDX.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


#Region "  Table Definition"

            '' Wird für kaskadierende FIelds gebraucht zzzz  nicht entfernen
            Protected Sub New()
                ' Like the other parameterless constructors, it takes no parent, then calls
                ' AddColumns and InitClass in that order.
                MyBase.New("RGKO__VARFLDIDBER")
                AddColumns()
                InitClass()
            End Sub

#End Region

        End Class

#End Region

    End Class

End Namespace
