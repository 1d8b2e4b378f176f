' Defines the typed table and row model for S018 records, nested in S018View. The table registers
' a fixed set of typed columns, builds ten child tables and links each one to this table by a PKEY
' to REFPKEY relation, and creates rows and views. The row class reads and writes values through
' the owning table's column objects. The column fields are declared in the second S018Table part
' below. VB runs those field initializers right after MyBase.New and before the rest of each
' constructor, so the fields already hold their columns when AddColumns adds them.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.S018
Partial Public Class S018View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class S018Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>Initialization. Creates column values.</summary>
        Protected Sub New()
            ' This constructor takes no document and builds only the flat column set, with no
            ' child tables or relations. Clone relies on it.
            MyBase.New(NameOf(S018))
            AddColumns()
            ' InitClass runs last in both constructors, after every column, child and relation
            ' that constructor builds is in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' The order of steps matters here: columns first, then child tables, then relations, then
        ''' InitClass. The relations look up columns on the child tables, so those children must
        ''' already exist.
        ''' </summary>
        Public Sub New(ByVal document As S018Document)
            MyBase.New(NameOf(S018), document)
            ' Adds columns
            AddColumns()
            ' Creates subtables
            CreateChildTables()
            ' Creates relations
            MyBase.CreateRelation("S018_S018ST01", MyBase.Columns.Column("PKEY"), MyBase.Column("S018ST01", "REFPKEY"), True)
            ' Each relation pairs this table's PKEY with the REFPKEY column of the child named by
            ' the second argument. MyBase.Column finds that child only by its table name, so every
            ' name here must match a table created in CreateChildTables.
            MyBase.CreateRelation("S018_S018ST02", MyBase.Columns.Column("PKEY"), MyBase.Column("S018ST02", "REFPKEY"), True)
            MyBase.CreateRelation("S018_S018ST03", MyBase.Columns.Column("PKEY"), MyBase.Column("S018ST03", "REFPKEY"), True)
            MyBase.CreateRelation("S018_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("S018_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("S018_CURRENCYID", MyBase.Columns.Column("PKEY"), MyBase.Column("CURRENCYID", "REFPKEY"), True)
            MyBase.CreateRelation("S018_INSTEADOFNULL", MyBase.Columns.Column("PKEY"), MyBase.Column("INSTEADOFNULL", "REFPKEY"), True)
            MyBase.CreateRelation("S018_UNITID", MyBase.Columns.Column("PKEY"), MyBase.Column("UNITID", "REFPKEY"), True)
            MyBase.CreateRelation("S018_VARFIELDCONTEXT", MyBase.Columns.Column("PKEY"), MyBase.Column("VARFIELDCONTEXT", "REFPKEY"), True)
            MyBase.CreateRelation("S018_VZDFID", MyBase.Columns.Column("PKEY"), MyBase.Column("VZDFID", "REFPKEY"), True)
            ' InitClass is called only after all ten relations exist.
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the document-less constructor, so it gets columns but none of the
        ''' child tables or relations. The result of InitClone is returned as is.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New S018Table())
        End Function

        ''' <summary>
        ''' Columns are registered in the order of the calls below, which fixes the table's column
        ''' order. Each of the 23 column fields is added exactly once, so a new column needs both a
        ''' field and a matching call here.
        ''' </summary>
        Protected Sub AddColumns()
            ' Adds columns
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(CAPTIONVALUEColumn)

            ' S018Row in this file has properties for the first eleven columns only. Values from
            ' UNITDECIMAL onward are read and written through their column fields.
            Columns.Add(WITHDATEColumn)
            Columns.Add(MUSTSETDATEColumn)
            Columns.Add(NULLVALUEALLOWEDColumn)
            Columns.Add(VARFIELDQMODEColumn)
            Columns.Add(WITHREFERENCEColumn)
            Columns.Add(TOOLTIPTEXTColumn)
            Columns.Add(PROTECTColumn)
            Columns.Add(ATRTYPEColumn)
            Columns.Add(UNITDECIMALColumn)
            Columns.Add(UNITMINColumn)
            Columns.Add(UNITMAXColumn)
            Columns.Add(USEUNITMINColumn)
            Columns.Add(USEUNITMAXColumn)
            Columns.Add(PATTERNColumn)
            Columns.Add(ISATTRIBUTEColumn)
            Columns.Add(COLORGRADIENTColumn)
            Columns.Add(WITHCOLORSCALEColumn)
            Columns.Add(COPYMODEColumn)
            Columns.Add(DOMAINRESTRICTIONColumn)
            Columns.Add(ONLYONCEColumn)
        End Sub

        ''' <summary>
        ''' Each child is constructed with this table as its argument. The local variables are not
        ''' used after construction, and the constructor later reaches each child only by name. An
        ''' override that leaves out a child breaks the matching CreateRelation call.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Creates subtables

            Dim s018st01Child = New S018ST01View.S018ST01Table(Me)
            Dim s018st02Child = New S018ST02View.S018ST02Table(Me)
            Dim s018st03Child = New S018ST03View.S018ST03Table(Me)
            Dim userDataEnIdBerChild = New S018View.USERDATAENIDBERTable(Me)
            Dim userDatZuIdBerChild = New S018View.USERDATZUIDBERTable(Me)
            Dim currencyIdChild = New CURRENCYIDTable(Me)
            Dim insteadOfNullChild = New INSTEADOFNULLTable(Me)
            Dim unitIdChild = New UNITIDTable(Me)
            Dim varFieldContextChild = New VARFIELDCONTEXTTable(Me)
            Dim vzdfIdChild = New VZDFIDTable(Me)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored. Every call wraps this same table in a new S018View, whatever
        ''' the parent relation or row is.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New S018View(Me)
        End Function

