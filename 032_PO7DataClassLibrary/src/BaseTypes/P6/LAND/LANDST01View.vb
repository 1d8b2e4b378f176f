' Defines the LANDST01 table and two child tables, ADRS and VGART, whose rows belong to a LANDST01
' row by storing its PKEY in their REFPKEY. Built under a LAND table, LANDST01Table creates both
' children and the PKEY-to-REFPKEY relations, while the parameterless constructor used by Clone
' does neither. A LANDST01Row finds its ADRS or VGART row through the REFPKEY index and adds one
' on first access when none matches, so a plain read can grow a child table. The ADRS and VGART
' setters keep VALUEDB and VALUE equal, and LANDST01RowView reads the view columns built in
' LandST01ViewClass.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Imports PatConstants

Namespace BaseTypes.P6.LAND


    Partial Public Class LANDST01View


        ''' <summary>
        ''' Table of LANDST01 rows; it owns ADRS and VGART child tables only when built through the
        ''' constructor that takes a LAND parent table, because only that path calls
        ''' CreateChildTables and CreateRelation.
        ''' </summary>
        Public Class LANDST01Table
            Inherits Specialized.ModelTable


            '-- Costruttore
            '-------------------------------------------
            Protected Sub New()

                ' Parameterless path used by Clone: it registers the columns and runs InitClass
                ' but creates no child tables and no relations.
                MyBase.New("LANDST01")

                ' Columns are added before InitClass, so the full column set is already registered
                ' when that initialisation runs.
                AddColumns()

                InitClass()

            End Sub
            ' '' '-- Costruttore (x ChildTable)
            ' '' '-------------------------------------------
            Public Sub New(ByVal parentTable As LANDView.LANDTable)

                ' Child-table path: this table is attached under the given LAND table, then builds
                ' its own ADRS and VGART children and links them.
                MyBase.New("LANDST01", parentTable)

                AddColumns()
                ' Has to come before the CreateRelation calls below, which reach the ADRS and
                ' VGART tables by name through Me(tableName, columnName); the relations need those
                ' tables to exist already.
                CreateChildTables()

                '-- Crea la relazione (parent-child)
                '----------------------------------------------------------------
                CreateRelation("LANDST01_ADRS", Columns("PKEY"), Me("ADRS", "REFPKEY"), True)
                ' Both relations pair this table's PKEY with the child's REFPKEY, the same pairing
                ' ADRS_Row and VGART_Row use when they look children up by REFPKEY and stamp
                ' REFPKEY = PKEY on new ones.
                CreateRelation("LANDST01_VGART", Columns("PKEY"), Me("VGART", "REFPKEY"), True)

                InitClass()

            End Sub


            ''' <summary>
            ''' The copy starts from the protected parameterless constructor, so the instance passed
            ''' to InitClone has the five columns but no child tables or relations of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New LANDST01Table)

            End Function

#Region " ColumnClass"

            ''' <summary>
            ''' Flagged as primary key; child rows created by ADRS_Row and VGART_Row store this
            ''' value in their REFPKEY to point back to the owning row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly RT_K070Column As New Generic.ModelColumn(Of String)("RT_K070", Nothing)

            ''' <summary>
            ''' Both constructors call this before InitClass. The view in LandST01ViewClass wraps
            ''' only RT_K070 from this table, so a column added here appears in LANDST01View only if
            ''' CreateColumns also wraps it, and LANDST01Row needs a matching property to reach it
            ''' by name.
            ''' </summary>
            Protected Sub AddColumns()
                '
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                '
                Columns.Add(RT_K070Column)
                '
            End Sub

#End Region

            ''' <summary>
            ''' Overridable, but the constructor's CreateRelation calls and the ADRS_Row and
            ''' VGART_Row lookups still expect tables named ADRS and VGART. The locals are not used
            ''' afterwards; each child is tied to this table through the parentTable argument its
            ''' constructor passes to the base class.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                '
                'ADRSTable
                '
                Dim adrsTable As New ADRSTable(Me)
                '
                'VGARTTable
                '
                Dim vgartTable As New VGARTTable(Me)
                '
            End Sub

            ''' <summary>
            ''' Picks the view from the parent row's runtime type: no parent gives a view over this
            ''' table with no relation; a LAND row or row view, or a LANDST01 row or row view, gives
            ''' a view bound to that row through parentRelation; any other type falls back to the
            ''' base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                '------------------------------------------------------------------------------------------------------------
                If parentRow Is Nothing Then
                    '
                    '-> creo una View senza relazioni
                    Return New LANDST01View(Me)
                    '
                ElseIf TypeOf parentRow Is LANDView.LANDRowView Then
                    '
                    Return New LANDST01View(CType(parentRow, LANDView.LANDRowView), parentRelation)
                    '
                ElseIf TypeOf parentRow Is LANDView.LANDTable.LANDRow Then
                    '
                    Return New LANDST01View(CType(parentRow, LANDView.LANDTable.LANDRow), parentRelation)
                    '
                ElseIf TypeOf parentRow Is LANDST01View.LANDST01RowView Then
                    '
                    Return New LANDST01View(CType(parentRow, LANDST01View.LANDST01RowView), parentRelation)
                    '
                ElseIf TypeOf parentRow Is LANDST01View.LANDST01Table.LANDST01Row Then
                    '
                    Return New LANDST01View(CType(parentRow, LANDST01View.LANDST01Table.LANDST01Row), parentRelation)
                    '
                Else
                    '
                    Return MyBase.CreateView(parentRelation, parentRow)
                    '
                End If
                '
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column before the row is handed
            ''' out, so a fresh row already carries a key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                '
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
                '
            End Function

            ''' <summary>
            ''' ADRS_Row and VGART_Row follow their NewRow call by setting the keys and then calling
            ''' AddRow; rows created by hand should follow the same order.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                '
                Return InitRow(New LANDST01Row(Me))
                '
            End Function

            Public Overrides ReadOnly Property RowType As Type

                Get
                    Return GetType(LANDST01Row)
                End Get

            End Property

            ''' <summary>
            ''' Reports Data, whereas ADRSTable and VGARTTable report ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind

                Get
                    Return enumTableKind.Data
                End Get

            End Property

            '********************************************************************
            '  
            '   Definizione del ModelRow 
            '
            ' ******************************************************************
            '--------------------------------------------------------------------
            Public Class LANDST01Row
                Inherits ObroFen.Data.ModelRow

                '-- Costruttore
                '-------------------------------------------
                Public Sub New(ByVal table As LANDST01Table)

                    ' Every property below casts _container back to LANDST01Table, so the row has
                    ' to belong to a LANDST01Table or the cast throws InvalidCastException.
                    MyBase.New(table)

                End Sub

#Region " Column Properties"
                '
                Public Property PKEY() As String
                    Get
                        ' Values are read and written through the typed column fields of the
                        ' owning table.
                        Return Me.Get(Of String)(CType(_container, LANDST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LANDST01Table).PKEYColumn, value)
                    End Set
                End Property
                '
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LANDST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LANDST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                '
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LANDST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LANDST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                '
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, LANDST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, LANDST01Table).IDXColumn, value)
                    End Set
                End Property
                '
                Public Property RT_K070() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LANDST01Table).RT_K070Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LANDST01Table).RT_K070Column, value)
                    End Set
                End Property
                '
                Public ReadOnly Property ADRS_Row As ADRSTable.ADRSRow
                    Get

                        ' Looks up the child table named ADRS, which CreateChildTables adds only
                        ' on the LAND-parent construction path.
                        Dim adrsAMPT As ADRSTable = GetSafeChildTableProperties("ADRS")

                        ' Uses the index on the child's REFPKEY column to collect the ADRS rows
                        ' whose REFPKEY equals this row's PKEY.
                        Dim row = adrsAMPT.IndexContainer.GetIndex(adrsAMPT.REFPKEYColumn).Rows(PKEY)

                        ' A non-zero Count converts to True. With several matches only the first
                        ' is returned and the others are ignored, so each parent is treated as
                        ' having at most one ADRS row.
                        If row.Count Then
                            Return row(0)
                        Else
                            ' No child yet: one is created on demand, so merely reading ADRS_Row,
                            ' ADRS or ADRS_DESC adds a row to the ADRS table.
                            Dim newRow As ADRSTable.ADRSRow = adrsAMPT.NewRow

                            ' Replaces the RowIdentifier that InitRow put in the key with a new
                            ' GUID in the N format, 32 lowercase hex digits without hyphens.
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            ' This is the value the REFPKEY lookup above matches on, which links
                            ' the new row to this parent.
                            newRow.REFPKEY = PKEY
                            adrsAMPT.AddRow(newRow)

                            Return newRow

                        End If

                    End Get
                End Property
                '
                Public Property ADRS As String
                    Get
                        ' Goes through ADRS_Row, so it creates the child first if needed; for a
                        ' freshly created child VALUEDB is Nothing.
                        Return ADRS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ADRS_Row
                            ' Writes only when Compare.String reports the new value as different
                            ' from the stored VALUEDB, so assigning the same code leaves VALUE1
                            ' and VALUE2 untouched.
                            If Not Compare.String(.VALUEDB, value) Then
                                ' The code is mirrored into VALUE, and the columns tagged email
                                ' and phone are cleared; for example, changing ADRS from A to B
                                ' sets VALUEDB and VALUE to B and both VALUE1 and VALUE2 to
                                ' Nothing.
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                '
                Public ReadOnly Property ADRS_DESC As String
                    Get
                        ' Reads VALUE, which the ADRS setter makes equal to VALUEDB on each
                        ' change; like ADRS, reading it creates the child row when none exists.
                        Return ADRS_Row.VALUE
                    End Get
                End Property
                '
                Public ReadOnly Property VGART_Row As VGARTTable.VGARTRow
                    Get

                        ' Same lookup-or-create scheme as ADRS_Row, run against the VGART child
                        ' table found by name.
                        Dim vgartAMPT As VGARTTable = GetSafeChildTableProperties("VGART")

                        Dim row = vgartAMPT.IndexContainer.GetIndex(vgartAMPT.REFPKEYColumn).Rows(PKEY)

                        ' Only the first match is used when several VGART rows share this PKEY.
                        If row.Count Then
                            Return row(0)
                        Else
                            ' Reading VGART or VGART_DESC on a row without a VGART child adds one
                            ' here.
                            Dim newRow As VGARTTable.VGARTRow = vgartAMPT.NewRow

                            ' As for ADRS, the key becomes a new 32-digit GUID string and REFPKEY
                            ' ties the row to this parent.
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            vgartAMPT.AddRow(newRow)

                            Return newRow

                        End If

                    End Get
                End Property
                '
                Public Property VGART As String
                    Get
                        Return VGART_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With VGART_Row
                            ' Unlike ADRS, a change here only mirrors the value into VALUE,
                            ' because VGARTTable has no VALUE1 or VALUE2 columns to clear.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property
                '
                Public ReadOnly Property VGART_DESC As String
                    Get
                        ' Equal to VGART right after a change made through the setter above.
                        Return VGART_Row.VALUE
                    End Get
                End Property
                '
#End Region

            End Class

        End Class

        '********************************************************************
        '  
        '   Child Table Definition
        '
        ' ******************************************************************
        '--------------------------------------------------------------------
        Public Class ADRSTable
            Inherits Specialized.ModelTable


            '-- Costruttore
            '-------------------------------------------
            Protected Sub New()

                ' Used by Clone; it builds the columns without attaching the table to a parent.
                MyBase.New("ADRS")

                AddColumns()

                InitClass()

            End Sub
            ' '' '-- Costruttore (x ChildTable)
            ' '' '-------------------------------------------
            Public Sub New(ByVal parentTable As LANDST01Table)

                ' Built by LANDST01Table.CreateChildTables with that table as parent; ADRS creates
                ' no children of its own.
                MyBase.New("ADRS", parentTable)

                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Clone hands a parentless ADRSTable to InitClone.
                Return MyBase.InitClone(New ADRSTable)

            End Function

#Region " ColumnClass"

            ''' <summary>
            ''' Rows created through LANDST01Row.ADRS_Row receive a GUID string here and hold the
            ''' owning LANDST01 row's PKEY in REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' LANDST01Row.ADRS stores its value here and copies the same value into VALUE.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New Generic.ModelColumn(Of String)("VALUE2", Nothing)

            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                '
                Columns.Add(VALUE1Column)
                ' Tags VALUE1 with ColFunction = email in its extended properties; the ADRS setter
                ' on LANDST01Row clears this column whenever the code changes.
                VALUE1Column.ExtendedProperties("ColFunction") = "email"

                Columns.Add(VALUE2Column)
                ' VALUE2 gets the ColFunction tag phone and is cleared together with VALUE1.
                VALUE2Column.ExtendedProperties("ColFunction") = "phone"
                '
            End Sub

