' Defines a two-layer data model for GROUP_BER entries. GROUP_BERTable stores rows with eight
' columns, and GROUP_BERView exposes five of them under GROUP_BER_-prefixed names. CreateColumns
' finds the table registered under "GROUP_BER" and wraps each of its VALUE columns in a view
' column. Rows start in the table's NewRow, which stamps the primary key from the row identifier,
' and reach the view's NewRow, which wraps them in GROUP_BERRowView. When a table is asked for a
' view through CreateView, it picks the view constructor that matches the parent row's type, so
' GROUP_BER data can hang off a VZDF row or off another GROUP_BER row.
Imports PO7DataClassLibrary.BaseTypes.PO.VZDF
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports System.ComponentModel
Imports StringHlp
Imports ETWLogging

Namespace BaseTypes.PO.VZDF

    ''' <summary>
    ''' The column fields stay Nothing until CreateColumns runs, and the properties below return
    ''' them as they are, so they only hold columns after that call.
    ''' </summary>
    Public Class GROUP_BERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each field wraps the matching VALUE* column of GROUP_BERTable. PKEY, REFPKEY and IDX
        ''' have no counterpart here, so the view's own columns give no access to them.
        ''' </summary>
        Protected _GROUP_BER_VALUEColumn As ModelColumn(Of String, String)
        Protected _GROUP_BER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GROUP_BER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GROUP_BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GROUP_BER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view over a whole table, which CreateView picks when it has no parent row. Every
        ''' constructor passes the same view name, "VZDF_GROUP_BER".
        ''' </summary>
        Public Sub New(ByVal mt As GROUP_BERTable)
            MyBase.New("VZDF_GROUP_BER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors cover the VZDF row view, the raw VZDF row, and a
        ''' GROUP_BER row view or raw row. This lets GROUP_BER rows nest under other GROUP_BER rows,
        ''' and relation carries the link from the parent.
        ''' </summary>
        Public Sub New(parentRow As VZDFView.VZDFRowView, relation As ModelRelation)
            MyBase.New("VZDF_GROUP_BER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As VZDFView.VZDFTable.VZDFRow, relation As ModelRelation)
            MyBase.New("VZDF_GROUP_BER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As GROUP_BERRowView, relation As ModelRelation)
            MyBase.New("VZDF_GROUP_BER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As GROUP_BERTable.GROUP_BERRow, relation As ModelRelation)
            MyBase.New("VZDF_GROUP_BER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The key "GROUP_BER" matches the name GROUP_BERTable passes to its base constructor.
            ' The CType throws InvalidCastException if the entry under that key is a different
            ' table type.
            Dim mt = CType(_tables("GROUP_BER"), GROUP_BERTable)
            ' Each view column pairs a view-level name with the table column it reads, so
            ' GROUP_BER_VALUE reads and writes VALUE. The field must be set here before
            ' GROUP_BERRowView uses it through the property.
            _GROUP_BER_VALUEColumn = New ModelColumn(Of String, String)("GROUP_BER_VALUE", _
                    mt.VALUEColumn)
            Columns.Add(_GROUP_BER_VALUEColumn)
            _GROUP_BER_VALUEFICColumn = New ModelColumn(Of String, String)("GROUP_BER_VALUEFIC", _
                    mt.VALUEFICColumn)
            Columns.Add(_GROUP_BER_VALUEFICColumn)
            _GROUP_BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GROUP_BER_VALUEQMODE", _
                    mt.VALUEQMODEColumn)
            Columns.Add(_GROUP_BER_VALUEQMODEColumn)
            _GROUP_BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GROUP_BER_VALUEINFOCONDPARAM", _
                    mt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_GROUP_BER_VALUEINFOCONDPARAMColumn)
            _GROUP_BER_VALUEDBColumn = New ModelColumn(Of String, String)("GROUP_BER_VALUEDB", _
                    mt.VALUEDBColumn)
            Columns.Add(_GROUP_BER_VALUEDBColumn)
        End Sub

        ''' <summary> Short cut to the data column of the referenced table.</summary>
        Public ReadOnly Property GROUP_BER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _GROUP_BER_VALUEColumn
            End Get
        End Property

        ''' <summary> Short cut to the data column of the referenced table.</summary>
        Public ReadOnly Property GROUP_BER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _GROUP_BER_VALUEFICColumn
            End Get
        End Property

        ''' <summary> Short cut to the data column of the referenced table.</summary>
        Public ReadOnly Property GROUP_BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _GROUP_BER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary> Short cut to the data column of the referenced table.</summary>
        Public ReadOnly Property GROUP_BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _GROUP_BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary> Short cut to the data column of the referenced table.</summary>
        Public ReadOnly Property GROUP_BER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _GROUP_BER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Receives rows of the underlying table. The CType throws InvalidCastException if innerRow
        ''' is not a GROUP_BERRow, so only rows from a GROUP_BERTable can be wrapped.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New GROUP_BERRowView(Me, CType(innerRow, GROUP_BERTable.GROUP_BERRow))
        End Function

        ''' <summary>
        ''' Reports GROUP_BERRowView, the same type that NewRow creates, so the reported row type
        ''' and the rows actually built stay in step.
        ''' </summary>
        Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(GROUP_BERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds rows with a primary key, a reference key, an integer index and five VALUE strings,
        ''' and reports its TableKind as View.
        ''' </summary>
        Public Class GROUP_BERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' In Visual Basic, field initializers run after MyBase.New and before the rest of the
            ''' constructor body, so these columns already exist when AddColumns adds them. PKEY is
            ''' the only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                    New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary> Creates a table </summary>
            Protected Sub New()
                MyBase.New("GROUP_BER")
                ' AddColumns runs before InitClass, so InitClass finds all eight columns already
                ' in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a table tied to a parent VZDF table. The protected parameterless constructor
            ''' above takes no parent and is the one Clone uses.
            ''' </summary>
            Public Sub New(parentTable As VZDFView.VZDFTable)
                MyBase.New("GROUP_BER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new table comes from the protected constructor, so it starts with all eight
                ' columns and no parent table before InitClone receives it.
                Return InitClone(New GROUP_BERTable())
            End Function

            ''' <summary>
            ''' The order of the calls sets the column order: PKEY, REFPKEY and IDX first, then the
            ''' five VALUE columns in declaration order.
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

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The checks run in order. No parent row gives the root view over this table. A
                ' VZDF or GROUP_BER parent, whether a row view or a raw row, gets the matching
                ' constructor with the relation passed through. Any other row type is left to the
                ' base class.
                If parentRow Is Nothing Then
                    Return New GROUP_BERView(Me)
                ElseIf TypeOf parentRow Is VZDFView.VZDFRowView Then
                    Return New GROUP_BERView(DirectCast(parentRow, VZDFView.VZDFRowView), parentRelation)
                ElseIf TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then
                    Return New GROUP_BERView(DirectCast(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
                ElseIf TypeOf parentRow Is GROUP_BERRowView Then
                    Return New GROUP_BERView(DirectCast(parentRow, GROUP_BERRowView), parentRelation)
                ElseIf TypeOf parentRow Is GROUP_BERTable.GROUP_BERRow Then
                    Return New GROUP_BERView(DirectCast(parentRow, GROUP_BERTable.GROUP_BERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the row's identifier into the primary key column before the row is
                ' returned. Every row made through NewRow therefore has a key as soon as the
                ' caller gets it. PKEYColumn is the column flagged IsPKey in this table.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is built against this table, so its typed properties can cast
                ' _container back to GROUP_BERTable.
                Return InitRow(New GROUP_BERRow(Me))
            End Function

            Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(GROUP_BERRow)
                End Get
            End Property

            Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors over the table's columns. Each accessor casts _container to
            ''' GROUP_BERTable, so the row must belong to such a table or the access throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class GROUP_BERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GROUP_BERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GROUP_BERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        ' Assigning PKEY overwrites the key that InitRow copied from the row
                        ' identifier.
                        Me.Set(Of String)(CType(_container, GROUP_BERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GROUP_BERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(_container, GROUP_BERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        ' IDX is the only integer column. Its column was created with 0, where the
                        ' string columns were created with Nothing.
                        Return Me.Get(Of Integer)(CType(_container, GROUP_BERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(CType(_container, GROUP_BERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GROUP_BERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(CType(_container, GROUP_BERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GROUP_BERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(_container, GROUP_BERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GROUP_BERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(_container, GROUP_BERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GROUP_BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(_container, GROUP_BERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GROUP_BERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(_container, GROUP_BERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class GROUP_BERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName sets the label bound UI shows, and it can differ from the property name.
            ''' GROUP_BER_VALUE shows as GROUP_BER_DESC and GROUP_BER_VALUEDB shows as GROUP_BER,
            ''' while the other three show their table column names without the prefix.
            ''' </summary>
            <DisplayName("GROUP_BER_DESC")>
            Public Property GROUP_BER_VALUE() As String
                Get
                    ' Reads through the view column built in CreateColumns, which wraps the
                    ' table's VALUE column. _container must be a GROUP_BERView or the cast throws
                    ' InvalidCastException.
                    Return Me.Get(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    ' Writes go through the same view column as the getter, so a value set here
                    ' appears in the VALUE column that GROUP_BERRow.VALUE reads.
                    Me.Set(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property GROUP_BER_VALUEFIC() As String
                Get
                    ' Reaches VALUEFIC of the underlying table through the view column created
                    ' second in CreateColumns.
                    Return Me.Get(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property GROUP_BER_VALUEQMODE() As String
                Get
                    ' Reaches VALUEQMODE of the underlying table through its view column. Like
                    ' every accessor here, it depends on CreateColumns having filled the field.
                    Return Me.Get(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property GROUP_BER_VALUEINFOCONDPARAM() As String
                Get
                    ' Reaches VALUEINFOCONDPARAM through its view column, following the same cast
                    ' and column pattern as the properties above.
                    Return Me.Get(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("GROUP_BER")>
            Public Property GROUP_BER_VALUEDB() As String
                Get
                    ' Reaches VALUEDB of the underlying table. This value is labelled just
                    ' GROUP_BER in bound UI, unlike its property name.
                    Return Me.Get(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, GROUP_BERView).GROUP_BER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