#Region "Row related"

        ''' <summary>
        ''' Every new row gets its primary key preset to initialPrimaryKeyValue before the caller
        ''' fills it. The same row object is returned, so calls can be chained.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Rows come from here already typed as S018Row and already keyed, so callers can cast the
        ''' result to S018Row.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New S018Row(Me))
        End Function

        ''' <summary>
        ''' This must stay in step with the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(S018Row)
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Marks the table as a standard table rather than any other enumTableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Standard
            End Get
        End Property

        Partial Public Class S018Row
            Inherits ObroFen.Data.ModelRow
#Region "Safe Construction"
            ''' <summary>
            ''' The row keeps the table as its container. Every property below casts that container
            ''' back to S018Table.
            ''' </summary>
            Public Sub New(ByVal table As S018Table)
                MyBase.New(table)
            End Sub
#End Region

            '  S018  Feld

            Public Property PKEY() As String
                Get
                    ' Each accessor casts _container to S018Table and passes the matching column
                    ' object to the generic Get or Set. A row whose container is not an S018Table
                    ' fails with an InvalidCastException.
                    Return [Get](Of String)(CType(_container, S018Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, S018Table).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The same pattern repeats for every property: the property's type must match the
            ''' column's type argument, or the generic call is made with the wrong type.
            ''' </summary>
            Public Property BEZEICHNUNG() As String
                Get
                    Return [Get](Of String)(CType(_container, S018Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, S018Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property CAPTIONVALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, S018Table).CAPTIONVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, S018Table).CAPTIONVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Flag-like columns such as WITHDATE are stored as Integer, not Boolean. A row that
            ''' never set a value gets the column default of 0.
            ''' </summary>
            Public Property WITHDATE() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, S018Table).WITHDATEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, S018Table).WITHDATEColumn, value)
                End Set
            End Property

            Public Property MUSTSETDATE() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, S018Table).MUSTSETDATEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, S018Table).MUSTSETDATEColumn, value)
                End Set
            End Property

            Public Property NULLVALUEALLOWED() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, S018Table).NULLVALUEALLOWEDColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, S018Table).NULLVALUEALLOWEDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VARFIELDQMODE holds a String even though it sits among the Integer flags. Its
            ''' default is Nothing, not an empty string.
            ''' </summary>
            Public Property VARFIELDQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, S018Table).VARFIELDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, S018Table).VARFIELDQMODEColumn, value)
                End Set
            End Property

            Public Property WITHREFERENCE() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, S018Table).WITHREFERENCEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, S018Table).WITHREFERENCEColumn, value)
                End Set
            End Property

            Public Property TOOLTIPTEXT() As String
                Get
                    Return [Get](Of String)(CType(_container, S018Table).TOOLTIPTEXTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, S018Table).TOOLTIPTEXTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' PROTECT follows the same Integer pattern, with a default of 0 taken from its column
            ''' definition.
            ''' </summary>
            Public Property PROTECT() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, S018Table).PROTECTColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, S018Table).PROTECTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ATRTYPE is the last column that has a typed row property in this file.
            ''' </summary>
            Public Property ATRTYPE() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, S018Table).ATRTYPEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, S018Table).ATRTYPEColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class S018Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column marked IsPKey. Its default is Nothing, but InitRow overwrites it
        ''' for every new row. The relations in the constructor join on this column.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Public ReadOnly CAPTIONVALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("CAPTIONVALUE", Nothing)

        ''' <summary>
        ''' Integer columns default to 0 and String columns default to Nothing. The second
        ''' constructor argument is the value a row sees before anything is set.
        ''' </summary>
        Public ReadOnly WITHDATEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("WITHDATE", 0)
        Public ReadOnly MUSTSETDATEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("MUSTSETDATE", 0)
        Public ReadOnly NULLVALUEALLOWEDColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("NULLVALUEALLOWED", 0)
        Public ReadOnly VARFIELDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VARFIELDQMODE", Nothing)
        Public ReadOnly WITHREFERENCEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("WITHREFERENCE", 0)
        Public ReadOnly TOOLTIPTEXTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("TOOLTIPTEXT", Nothing)
        Public ReadOnly PROTECTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("PROTECT", 0)
        Public ReadOnly ATRTYPEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ATRTYPE", 0)
        Public ReadOnly UNITDECIMALColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("UNITDECIMAL", 0)
        ''' <summary>
        ''' UNITMIN and UNITMAX are the only Decimal columns, and both default to 0D. Their enabling
        ''' flags are the separate Integer columns USEUNITMIN and USEUNITMAX.
        ''' </summary>
        Public ReadOnly UNITMINColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("UNITMIN", 0D)
        Public ReadOnly UNITMAXColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("UNITMAX", 0D)
        Public ReadOnly USEUNITMINColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("USEUNITMIN", 0)
        Public ReadOnly USEUNITMAXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("USEUNITMAX", 0)
        Public ReadOnly PATTERNColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("PATTERN", 0)
        Public ReadOnly ISATTRIBUTEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ISATTRIBUTE", 0)
        Public ReadOnly COLORGRADIENTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("COLORGRADIENT", 0)
        Public ReadOnly WITHCOLORSCALEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("WITHCOLORSCALE", 0)
        Public ReadOnly COPYMODEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("COPYMODE", 0)
        Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
        ''' <summary>
        ''' ONLYONCE is the last field and also the last column added in AddColumns, so the field
        ''' order and the registration order end together.
        ''' </summary>
        Public ReadOnly ONLYONCEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ONLYONCE", 0)
    End Class

End Class
End Namespace