#End Region

            ''' <summary>
            ''' Same key setup as LANDST01Table.InitRow; LANDST01Row.ADRS_Row then overwrites this
            ''' key with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                '
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
                '
            End Function

            ''' <summary>
            ''' The row is initialised here; LANDST01Row.ADRS_Row adds it to the table only after
            ''' setting PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                '
                Return InitRow(New ADRSRow(Me))
                '
            End Function

            Public Overrides ReadOnly Property RowType As Type

                Get

                    Return GetType(ADRSRow)

                End Get

            End Property


            ''' <summary>
            ''' ChildTable, against Data for LANDST01Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get

                    Return enumTableKind.ChildTable

                End Get

            End Property

            '********************************************************************
            '  
            '   Definizione del ModelRow 
            '
            ' ******************************************************************
            '--------------------------------------------------------------------
            Public Class ADRSRow
                Inherits ObroFen.Data.ModelRow

                '-- Costruttore
                '-------------------------------------------
                Public Sub New(ByVal table As ADRSTable)

                    ' Each property below casts _container to ADRSTable, so the row has to belong
                    ' to an ADRSTable.
                    MyBase.New(table)

                End Sub

#Region " Column Properties"

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ADRSTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).PKEYColumn, value)
                    End Set
                End Property
                '
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ADRSTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).REFPKEYColumn, value)
                    End Set
                End Property
                '
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, ADRSTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, ADRSTable).IDXColumn, value)
                    End Set
                End Property
                '
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ADRSTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).VALUEColumn, value)
                    End Set
                End Property
                '
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ADRSTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).VALUEFICColumn, value)
                    End Set
                End Property
                '
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ADRSTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                '
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ADRSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                '
                Public Property VALUEDB() As String
                    Get
                        ' Holds the code written by LANDST01Row.ADRS; VALUE receives the same
                        ' value whenever that setter changes it.
                        Return Me.Get(Of String)(CType(_container, ADRSTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).VALUEDBColumn, value)
                    End Set
                End Property
                '
                Public Property VALUE1() As String
                    Get
                        ' Cleared by LANDST01Row.ADRS on each change of code.
                        Return Me.Get(Of String)(CType(_container, ADRSTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).VALUE1Column, value)
                    End Set
                End Property
                '
                Public Property VALUE2() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ADRSTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ADRSTable).VALUE2Column, value)
                    End Set
                End Property
                '
