' Description : Table Class BaseType _PAIN_PAINST01(PO)

Option Strict On
Option Explicit On

Imports System

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.ADRS

    Partial Public Class _PAIN_PAINST01View

        ''' <summary>
        ''' The _PAIN_PAINST01 table: twelve columns keyed by PKEY, created under a _PAIN_PAINTable,
        ''' with one child table, _PAIN_LINEFEED. Its rows reach the child's fields through
        ''' get-or-create accessors. CreateView chooses a _PAIN_PAINST01View constructor to match
        ''' the runtime type of the parent row it is given.
        ''' </summary>
        Public Class _PAIN_PAINST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            '''''''''' Spaltendeklaration

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Integer column. IDX and TARGETROWIDX are the only non-string columns in this table.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly TARGETTABLENAMEColumn As ModelColumn(Of String)
            Public ReadOnly TARGETCOLUMNNAMEColumn As ModelColumn(Of String)
            Public ReadOnly INSTRUCTIONColumn As ModelColumn(Of String)
            Public ReadOnly TARGETROWIDXColumn As ModelColumn(Of Integer)
            Public ReadOnly FEGRUIDColumn As ModelColumn(Of String)
            Public ReadOnly FIELDIDColumn As ModelColumn(Of String)
            ''''''''''''''''''''''''''
            ' Konstruktoren
            ''''''''''''''''''''''''''

            Protected Sub New()
                ' Used only by Clone. This path calls neither CreateChildTables nor
                ' CreateRelation, so the new instance gets no _PAIN_LINEFEED child or relation of
                ' its own here.
                MyBase.New("_PAIN_PAINST01")

                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                TARGETTABLENAMEColumn = New ModelColumn(Of String)("TARGETTABLENAME")
                TARGETCOLUMNNAMEColumn = New ModelColumn(Of String)("TARGETCOLUMNNAME")
                INSTRUCTIONColumn = New ModelColumn(Of String)("INSTRUCTION")
                TARGETROWIDXColumn = New ModelColumn(Of Integer)("TARGETROWIDX")
                FEGRUIDColumn = New ModelColumn(Of String)("FEGRUID")
                FIELDIDColumn = New ModelColumn(Of String)("FIELDID")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parented constructor follows a strict order: columns, then the child table, then
            ''' the relation, then InitClass. The relation looks up PKEY in this table's columns and
            ''' REFPKEY in the child table by name, so both must exist before CreateRelation runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As _PAIN_PAINView._PAIN_PAINTable)
                MyBase.New("_PAIN_PAINST01", parentTable)

                ' Mirrors the column setup of the protected constructor. Both lists must change
                ' together.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                TARGETTABLENAMEColumn = New ModelColumn(Of String)("TARGETTABLENAME")
                TARGETCOLUMNNAMEColumn = New ModelColumn(Of String)("TARGETCOLUMNNAME")
                INSTRUCTIONColumn = New ModelColumn(Of String)("INSTRUCTION")
                TARGETROWIDXColumn = New ModelColumn(Of Integer)("TARGETROWIDX")
                FEGRUIDColumn = New ModelColumn(Of String)("FEGRUID")
                FIELDIDColumn = New ModelColumn(Of String)("FIELDID")

                AddColumns()
                ' An override of CreateChildTables runs here, during this constructor. A derived
                ' class's override therefore executes before the derived constructor body.
                CreateChildTables()

                ' Links this table's PKEY to the child's REFPKEY under the name
                ' "PAINST01_LINEFEED". The final True goes to the base unchanged.
                CreateRelation("PAINST01_LINEFEED", Columns.Column("PKEY"), Column("_PAIN_LINEFEED", "REFPKEY"), True)

                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built from the parentless constructor and handed to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _PAIN_PAINST01Table)
            End Function

            ''' <summary>
            ''' Adds columns to _PAIN_PAINST01Table
            ''' </summary>
            Protected Sub AddColumns()
                ' This order fixes the column order of the table.
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.USERDATZUIDBERColumn)
                Columns.Add(Me.USERDATAENIDBERColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.REFPKEYMAINColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.TARGETTABLENAMEColumn)
                Columns.Add(Me.TARGETCOLUMNNAMEColumn)
                Columns.Add(Me.INSTRUCTIONColumn)
                Columns.Add(Me.TARGETROWIDXColumn)
                Columns.Add(Me.FEGRUIDColumn)
                Columns.Add(Me.FIELDIDColumn)
            End Sub

            ''' <summary>
            ''' Creates any child tables for _PAIN_PAINST01Table
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The local variable is never used. Passing Me to the child's constructor is the
                ' only link back to this table.
                Dim linefeedTable As _PAIN_LINEFEEDTable = New _PAIN_LINEFEEDTable(Me)

            End Sub

            ''' <summary>
            ''' Create the view associated with this table
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' A missing parent row gives a view over the whole table. Otherwise, a row view or
                ' a table row from _PAIN_PAINView, or from this view type itself, selects the
                ' matching constructor together with parentRelation. For example, a
                ' _PAIN_PAINST01Row reaches the fourth branch.
                If parentRow Is Nothing Then
                    Return New _PAIN_PAINST01View(Me)

                ElseIf TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINRowView Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINView._PAIN_PAINRowView), parentRelation)

                ElseIf TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow), parentRelation)

                ElseIf TypeOf parentRow Is _PAIN_PAINST01View._PAIN_PAINST01RowView Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINST01View._PAIN_PAINST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row), parentRelation)

                End If

                ' Parent rows of any other type fall through to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Seeds the key column with the row's RowIdentifier, so each row from NewRow starts
            ''' with a key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Create a new table row
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _PAIN_PAINST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_PAIN_PAINST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    ' Reports BaseType, whereas the child _PAIN_LINEFEEDTable reports FieldType.
                    Return PatConstants.enumTableKind.BaseType
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Its properties cast _container to _PAIN_PAINST01Table, and a row held by
            ''' any other table type throws InvalidCastException.
            ''' </summary>
            Public Class _PAIN_PAINST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _PAIN_PAINST01Table)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Get or Set value of PKEY
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of USERDATZUIDBER
                ''' </summary>
                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of USERDATAENIDBER
                ''' </summary>
                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of REFPKEY
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of REFPKEYMAIN
                ''' </summary>
                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of IDX
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, _PAIN_PAINST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, _PAIN_PAINST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of TARGETTABLENAME
                ''' </summary>
                Public Property TARGETTABLENAME As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).TARGETTABLENAMEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).TARGETTABLENAMEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of TARGETCOLUMNNAME
                ''' </summary>
                Public Property TARGETCOLUMNNAME As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).TARGETCOLUMNNAMEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).TARGETCOLUMNNAMEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of INSTRUCTION
                ''' </summary>
                Public Property INSTRUCTION As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).INSTRUCTIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).INSTRUCTIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of TARGETROWIDX
                ''' </summary>
                Public Property TARGETROWIDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, _PAIN_PAINST01Table).TARGETROWIDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, _PAIN_PAINST01Table).TARGETROWIDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of FEGRUID
                ''' </summary>
                Public Property FEGRUID As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).FEGRUIDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).FEGRUIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get or Set value of FIELDID
                ''' </summary>
                Public Property FIELDID As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01Table).FIELDIDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01Table).FIELDIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A get-or-create accessor. It looks up child rows whose REFPKEY equals this row's
                ''' PKEY and returns the first one; if there are none, it creates one, links it and
                ''' adds it. Reading it can therefore add a row to the child table. If PKEY is
                ''' changed after a child exists, the lookup uses the new key, finds nothing and
                ''' creates another child.
                ''' </summary>
                Public ReadOnly Property _PAIN_LINEFEED_Row() As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow
                    Get
                        ' Define a local child-table variable and call GetSafeChildTableProperties to return child-table. This is needed for safety for shared rows/tables.
                        Dim childTable As _PAIN_LINEFEEDTable = DirectCast(GetSafeChildTableProperties("_PAIN_LINEFEED"), _PAIN_LINEFEEDTable)

                        ' Use the "Index" to get a specific index of a child row as related to this table's PK.
                        Dim selectRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

                        ' Extra matching rows, if any, are ignored. Only Item(0) is returned
                        ' below.
                        If selectRows.Count = 0 Then
                            ' An instance of the child row table does not exist so create a new row instance and initialize it based on this row instance
                            Dim newRow As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow = CType(childTable.NewRow, _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow)
                            ' The "N" format gives 32 hex digits without hyphens. It replaces the
                            ' RowIdentifier that InitRow stored in the key.
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY is what ties the new row to this parent under the
                            ' PAINST01_LINEFEED relation.
                            newRow.REFPKEY = Me.PKEY
                            ' Adds the new row to the child table before returning it, so the
                            ' first read of this accessor changes the child table.
                            childTable.AddRow(newRow)
                            Return newRow
                        End If

                        ' Return the child-table record based on the PK
                        Return CType(selectRows.Item(0), _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow)
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child row's VALUEDB and creates the child row first if
                ''' none exists. The setter writes only when Compare.String finds the value
                ''' different. For example, with VALUEDB "X", setting "Y" makes both VALUEDB and
                ''' VALUE "Y", and then setting "Y" again writes nothing.
                ''' </summary>
                Public Property _PAIN_LINEFEED() As String
                    Get
                        Return _PAIN_LINEFEED_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Fetches the child row once, so that both writes hit the same row and any
                        ' creation happens only one time.
                        Dim childRow As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow = _PAIN_LINEFEED_Row
                        If Compare.String(childRow.VALUEDB, value) = False Then
                            childRow.VALUEDB = value
                            ' VALUE is overwritten only on this path. If VALUE was changed
                            ' elsewhere while VALUEDB stayed equal to the new value, VALUE keeps
                            ' that other value.
                            childRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE, not VALUEDB. Like the getter above, it creates
                ''' the child row if none exists.
                ''' </summary>
                Public ReadOnly Property _PAIN_LINEFEED_DESC() As String
                    Get
                        Return _PAIN_LINEFEED_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

    End Class

End Namespace
