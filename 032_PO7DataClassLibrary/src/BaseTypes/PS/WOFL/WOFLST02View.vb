' Defines a typed table whose rows carry 22 columns and two child tables, WOFLST02ST01 and
' TOOLBOXICON, each linked from this table's PKEY to the child's REFPKEY. The public constructor
' takes a WOFL parent table and runs a fixed sequence: it registers the columns, builds the child
' tables, creates the two relations, then calls InitClass. Each row property reads or writes its
' value through the matching column field on the owning table, reached by casting the row's
' container. Child rows are found through an index on the child's REFPKEY column keyed by this
' row's PKEY, and some accessors create and add missing child rows when read.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ModelView = ObroFen.Data.Specialized.ModelView

Namespace BaseTypes.PS.WOFL
Partial Public Class WOFLST02View
    Inherits ModelView
    '''
    ''' Typed Tabledefinition for WOFL_WOFLST02
    '''
    Partial Public Class WOFLST02Table
        Inherits ObroFen.Data.Specialized.ModelTable
        '''
        ''' Tabledefinition for WOFLST02
        '''
        Protected Sub New()
            ' Parameterless constructor used by Clone; it registers the columns but builds no
            ' child tables and no relations, so a table made this way has no WOFLST02ST01 or
            ' TOOLBOXICON children.
            MyBase.New("WOFLST02")

            ' VB runs instance field initializers right after the MyBase.New call, so the column
            ' fields declared at the bottom already exist when AddColumns adds them here.
            Me.AddColumns()
            InitClass()

        End Sub

        '''
        ''' WOFL_WOFLST02
        '''
        Public Sub New(ByVal parentTable As WOFLView.WOFLTable)
            ' Constructor for a table that hangs under a WOFL table; the order of the calls below
            ' matters.
            MyBase.New("WOFLST02", parentTable)

            ' The columns must be registered before the relations below, because those relations
            ' look up "PKEY" by name in Me.Columns.
            Me.AddColumns()
            ' The child tables must exist before CreateRelation runs, because the relations find
            ' each child's REFPKEY column through the child table's name.
            Me.CreateChildTables()

            'Add Relation between WOFLST02 and WOFLST02ST01
            Me.CreateRelation("WOFLST02_WOFLST02ST01", Me.Columns.Column("PKEY"), Me.Column("WOFLST02ST01", "REFPKEY"), True)

            'Add Relation between WOFLST02 and TOOLBOXICON
            Me.CreateRelation("WOFLST02_TOOLBOXICON", Me.Columns.Column("PKEY"), Me.Column("TOOLBOXICON", "REFPKEY"), True)
            ' InitClass runs last, once columns, child tables and relations are all in place.
            InitClass()

        End Sub


        '''
        ''' Get a empty copy of this table, e.g. for merging
        '''
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy is built through the protected parameterless constructor, so it has the
            ' same columns but no child tables or relations; InitClone in the base class finishes
            ' it.
            Return MyBase.InitClone(New WOFLST02Table)
        End Function

        '''
        '''  Column-Definitions for table WOFL_WOFLST02  
        '''
        Protected Sub AddColumns()
            ' Each column field becomes part of the table only through this list, so a new column
            ' field must also be added here, or it is not part of Columns.
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.USERDATZUIDBERColumn)
            Me.Columns.Add(Me.USERDATAENIDBERColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.REFPKEYMAINColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.ACTIVITYIDColumn)
            Me.Columns.Add(Me.ACTIVITYDESCColumn)
            Me.Columns.Add(Me.ACTIVITYColumn)
            Me.Columns.Add(Me.ISCOMPILEACTIVITYColumn)
            Me.Columns.Add(Me.ISCALLBYNAMEColumn)
            Me.Columns.Add(Me.CULTUREINFOColumn)
            Me.Columns.Add(Me.ACTIVITYCATEGORYColumn)
            Me.Columns.Add(Me.RESULTTYPENAMEColumn)
            Me.Columns.Add(Me.PARTIALCLASSCONTENTColumn)
            Me.Columns.Add(Me.NORMALIZEDDOCUMENTColumn)
            Me.Columns.Add(Me.ISREMOTEACTIVITYColumn)
            Me.Columns.Add(Me.LONGDESCColumn)
            Me.Columns.Add(Me.INPUTPARADESCColumn)
            Me.Columns.Add(Me.OUTPUTPARADESCColumn)
            Me.Columns.Add(Me.TOOLBOXMODEColumn)
            Me.Columns.Add(Me.TOOLBOXGROUPColumn)
        End Sub

        ''' <summary>
        ''' The two locals are never used again; each child table receives this table as its parent
        ''' in its constructor. An override that skips a child breaks the CreateRelation call that
        ''' names it.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim table1 As WOFLST02ST01View.WOFLST02ST01Table = New WOFLST02ST01View.WOFLST02ST01Table(Me)
            Dim table2 As TOOLBOXICONTable = New TOOLBOXICONTable(Me)
        End Sub

        '''
        ''' Create a new typed view to this table
        '''
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' The first branch needs no parent and returns a view over the whole table. The later
            ' branches try four parent types in turn, each with a TryCast: a WOFL row view, a WOFL
            ' inner row, a WOFLST02 row view, then a WOFLST02 row. For example, passing a
            ' WOFLST02Row fails the first three casts and succeeds on the fourth.
            If parentRow Is Nothing Then
                Return New WOFLST02View(Me)
            Else
                'In case of a table- or rowview (or innerrow): Create typed view to this parentRow
                Dim parentView As WOFLView.WOFLRowView = TryCast(parentRow, WOFLView.WOFLRowView)
                If parentView IsNot Nothing Then
                    Return New WOFLST02View(parentView, parentRelation)
                Else
                    Dim parentInnerRow As WOFLView.WOFLTable.WOFLRow = TryCast(parentRow, WOFLView.WOFLTable.WOFLRow)
                    If parentInnerRow IsNot Nothing Then
                        Return New WOFLST02View(parentInnerRow, parentRelation)
                    Else
                        Dim parentRowView As WOFLST02RowView = TryCast(parentRow, WOFLST02RowView)
                        If parentRowView IsNot Nothing Then
                            Return New WOFLST02View(parentRowView, parentRelation)
                        Else
                            Dim parentInnerRow1 As WOFLST02Row = TryCast(parentRow, WOFLST02Row)
                            If parentInnerRow1 IsNot Nothing Then
                                Return New WOFLST02View(parentInnerRow1, parentRelation)
                            End If
                        End If
                    End If
                End If
            End If
            ' Reached only when parentRow is set but matches none of the four types, so the base
            ' class decides which view to build.
            Return MyBase.CreateView(parentRelation, parentRow)

        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every row from NewRow gets its RowIdentifier as its primary key, so it has a key
            ' before any caller sets PKEY. The child accessors below then replace the key of the
            ' child rows they create with a new GUID.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow only builds and initializes the row; it is not in the table until a caller
            ' passes it to AddRow, as the child accessors do.
            Return InitRow(New WOFLST02Row(Me))
        End Function

        '''
        ''' Type of  Rows recognized by this table
        '''
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must match the row class that NewRow builds, so both must change together.
                Return GetType(WOFLST02Row)
            End Get
        End Property

        '''
        ''' TableKind-Property
        '''
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' Normal is the table kind reported to the base class; this class gives no other
                ' value.
                Return enumTableKind.Normal
            End Get
        End Property

        Partial Public Class WOFLST02Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' A row is tied to its table here; every typed property below relies on that table
            ''' being a WOFLST02Table.
            ''' </summary>
            Public Sub New(ByVal table As WOFLST02Table)
                MyBase.New(table)

            End Sub

            Public Property PKEY() As String
                Get
                    ' DirectCast throws if _container is not a WOFLST02Table, so these properties
                    ' work only on rows that belong to this table type. Each read or write goes
                    ' through the typed base Get/Set with the column field as key.
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).PKEYColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).USERDATZUIDBERColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).USERDATAENIDBERColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).REFPKEYColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).REFPKEYMAINColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike the string columns, IDX is an Int32 column whose default is 0. The
            ''' WOFLST02ST01_Row indexer uses the matching child column to hold each child row's
            ''' position at the time it was added.
            ''' </summary>
            Public Property IDX() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(Me._container, WOFLST02Table).IDXColumn)
                End Get

                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(Me._container, WOFLST02Table).IDXColumn, value)
                End Set
            End Property

            Public Property ACTIVITYID() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).ACTIVITYIDColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).ACTIVITYIDColumn, value)
                End Set
            End Property

            Public Property ACTIVITYDESC() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).ACTIVITYDESCColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).ACTIVITYDESCColumn, value)
                End Set
            End Property

            Public Property ACTIVITY() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).ACTIVITYColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).ACTIVITYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This flag-like column is stored as an Int32 with a column default of 0, not as a
            ''' Boolean. ISCALLBYNAME and ISREMOTEACTIVITY follow the same pattern.
            ''' </summary>
            Public Property ISCOMPILEACTIVITY() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(Me._container, WOFLST02Table).ISCOMPILEACTIVITYColumn)
                End Get

                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(Me._container, WOFLST02Table).ISCOMPILEACTIVITYColumn, value)
                End Set
            End Property

            Public Property ISCALLBYNAME() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(Me._container, WOFLST02Table).ISCALLBYNAMEColumn)
                End Get

                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(Me._container, WOFLST02Table).ISCALLBYNAMEColumn, value)
                End Set
            End Property

            Public Property CULTUREINFO() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).CULTUREINFOColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).CULTUREINFOColumn, value)
                End Set
            End Property

            Public Property ACTIVITYCATEGORY() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(Me._container, WOFLST02Table).ACTIVITYCATEGORYColumn)
                End Get

                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(Me._container, WOFLST02Table).ACTIVITYCATEGORYColumn, value)
                End Set
            End Property

            Public Property RESULTTYPENAME() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).RESULTTYPENAMEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).RESULTTYPENAMEColumn, value)
                End Set
            End Property

            Public Property PARTIALCLASSCONTENT() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).PARTIALCLASSCONTENTColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).PARTIALCLASSCONTENTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The only Byte() column; the property hands the array to the base Get/Set the same
            ''' way as the string properties.
            ''' </summary>
            Public Property NORMALIZEDDOCUMENT() As Byte()
                Get
                    Return [Get](Of Byte())(DirectCast(Me._container, WOFLST02Table).NORMALIZEDDOCUMENTColumn)
                End Get

                Set(value As Byte())
                    [Set](Of Byte())(DirectCast(Me._container, WOFLST02Table).NORMALIZEDDOCUMENTColumn, value)
                End Set
            End Property

            Public Property ISREMOTEACTIVITY() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(Me._container, WOFLST02Table).ISREMOTEACTIVITYColumn)
                End Get

                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(Me._container, WOFLST02Table).ISREMOTEACTIVITYColumn, value)
                End Set
            End Property

            Public Property LONGDESC() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).LONGDESCColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).LONGDESCColumn, value)
                End Set
            End Property

            Public Property INPUTPARADESC() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).INPUTPARADESCColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).INPUTPARADESCColumn, value)
                End Set
            End Property

            Public Property OUTPUTPARADESC() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).OUTPUTPARADESCColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).OUTPUTPARADESCColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' TOOLBOXMODE's column default is -1, while the other Int32 columns default to 0.
            ''' </summary>
            Public Property TOOLBOXMODE() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(Me._container, WOFLST02Table).TOOLBOXMODEColumn)
                End Get

                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(Me._container, WOFLST02Table).TOOLBOXMODEColumn, value)
                End Set
            End Property

            Public Property TOOLBOXGROUP() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, WOFLST02Table).TOOLBOXGROUPColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, WOFLST02Table).TOOLBOXGROUPColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Looks up the WOFLST02ST01 rows whose REFPKEY equals this row's PKEY and returns the
            ''' one at rowIndex. If that index is missing, it returns Nothing, unless ensureRow is
            ''' True. In that case it appends rows until the index exists and returns the last one
            ''' added.
            ''' </summary>
            Default Overloads ReadOnly Property WOFLST02ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As WOFLST02ST01View.WOFLST02ST01Table.WOFLST02ST01Row
                Get
                    Dim childTable As WOFLST02ST01View.WOFLST02ST01Table = Me.GetSafeChildTableProperties("WOFLST02ST01")
                    ' The child rows come from the index on the child's REFPKEY column, using this
                    ' row's PKEY as the key. The order of this collection is the order rowIndex
                    ' counts in.
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    Dim result As WOFLST02ST01View.WOFLST02ST01Table.WOFLST02ST01Row
                    If rows.Count > rowIndex Then
                        result = DirectCast(rows(rowIndex), WOFLST02ST01View.WOFLST02ST01Table.WOFLST02ST01Row)
                    ElseIf ensureRow Then
                        'Get () initialize the last row, Indexer initialize all missing fields
                        Do
                            result = DirectCast(childTable.NewRow, WOFLST02ST01View.WOFLST02ST01Table.WOFLST02ST01Row)
                            ' The "N" format gives 32 hexadecimal digits without hyphens; this
                            ' replaces the key that InitRow assigned.
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' IDX takes the current count before the add, so the new rows continue
                            ' the numbering of the existing ones.
                            result.IDX = rows.Count
                            childTable.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' When ensureRow is False and rowIndex is past the end, nothing is created
                        ' and the caller gets Nothing.
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Returns the same REFPKEY-indexed set as the indexer, typed as WOFLST02ST01 rows; it
            ''' never creates rows, so it is empty when no child matches this PKEY.
            ''' </summary>
            ReadOnly Property WOFLST02ST01_Rows() As IEnumerable(Of WOFLST02ST01View.WOFLST02ST01Table.WOFLST02ST01Row)
                Get
                    Dim childTable As WOFLST02ST01View.WOFLST02ST01Table = Me.GetSafeChildTableProperties("WOFLST02ST01")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of WOFLST02ST01View.WOFLST02ST01Table.WOFLST02ST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Always returns a TOOLBOXICON row: when no child row has REFPKEY equal to this PKEY,
            ''' it creates one, keys it with a GUID, adds it, and returns it. When several exist,
            ''' only the first is used. Even reading this property can therefore add a row.
            ''' </summary>
            ReadOnly Property TOOLBOXICON_Row() As TOOLBOXICONTable.TOOLBOXICONRow
                Get
                    Dim childTable As TOOLBOXICONTable = Me.GetSafeChildTableProperties("TOOLBOXICON")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    Dim result As TOOLBOXICONTable.TOOLBOXICONRow
                    If rows.Count = 0 Then 'access the first row, add it if not exists
                        result = DirectCast(childTable.NewRow, TOOLBOXICONTable.TOOLBOXICONRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        childTable.AddRow(result)
                    Else
                        result = DirectCast(rows(0), TOOLBOXICONTable.TOOLBOXICONRow)
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Both the getter and the setter go through TOOLBOXICON_Row, so even reading
            ''' TOOLBOXICON adds an icon row when none exists.
            ''' </summary>
            Property TOOLBOXICON() As String
                Get
                    Return TOOLBOXICON_Row.VALUEDB
                End Get

                Set(value As String)
                    ' A With block evaluates TOOLBOXICON_Row once, so every member below acts on
                    ' the same child row, and at most one row is created.
                    With TOOLBOXICON_Row
                        ' The values are compared with the shared string helper first; when the
                        ' new value compares equal to VALUEDB, none of the three fields is
                        ' touched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            'Write the DB-Value also in the VALUE (Make Table serialized-savable without value conversion)
                            .VALUE = value
                            'VALUE1 is the serialized value also. We must have it empty (will be set after Save)
                            .VALUE1 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Read-only; it returns the icon row's VALUE. The TOOLBOXICON setter copies the same
            ''' value into VALUE, so right after a set this equals TOOLBOXICON. Like the other icon
            ''' accessors, reading it can add an icon row.
            ''' </summary>
            ReadOnly Property TOOLBOXICON_DESC() As String
                Get
                    Return TOOLBOXICON_Row.VALUE
                End Get
            End Property

        End Class


        '''
        ''' Columndefinitions for WOFLST02
        '''
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Each column field pairs a name with a default value: Nothing for String and Byte()
        ''' columns, 0 for most Int32 columns. Only PKEY is marked as the primary key. The name
        ''' strings are what Columns.Column and Me.Column look up.
        ''' </summary>
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        ''' <summary>
        ''' REFPKEY holds the key of the parent row in the WOFL table; the child tables use a column
        ''' of the same name to point back at this table's PKEY.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
        Public ReadOnly ACTIVITYIDColumn As New ModelColumn(Of String)("ACTIVITYID", Nothing)
        Public ReadOnly ACTIVITYDESCColumn As New ModelColumn(Of String)("ACTIVITYDESC", Nothing)
        Public ReadOnly ACTIVITYColumn As New ModelColumn(Of String)("ACTIVITY", Nothing)
        Public ReadOnly ISCOMPILEACTIVITYColumn As New ModelColumn(Of Int32)("ISCOMPILEACTIVITY", 0)
        Public ReadOnly ISCALLBYNAMEColumn As New ModelColumn(Of Int32)("ISCALLBYNAME", 0)
        Public ReadOnly CULTUREINFOColumn As New ModelColumn(Of String)("CULTUREINFO", Nothing)
        Public ReadOnly ACTIVITYCATEGORYColumn As New ModelColumn(Of Int32)("ACTIVITYCATEGORY", 0)
        Public ReadOnly RESULTTYPENAMEColumn As New ModelColumn(Of String)("RESULTTYPENAME", Nothing)
        Public ReadOnly PARTIALCLASSCONTENTColumn As New ModelColumn(Of String)("PARTIALCLASSCONTENT", Nothing)
        Public ReadOnly NORMALIZEDDOCUMENTColumn As New ModelColumn(Of Byte())("NORMALIZEDDOCUMENT", Nothing)
        Public ReadOnly ISREMOTEACTIVITYColumn As New ModelColumn(Of Int32)("ISREMOTEACTIVITY", 0)
        Public ReadOnly LONGDESCColumn As New ModelColumn(Of String)("LONGDESC", Nothing)
        Public ReadOnly INPUTPARADESCColumn As New ModelColumn(Of String)("INPUTPARADESC", Nothing)
        Public ReadOnly OUTPUTPARADESCColumn As New ModelColumn(Of String)("OUTPUTPARADESC", Nothing)
        ''' <summary>
        ''' This default of -1 is what TOOLBOXMODE returns for a row whose value was never set.
        ''' </summary>
        Public ReadOnly TOOLBOXMODEColumn As New ModelColumn(Of Int32)("TOOLBOXMODE", -1)
        Public ReadOnly TOOLBOXGROUPColumn As New ModelColumn(Of String)("TOOLBOXGROUP", Nothing)

    End Class


End Class
End Namespace