#End Region

            End Class

        End Class

        '********************************************************************
        '  
        '   Child Table Definition
        '
        ' ******************************************************************
        '--------------------------------------------------------------------
        Public Class VGARTTable
            Inherits Specialized.ModelTable


            '-- Costruttore
            '-------------------------------------------
            Protected Sub New()

                ' Parameterless path for Clone, with no parent table.
                MyBase.New("VGART")

                AddColumns()

                InitClass()

            End Sub
            ' '' '-- Costruttore (x ChildTable)
            ' '' '-------------------------------------------
            Public Sub New(ByVal parentTable As LANDST01Table)

                ' Created by LANDST01Table.CreateChildTables with that table as parent.
                MyBase.New("VGART", parentTable)

                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Clone hands a parentless VGARTTable to InitClone.
                Return MyBase.InitClone(New VGARTTable)

            End Function

#Region " ColumnClass"

            ''' <summary>
            ''' LANDST01Row.VGART_Row fills PKEY with a GUID string and REFPKEY with the owning
            ''' row's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Same columns as ADRSTable except VALUE1 and VALUE2, which is why the VGART setter on
            ''' LANDST01Row has nothing extra to clear.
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
                '
            End Sub

#End Region

            ''' <summary>
            ''' Same key setup as the other two tables; VGART_Row overwrites the key with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                '
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
                '
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                '
                Return InitRow(New VGARTRow(Me))
                '
            End Function

            Public Overrides ReadOnly Property RowType As Type

                Get

                    Return GetType(VGARTRow)

                End Get

            End Property


            ''' <summary>
            ''' ChildTable, like ADRSTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get

                    Return enumTableKind.ChildTable

                End Get

            End Property

            '********************************************************************
            '  
            '   Definizione del ModelRow 
            '
            ' ******************************************************************
            '--------------------------------------------------------------------
            Public Class VGARTRow
                Inherits ObroFen.Data.ModelRow

                '-- Costruttore
                '-------------------------------------------
                Public Sub New(ByVal table As VGARTTable)

                    ' Each property below casts _container to VGARTTable, so the row has to belong
                    ' to a VGARTTable.
                    MyBase.New(table)

                End Sub

#Region " Column Properties"

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, VGARTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, VGARTTable).PKEYColumn, value)
                    End Set
                End Property
                '
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, VGARTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, VGARTTable).REFPKEYColumn, value)
                    End Set
                End Property
                '
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, VGARTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, VGARTTable).IDXColumn, value)
                    End Set
                End Property
                '
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, VGARTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, VGARTTable).VALUEColumn, value)
                    End Set
                End Property
                '
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, VGARTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, VGARTTable).VALUEFICColumn, value)
                    End Set
                End Property
                '
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, VGARTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, VGARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                '
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                '
                Public Property VALUEDB() As String
                    Get
                        ' Holds the code written by LANDST01Row.VGART, which also copies it into
                        ' VALUE.
                        Return Me.Get(Of String)(CType(_container, VGARTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, VGARTTable).VALUEDBColumn, value)
                    End Set
                End Property
                '
