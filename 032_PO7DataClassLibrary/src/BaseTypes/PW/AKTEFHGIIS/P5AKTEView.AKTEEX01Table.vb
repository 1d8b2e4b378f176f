' Models the AKTEEX01 table of P5AKTEView with typed ModelColumn fields, a typed row class, and
' four child tables that are linked to it through PKEY. When built with a parent P5AKTETable, it
' assigns its nineteen columns, adds them, creates the child tables and then ties each child's
' REFPKEY to its own PKEY through CreateRelation, in that order. The parameterless constructor,
' which Clone uses, skips the child tables and relations. NewRow stamps each new row's identifier
' into the primary key, and AKTEEX01Row reads and writes cells through the column fields of its
' owning table. From a row, three child tables are reached through get-or-create accessors, and
' wrapper properties keep each child's VALUEDB and VALUE in step.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports PatConstants
Imports ObroFen.Common
Namespace BaseTypes.PW.AKTEFHGIIS
	Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class AKTEEX01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Initializes a new instance of the AKTEEX01Table class
            ''' </summary>
            Protected Sub New()
                ' Without a parent table this constructor builds only the column set: it creates
                ' no child tables and no relations, which is the form of table that Clone
                ' produces.
                MyBase.New("AKTEEX01")
                ' Each column is created with its column name and a Nothing second argument; the
                ' generic argument fixes the cell type that the row properties read and write.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the only column flagged as primary key; the child relations below join
                ' on it, and the child-row accessors search for its value in REFPKEY.
                PKEYColumn.IsPKey = True
                APNAMEColumn = New ModelColumn(Of String)("APNAME", Nothing)
                APTELColumn = New ModelColumn(Of String)("APTEL", Nothing)
                APEMAILColumn = New ModelColumn(Of String)("APEMAIL", Nothing)
                APBEMColumn = New ModelColumn(Of String)("APBEM", Nothing)
                TECHNOColumn = New ModelColumn(Of String)("TECHNO", Nothing)
                DESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION", Nothing)
                ' WEIGHT and FACTOR are Integer and VALUE is Double; every other column of this
                ' table holds a String.
                WEIGHTColumn = New ModelColumn(Of Integer)("WEIGHT", Nothing)
                FACTORColumn = New ModelColumn(Of Integer)("FACTOR", Nothing)
                VALUEColumn = New ModelColumn(Of Double)("VALUE", Nothing)
                INTNRColumn = New ModelColumn(Of String)("INTNR", Nothing)
                FACHGColumn = New ModelColumn(Of String)("FACHG", Nothing)
                ABLGColumn = New ModelColumn(Of String)("ABLG", Nothing)
                BEMColumn = New ModelColumn(Of String)("BEM", Nothing)
                LIPROColumn = New ModelColumn(Of String)("LIPRO", Nothing)
                INHRIGHTSColumn = New ModelColumn(Of String)("INHRIGHTS", Nothing)
                VTRGINFColumn = New ModelColumn(Of String)("VTRGINF", Nothing)
                LIZBEMColumn = New ModelColumn(Of String)("LIZBEM", Nothing)
                FEGRUBERColumn = New ModelColumn(Of String)("FEGRUBER", Nothing)
                ' AddColumns reads the column fields, so it runs only after all nineteen are
                ' assigned; InitClass is called last.
                Me.AddColumns()
                Me.InitClass()
            End Sub 'New

            ''' <summary>
            ''' Initializes a new instance of the AKTEEX01Table class
            ''' </summary>
            ''' <param name="parentTable" type="P5AKTEView.P5AKTETable">
            '''    <para>
            '''    The parent table
            '''    </para>
            ''' </param>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                ' With a parent P5AKTETable, the table is built as that parent's child, and in
                ' addition it gets its own child tables and relations below.
                MyBase.New("AKTEEX01", parentTable)
                ' This column list repeats the parameterless constructor's list; a column added or
                ' retyped in one must be changed in the other, or tables from Clone will not match
                ' tables built here.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                APNAMEColumn = New ModelColumn(Of String)("APNAME", Nothing)
                APTELColumn = New ModelColumn(Of String)("APTEL", Nothing)
                APEMAILColumn = New ModelColumn(Of String)("APEMAIL", Nothing)
                APBEMColumn = New ModelColumn(Of String)("APBEM", Nothing)
                TECHNOColumn = New ModelColumn(Of String)("TECHNO", Nothing)
                DESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION", Nothing)
                WEIGHTColumn = New ModelColumn(Of Integer)("WEIGHT", Nothing)
                FACTORColumn = New ModelColumn(Of Integer)("FACTOR", Nothing)
                VALUEColumn = New ModelColumn(Of Double)("VALUE", Nothing)
                INTNRColumn = New ModelColumn(Of String)("INTNR", Nothing)
                FACHGColumn = New ModelColumn(Of String)("FACHG", Nothing)
                ABLGColumn = New ModelColumn(Of String)("ABLG", Nothing)
                BEMColumn = New ModelColumn(Of String)("BEM", Nothing)
                LIPROColumn = New ModelColumn(Of String)("LIPRO", Nothing)
                INHRIGHTSColumn = New ModelColumn(Of String)("INHRIGHTS", Nothing)
                VTRGINFColumn = New ModelColumn(Of String)("VTRGINF", Nothing)
                LIZBEMColumn = New ModelColumn(Of String)("LIZBEM", Nothing)
                FEGRUBERColumn = New ModelColumn(Of String)("FEGRUBER", Nothing)
                Me.AddColumns()
                ' CreateRelation below looks up each child's REFPKEY column by table name through
                ' Me.Column, so the child tables are created before any relation is made.
                Me.CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY, so for a row with
                ' PKEY "A1", the related child rows are those whose REFPKEY is "A1". Relation
                ' names follow the PARENT_CHILD pattern.
                Me.CreateRelation("AKTEEX01_AKTEEX01ST01", Me.Columns.Column("PKEY"), Me.Column("AKTEEX01ST01", "REFPKEY"), True)
                Me.CreateRelation("AKTEEX01_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                Me.CreateRelation("AKTEEX01_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                Me.CreateRelation("AKTEEX01_FEGRUCAPTIONIDBER", Me.Columns.Column("PKEY"), Me.Column("FEGRUCAPTIONIDBER", "REFPKEY"), True)
                ' InitClass runs after the relations, as the last step of this constructor, just
                ' as in the parameterless one.
                Me.InitClass()
            End Sub 'New

            ''' <summary>
            ''' Creates a new instance of the AKTEEX01Table class
            ''' </summary>
            ''' <returns>
            ''' The created table
            ''' </returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor, so it has the same columns
                ' but none of the child tables or relations; only expressions and extended
                ' properties are copied across here.
                Dim result As ObroFen.Data.ModelTable = New P5AKTEView.AKTEEX01Table()
                MyBase.Expressions.CopyTo(result.Expressions)
                ' ExtendedProperties of the result is reached through its ModelRowContainer type,
                ' and the copies go into that container.
                MyBase.ExtendedProperties.CopyTo(CType(result, ModelRowContainer).ExtendedProperties)
                Return result
            End Function 'Clone


            ''' <summary>
            ''' Adds the needed columns to the columns container
            ''' </summary>
            Protected Sub AddColumns()
                ' Columns are added in this order, so PKEY comes first and FEGRUBER last in the
                ' Columns container.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.APNAMEColumn)
                Me.Columns.Add(Me.APTELColumn)
                Me.Columns.Add(Me.APEMAILColumn)
                Me.Columns.Add(Me.APBEMColumn)
                Me.Columns.Add(Me.TECHNOColumn)
                Me.Columns.Add(Me.DESCRIPTIONColumn)
                Me.Columns.Add(Me.WEIGHTColumn)
                Me.Columns.Add(Me.FACTORColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.INTNRColumn)
                Me.Columns.Add(Me.FACHGColumn)
                Me.Columns.Add(Me.ABLGColumn)
                Me.Columns.Add(Me.BEMColumn)
                Me.Columns.Add(Me.LIPROColumn)
                Me.Columns.Add(Me.INHRIGHTSColumn)
                Me.Columns.Add(Me.VTRGINFColumn)
                Me.Columns.Add(Me.LIZBEMColumn)
                Me.Columns.Add(Me.FEGRUBERColumn)

            End Sub 'AddColumns
            ''' <summary>
            ''' Creates the child tables
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table is built with Me as its parent; the locals are not used again,
                ' and later code reaches the children by name through CreateRelation and
                ' GetSafeChildTableProperties.
                Dim akteEx01St01 As New P5AKTEView.AKTEEX01ST01Table(Me)
                Dim userDatZu As New P5AKTEView.USERDATZUIDBERTable(Me)
                Dim userDatAen As New P5AKTEView.USERDATAENIDBERTable(Me)
                Dim fegruCaption As New P5AKTEView.FEGRUCAPTIONIDBERTable(Me)
            End Sub 'CreateChildTables

            ''' <summary>
            ''' Sets the primary key of the given row
            ''' </summary>
            ''' <returns>
            ''' The initialized row
            ''' </returns>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The row's RowIdentifier becomes its primary-key value, so a row from NewRow
                ' already carries a key before it is returned.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow

            ''' <summary>
            ''' Creates a new instance of the ModelRow class
            ''' </summary>
            ''' <returns>
            ''' The new instance
            ''' </returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' Every new row is an AKTEEX01Row bound to this table and passes through InitRow
                ' before it is returned; NewRow itself does not call AddRow.
                Return Me.InitRow(New P5AKTEView.AKTEEX01Table.AKTEEX01Row(Me))
            End Function 'NewRow

            ''' <summary>
            ''' Gets the type of this table's rows
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Reports AKTEEX01Row as the row type, which is the class that NewRow
                    ' instantiates.
                    Return GetType(P5AKTEView.AKTEEX01Table.AKTEEX01Row)
                End Get
            End Property 'RowType

            ''' <summary>
            ''' returns the table kind
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' The table reports the View member of enumTableKind as its kind.
                    Return enumTableKind.View
                End Get
            End Property 'TableKind


            ''' <summary>
            ''' Typed row for AKTEEX01Table: the plain properties map one to one onto the table's
            ''' columns, and the _Row properties reach related child rows.
            ''' </summary>
            Public Class AKTEEX01Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As P5AKTEView.AKTEEX01Table)
                    ' The owning table is handed to the base row, and every property below casts
                    ' _container back to AKTEEX01Table, so the row must belong to a table of that
                    ' type.
                    MyBase.New(table)
                End Sub 'New
                Public Property PKEY() As String
                    Get
                        ' Get and Set go through the owning table's column field rather than a
                        ' column name, with an Of String argument that matches the type the column
                        ' was created with.
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Writing PKEY changes the value that the child-row accessors search
                        ' REFPKEY for, and the value they give a newly created child's REFPKEY.
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).PKEYColumn, value)
                    End Set
                End Property

                Public Property APNAME() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).APNAMEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).APNAMEColumn, value)
                    End Set
                End Property

                Public Property APTEL() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).APTELColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).APTELColumn, value)
                    End Set
                End Property

                Public Property APEMAIL() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).APEMAILColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).APEMAILColumn, value)
                    End Set
                End Property

                Public Property APBEM() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).APBEMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).APBEMColumn, value)
                    End Set
                End Property

                Public Property TECHNO() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).TECHNOColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).TECHNOColumn, value)
                    End Set
                End Property

                Public Property DESCRIPTION() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).DESCRIPTIONColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).DESCRIPTIONColumn, value)
                    End Set
                End Property

                Public Property WEIGHT() As Integer
                    Get
                        ' This is an Integer cell, read and written with Of Integer to match how
                        ' WEIGHTColumn was created.
                        Return Me.Get(Of Integer)((CType(_container, P5AKTEView.AKTEEX01Table)).WEIGHTColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)((CType(_container, P5AKTEView.AKTEEX01Table)).WEIGHTColumn, value)
                    End Set
                End Property

                Public Property FACTOR() As Integer
                    Get
                        Return Me.Get(Of Integer)((CType(_container, P5AKTEView.AKTEEX01Table)).FACTORColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)((CType(_container, P5AKTEView.AKTEEX01Table)).FACTORColumn, value)
                    End Set
                End Property

                Public Property VALUE() As Double
                    Get
                        ' This is a Double cell; every other numeric column of this table is
                        ' Integer.
                        Return Me.Get(Of Double)((CType(_container, P5AKTEView.AKTEEX01Table)).VALUEColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)((CType(_container, P5AKTEView.AKTEEX01Table)).VALUEColumn, value)
                    End Set
                End Property

                Public Property INTNR() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).INTNRColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).INTNRColumn, value)
                    End Set
                End Property

                Public Property FACHG() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).FACHGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).FACHGColumn, value)
                    End Set
                End Property

                Public Property ABLG() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).ABLGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).ABLGColumn, value)
                    End Set
                End Property

                Public Property BEM() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).BEMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).BEMColumn, value)
                    End Set
                End Property

                Public Property LIPRO() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).LIPROColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).LIPROColumn, value)
                    End Set
                End Property

                Public Property INHRIGHTS() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).INHRIGHTSColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).INHRIGHTSColumn, value)
                    End Set
                End Property

                Public Property VTRGINF() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).VTRGINFColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).VTRGINFColumn, value)
                    End Set
                End Property

                Public Property LIZBEM() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).LIZBEMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).LIZBEMColumn, value)
                    End Set
                End Property

                Public Property FEGRUBER() As String
                    Get
                        Return Me.Get(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).FEGRUBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)((CType(_container, P5AKTEView.AKTEEX01Table)).FEGRUBERColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Get-or-create accessor: it finds the USERDATZUIDBER row whose REFPKEY equals
                ''' this row's PKEY and adds one when there is none, so merely reading this property
                ''' can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As P5AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim childTable As P5AKTEView.USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), P5AKTEView.USERDATZUIDBERTable)
                        Dim result As P5AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow

                        ' The child table's index on REFPKEY returns the rows carrying this row's
                        ' key; for example, PKEY "A1" yields every child row whose REFPKEY is
                        ' "A1".
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), ObroFen.Data.Collections.ModelRowCollection)

                        ' With one or more matches only the first is used; any further rows with
                        ' the same REFPKEY are ignored here.
                        If rows.Count <> 0 Then
                            result = CType(rows.Item(0), P5AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = CType(childTable.NewRow(), P5AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' The new child row gets a fresh key: Guid format "N" gives 32 hex
                            ' digits with no hyphens or braces.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY links the child to this row and is set before AddRow, so the
                            ' row is already linked when it is added.
                            result.REFPKEY = Me.PKEY
                            childTable.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reading Author goes through USERDATZUIDBER_Row, so it may add an empty child
                ''' row; the value returned is that child's VALUEDB.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim datRow As P5AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        ' Both columns are written only when Compare.String reports the current
                        ' VALUEDB and the new value as different; an equal value leaves the child
                        ' row untouched.
                        If Not (Compare.String(datRow.VALUEDB, value)) Then
                            datRow.VALUEDB = value
                            ' VALUE receives the same text as VALUEDB, so Author_DESC afterwards
                            ' returns the value last set here.
                            datRow.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property Author_DESC() As String
                    Get
                        ' Value is the same member as VALUE in the setter, because Visual Basic
                        ' names are case-insensitive; like Author, this read can add a child row.
                        Return Me.USERDATZUIDBER_Row.Value
                    End Get
                End Property

                ''' <summary>
                ''' Uses the same get-or-create lookup as USERDATZUIDBER_Row, this time against the
                ''' USERDATAENIDBER child table.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As P5AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim childTable As P5AKTEView.USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), P5AKTEView.USERDATAENIDBERTable)
                        Dim result As P5AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow

                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), ObroFen.Data.Collections.ModelRowCollection)

                        If rows.Count <> 0 Then
                            result = CType(rows.Item(0), P5AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            result = CType(childTable.NewRow(), P5AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' Only the branch with no match calls AddRow; a row that is found is
                            ' returned as it is.
                            childTable.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy reads and writes VALUEDB of the USERDATAENIDBER child row, and
                ''' creates that row on first access when none exists.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim datRow As P5AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        If Not (Compare.String(datRow.VALUEDB, value)) Then
                            datRow.VALUEDB = value
                            ' VALUE mirrors VALUEDB, and it is the column LastModifiedBy_DESC
                            ' reads back.
                            datRow.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.Value
                    End Get
                End Property

                ''' <summary>
                ''' Uses the same get-or-create lookup, this time against FEGRUCAPTIONIDBER, the
                ''' child table whose columns are declared further below.
                ''' </summary>
                Public ReadOnly Property FEGRUCAPTIONIDBER_Row() As P5AKTEView.FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow
                    Get
                        Dim childTable As P5AKTEView.FEGRUCAPTIONIDBERTable = CType(Me.GetSafeChildTableProperties("FEGRUCAPTIONIDBER"), P5AKTEView.FEGRUCAPTIONIDBERTable)
                        Dim result As P5AKTEView.FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow

                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), ObroFen.Data.Collections.ModelRowCollection)

                        If rows.Count <> 0 Then
                            result = CType(rows.Item(0), P5AKTEView.FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow)
                        Else
                            result = CType(childTable.NewRow(), P5AKTEView.FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            childTable.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Named after the child table rather than after a role, unlike Author and
                ''' LastModifiedBy, but it works the same way: the value lives in VALUEDB and a copy
                ''' in VALUE.
                ''' </summary>
                Public Property FEGRUCAPTIONIDBER() As String
                    Get
                        Return Me.FEGRUCAPTIONIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim datRow As P5AKTEView.FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow = Me.FEGRUCAPTIONIDBER_Row
                        If Not (Compare.String(datRow.VALUEDB, value)) Then
                            datRow.VALUEDB = value
                            datRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE column of the FEGRUCAPTIONIDBER child row, which is the copy
                ''' the setter keeps in step with VALUEDB.
                ''' </summary>
                Public ReadOnly Property FEGRUCAPTIONIDBER_DESC() As String
                    Get
                        Return Me.FEGRUCAPTIONIDBER_Row.Value
                    End Get
                End Property
            End Class 'AKTEEX01Row

        End Class 'AKTEEX01Table


        Partial Public Class FEGRUCAPTIONIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so only the constructors below can assign them, and
            ''' each of them assigns all thirteen.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the parent AKTEEX01 row; AKTEEX01Table relates its PKEY to
            ''' this column and looks up a row's child through an index on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB and VALUE are the two columns that the parent row's FEGRUCAPTIONIDBER setter
            ''' writes together.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Initializes a new instance of the FEGRUCAPTIONIDBERTable class
            ''' </summary>
            Protected Sub New()
                ' This parameterless form is the one Clone uses, and it builds the same thirteen
                ' columns as the parent-table constructor.
                MyBase.New("FEGRUCAPTIONIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the primary key, and the parent row's accessor sets it to a new Guid
                ' string whenever it creates a row here.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column; all the others hold String.
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub 'New

            ''' <summary>
            ''' Initializes a new instance of the FEGRUCAPTIONIDBERTable class
            ''' </summary>
            ''' <param name="parentTable" type="P5AKTEView.AKTEEX01Table">
            '''    <para>
            '''    The parent table
            '''    </para>
            ''' </param>
            Public Sub New(ByVal parentTable As P5AKTEView.AKTEEX01Table)
                ' Built with its AKTEEX01Table parent, as CreateChildTables does; the column list
                ' must stay identical to the parameterless constructor's list.
                MyBase.New("FEGRUCAPTIONIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Columns are added only after every ReadOnly field is assigned, and then
                ' InitClass runs.
                Me.AddColumns()
                Me.InitClass()
            End Sub 'New

            ''' <summary>
            ''' Creates a new instance of the FEGRUCAPTIONIDBERTable class
            ''' </summary>
            ''' <returns>
            ''' The created table
            ''' </returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone has this table's columns and copies of its expressions and extended
                ' properties, but no parent table is passed to it.
                Dim result As ObroFen.Data.ModelTable = New P5AKTEView.FEGRUCAPTIONIDBERTable()
                MyBase.Expressions.CopyTo(result.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(result, ModelRowContainer).ExtendedProperties)
                Return result
            End Function 'Clone

        End Class 'FEGRUCAPTIONIDBERTable

    End Class 'P5AKTEView
End Namespace 'PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS
