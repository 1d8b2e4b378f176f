' Defines the typed column set of the model table "FRST", nested in FRSTView, plus two ways to
' build the table. Each column is a ModelColumn with a database name, a default value and an empty
' filter array, and only PKEY is flagged as primary key. The document-bound constructor adds the
' columns, creates the child tables and links PKEY to a REFPKEY column in each of 22 child tables
' before calling InitClass. The protected parameterless constructor skips child tables and
' relations, and Clone relies on it for the new instance.
Namespace BaseTypes.P6.FRST
Partial Public Class FRSTView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Models.FRST"

    Partial Public Class FRSTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Primary key column and the parent side of every relation built in the document
        ''' constructor, which finds it by the name "PKEY", so the string here and in those calls
        ''' must stay in step. Its default of Nothing means a new row has no key until one is
        ''' assigned.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        ''' <summary>
        ''' Defaults follow the column type throughout: Nothing for String, DateTime.MinValue for
        ''' DateTime and 0 for Integer. DateTime cannot hold Nothing, so MinValue stands in for "no
        ''' date" on these columns.
        ''' </summary>
        Public ReadOnly DATUMÄN1Column As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly USERÄN1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly DATUMÄN2Column As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly USERÄN2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly DATUMÄN3Column As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly USERÄN3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly DATUMZUColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly USERZUColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly STRDATColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("STRDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly STRUIDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("STRUID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly TERMINColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("TERMIN", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        ''' <summary>
        ''' An Integer column, so its default is 0 rather than Nothing. A stored 0 and an unset
        ''' value look the same to code that reads only the default.
        ''' </summary>
        Public ReadOnly KWColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("KW", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly TERTXTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("TERTXT", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly LANDSLColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("LANDSL", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly STIWOColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("STIWO", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly BEZPRSIZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZPRSIZ", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly BEZPRSColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZPRS", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly EMPFNAMEPOSTIZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("EMPFNAMEPOSTIZ", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly EMPFNAMEPOSTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("EMPFNAMEPOST", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly GEGIZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("GEGIZ", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly GEGNAMEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("GEGNAME", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly AMTAZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AMTAZ", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ''' <summary>
        ''' Each column is an instance field, so every FRSTTable gets its own column objects. VB
        ''' runs these initializers after the base constructor and before the constructor body, so
        ''' AddColumns already sees them filled.
        ''' </summary>
        Public ReadOnly POSTEINColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("POSTEIN", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VNREColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VNRE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly BETEKEColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("BETEKE", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly TERBISColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("TERBIS", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly WEIVONColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("WEIVON", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly STRANMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("STRANM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly DATUMPRFColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMPRF", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly USERPRFColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERPRF", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly BELBETRColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BELBETR", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly DATUMPRF2Column As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMPRF2", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly DATUMPRF3Column As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMPRF3", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly USERPRF2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERPRF2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly USERPRF3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERPRF3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ''' <summary>
        ''' The five SER columns are all Integer with a default of 0. Adding a column here means one
        ''' more ReadOnly field of the same shape, with the name string matching the database column
        ''' exactly.
        ''' </summary>
        Public ReadOnly SERIEColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("SERIE", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly SERWDYColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("SERWDY", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly SERDAYColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("SERDAY", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly SERMONColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("SERMON", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly SERKEINFEIERTAGColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("SERKEINFEIERTAG", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly ZTAUFWColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ZTAUFW", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly UNIFLDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("UNIFLD", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ''' <summary>
        ''' Free-text column typed as String with no filters, the same as every other String column
        ''' in this table.
        ''' </summary>
        Public ReadOnly FRSTMEMOColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("FRSTMEMO", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly STIWO2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("STIWO2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly ERLDATColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("ERLDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly ERLUIDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ERLUID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly PRIOColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PRIO", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ''' <summary>
        ''' Last column field. Every declaration passes an empty ModelColumnFilter array, so no
        ''' column here carries a filter.
        ''' </summary>
        Public ReadOnly GEBZHLColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("GEBZHL", 0, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' Protected, so outside code cannot call it, and Clone inside this class is its only
        ''' caller. It passes no document and builds no child tables or relations. The resulting
        ''' table has only its own columns before InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FRST")
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds the full table for a FRSTDocument, with a fixed order of steps. Columns come
        ''' first, then child tables, then relations, because each relation looks up PKEY here and
        ''' REFPKEY in a child table, and both must exist. InitClass runs last, after all relations
        ''' are in place.
        ''' </summary>
        Public Sub New(ByVal document As FRSTDocument)
            MyBase.New("FRST", document)
            Call Me.AddColumns()
            ' Must run before the CreateRelation calls, since each of those reads a column of a
            ' child table through Me.Column(tableName, "REFPKEY").
            Call Me.CreateChildTables()

            ' Each relation is named "FRST_" plus the child table name and links this table's PKEY
            ' to that child's REFPKEY. With 22 calls, all passing True as the last argument, a new
            ' child table needs a matching line here, or its rows are never tied to a FRST row.
            Call Me.CreateRelation("FRST_FRSTST01", Me.Columns.Column("PKEY"), Me.Column("FRSTST01", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_FRSTST02", Me.Columns.Column("PKEY"), Me.Column("FRSTST02", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_FEGRU", Me.Columns.Column("PKEY"), Me.Column("FEGRU", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_VARFLDIDBER", Me.Columns.Column("PKEY"), Me.Column("VARFLDIDBER", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_AMTAZID", Me.Columns.Column("PKEY"), Me.Column("AMTAZID", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_ANLASS", Me.Columns.Column("PKEY"), Me.Column("ANLASS", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_BEZPRSID", Me.Columns.Column("PKEY"), Me.Column("BEZPRSID", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_BEZPRSNR", Me.Columns.Column("PKEY"), Me.Column("BEZPRSNR", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_C01FELD", Me.Columns.Column("PKEY"), Me.Column("C01FELD", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_C01FELD2", Me.Columns.Column("PKEY"), Me.Column("C01FELD2", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_EMPFNAMEPOSTID", Me.Columns.Column("PKEY"), Me.Column("EMPFNAMEPOSTID", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_EMPFNAMEPOSTNR", Me.Columns.Column("PKEY"), Me.Column("EMPFNAMEPOSTNR", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_ETID", Me.Columns.Column("PKEY"), Me.Column("ETID", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_FRINST", Me.Columns.Column("PKEY"), Me.Column("FRINST", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_GEGID", Me.Columns.Column("PKEY"), Me.Column("GEGID", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_GEGNR", Me.Columns.Column("PKEY"), Me.Column("GEGNR", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_HINWEIS", Me.Columns.Column("PKEY"), Me.Column("HINWEIS", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_TERSTA", Me.Columns.Column("PKEY"), Me.Column("TERSTA", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_TERTYP", Me.Columns.Column("PKEY"), Me.Column("TERTYP", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
            Call Me.CreateRelation("FRST_UZ", Me.Columns.Column("PKEY"), Me.Column("UZ", "REFPKEY"), True)

            ' Runs in both constructors as the final step. In the document constructor it comes
            ' after the relations, so whatever it sets up can rely on them.
            Call Me.InitClass()
        End Sub

        ''' <summary>
        ''' Starts from the parameterless constructor, so the new table has columns but no document,
        ''' child tables or relations of its own. Anything more the copy gets comes from InitClone,
        ''' whose result is returned as the base ModelTable type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New FRSTTable)
        End Function

    End Class

#End Region

End Class
End Namespace