#End Region

            End Class

        End Class


        '********************************************************************
        '  
        '   Definizione del ModelRowView 
        '
        ' ******************************************************************
        '--------------------------------------------------------------------
        Partial Public Class LANDST01RowView
            Inherits ModelRowView

#Region " Column Properties"
            '
            <DisplayName("RT_K070")>
            Public Property LANDST01_RT_K070() As String
                Get
                    ' Reads and writes go through the view columns built in
                    ' LANDST01View.CreateColumns, each of which wraps one column of LANDST01, ADRS
                    ' or VGART.
                    Return Me.Get(Of String)(CType(_container, LANDST01View).LANDST01_RT_K070Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).LANDST01_RT_K070Column, value)
                End Set
            End Property
            '
            <DisplayName("ADRS_DESC")>
            Public Property ADRS_VALUE() As String
                Get
                    ' Displayed as ADRS_DESC, the same name LANDST01Row gives its property that
                    ' reads ADRS.VALUE.
                    Return Me.Get(Of String)(CType(_container, LANDST01View).ADRS_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).ADRS_VALUEColumn, value)
                End Set
            End Property
            '
            <DisplayName("ADRS_VALUEFIC")>
            Public Property ADRS_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDST01View).ADRS_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).ADRS_VALUEFICColumn, value)
                End Set
            End Property
            '
            <DisplayName("ADRS_VALUEQMODE")>
            Public Property ADRS_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDST01View).ADRS_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).ADRS_VALUEQMODEColumn, value)
                End Set
            End Property
            '
            <DisplayName("ADRS_VALUEINFOCONDPARAM")>
            Public Property ADRS_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDST01View).ADRS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).ADRS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            '
            <DisplayName("ADRS")>
            Public Property ADRS_VALUEDB() As String
                Get
                    ' Displayed as ADRS, matching LANDST01Row.ADRS, but this setter only calls Set
                    ' on the ADRS_VALUEDB view column and does not itself mirror the value into
                    ' VALUE or clear VALUE1 and VALUE2.
                    Return Me.Get(Of String)(CType(_container, LANDST01View).ADRS_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).ADRS_VALUEDBColumn, value)
                End Set
            End Property
            '
            <DisplayName("ADRS_VALUE1")>
            Public Property ADRS_VALUE1() As String
                Get
                    ' VALUE1 and VALUE2 are the ADRS columns tagged email and phone.
                    Return Me.Get(Of String)(CType(_container, LANDST01View).ADRS_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).ADRS_VALUE1Column, value)
                End Set
            End Property
            '
            <DisplayName("ADRS_VALUE2")>
            Public Property ADRS_VALUE2() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDST01View).ADRS_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).ADRS_VALUE2Column, value)
                End Set
            End Property
            '
            <DisplayName("VGART_DESC")>
            Public Property VGART_VALUE() As String
                Get
                    ' Displayed as VGART_DESC, the name LANDST01Row uses for VGART.VALUE.
                    Return Me.Get(Of String)(CType(_container, LANDST01View).VGART_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).VGART_VALUEColumn, value)
                End Set
            End Property
            '
            <DisplayName("VGART_VALUEFIC")>
            Public Property VGART_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDST01View).VGART_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).VGART_VALUEFICColumn, value)
                End Set
            End Property
            '
            <DisplayName("VGART_VALUEQMODE")>
            Public Property VGART_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDST01View).VGART_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).VGART_VALUEQMODEColumn, value)
                End Set
            End Property
            '
            <DisplayName("VGART_VALUEINFOCONDPARAM")>
            Public Property VGART_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDST01View).VGART_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).VGART_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            '
            <DisplayName("VGART")>
            Public Property VGART_VALUEDB() As String
                Get
                    ' Displayed as VGART; like ADRS_VALUEDB, the setter writes only its own view
                    ' column and does not mirror into VGART_VALUE.
                    Return Me.Get(Of String)(CType(_container, LANDST01View).VGART_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LANDST01View).VGART_VALUEDBColumn, value)
                End Set
            End Property
            '
#End Region


        End Class

    End Class

End Namespace
