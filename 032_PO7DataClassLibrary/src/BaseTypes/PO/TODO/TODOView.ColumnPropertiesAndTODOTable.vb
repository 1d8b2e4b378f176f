Imports ObroFen

Namespace BaseTypes.PO.TODO
    Partial Public Class TODOView
        Inherits ObroFen.Data.Specialized.ModelView

        Public ReadOnly Property TODO_AKTSTATBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TODO_AKTSTATBEMColumn
            End Get
        End Property

        Public ReadOnly Property TODO_AKTSTATUSDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _TODO_AKTSTATUSDATColumn
            End Get
        End Property

        Public ReadOnly Property TODO_AUFTRADRSIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TODO_AUFTRADRSIDColumn
            End Get
        End Property

        Public ReadOnly Property TODO_AUFTRDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _TODO_AUFTRDATColumn
            End Get
        End Property

        Public ReadOnly Property TODO_AUFTREMPFANGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TODO_AUFTREMPFANGColumn
            End Get
        End Property

        Public ReadOnly Property TODO_AUFWANDBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TODO_AUFWANDBEMColumn
            End Get
        End Property

        Public ReadOnly Property TODO_AUFWANDDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _TODO_AUFWANDDATColumn
            End Get
        End Property

        Public ReadOnly Property TODO_AUFWANDDAUERColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
            Get
                Return _TODO_AUFWANDDAUERColumn
            End Get
        End Property

        Public ReadOnly Property TODO_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TODO_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property TODO_FAELLIGKEITColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _TODO_FAELLIGKEITColumn
            End Get
        End Property

        Public ReadOnly Property TODO_GEPLBISColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _TODO_GEPLBISColumn
            End Get
        End Property

        Public ReadOnly Property TODO_GEPLVONColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _TODO_GEPLVONColumn
            End Get
        End Property

        Public ReadOnly Property TODO_INHALTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TODO_INHALTColumn
            End Get
        End Property

        Public ReadOnly Property TODO_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TODO_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUS_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUS_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUS_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUS_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUSUSER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUSUSER_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' AKTSTATUSUSER, like AUFWANDUSER below, adds numbered VALUE1 to VALUE3 columns beside the
        ''' five columns every group shares.
        ''' </summary>
        Public ReadOnly Property AKTSTATUSUSER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUSUSER_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property AKTSTATUSUSER_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUSUSER_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property AKTSTATUSUSER_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUSUSER_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property AKTSTATUSUSER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUSUSER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUSUSER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUSUSER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUSUSER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUSUSER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AKTSTATUSUSER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTSTATUSUSER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AUFWANDUSER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AUFWANDUSER_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' The AUFWANDUSER group has the same shape as AKTSTATUSUSER: three numbered columns plus
        ''' the five shared ones.
        ''' </summary>
        Public ReadOnly Property AUFWANDUSER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AUFWANDUSER_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property AUFWANDUSER_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AUFWANDUSER_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property AUFWANDUSER_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AUFWANDUSER_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property AUFWANDUSER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AUFWANDUSER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property AUFWANDUSER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AUFWANDUSER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AUFWANDUSER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AUFWANDUSER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AUFWANDUSER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AUFWANDUSER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' FEGRUBER is also the table name passed to the two-argument AddLoadedHandler call further
        ''' down, so it is the one child table this view names explicitly outside its column
        ''' properties.
        ''' </summary>
        Public ReadOnly Property FEGRUBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' KATEG has five numbered value columns, VALUE1 to VALUE5, the most of any group here.
        ''' They are typed String like the rest.
        ''' </summary>
        Public ReadOnly Property KATEG_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KATEG_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' PRIORITAET has only the five shared columns and no numbered ones.
        ''' </summary>
        Public ReadOnly Property PRIORITAET_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PRIORITAET_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property PRIORITAET_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PRIORITAET_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property PRIORITAET_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PRIORITAET_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property PRIORITAET_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PRIORITAET_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property PRIORITAET_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _PRIORITAET_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Runs the base registration first. It then looks up the table named "FEGRUBER" in Tables
        ''' and passes it, together with this view, to the two-argument AddLoadedHandler. The
        ''' literal must match the name the FEGRUBER child table carries in Tables.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
            MyBase.AddLoadedHandler(loadable)
            AddLoadedHandler(Me, Tables.Item("FEGRUBER"))
        End Sub

        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New TODORowView(Me, DirectCast(innerRow, TODOTable.TODORow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(TODORowView)
            End Get
        End Property

        Partial Public Class TODOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' VB runs these field initializers right after MyBase.New and before the rest of a
            ''' constructor body, so AddColumns already sees every column object. Each column gets
            ''' Nothing as its second argument and an empty filter array, and only PKEY is flagged
            ''' IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly AUFTRADRSIDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("AUFTRADRSID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly AUFTRDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("AUFTRDAT", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly AUFTREMPFANGColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("AUFTREMPFANG", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly GEPLVONColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("GEPLVON", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly GEPLBISColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("GEPLBIS", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly INHALTColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("INHALT", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly FAELLIGKEITColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("FAELLIGKEIT", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly PATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of Short) = New ObroFen.Data.Generic.ModelColumn(Of Short)("PATTERN", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly AKTSTATUSDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("AKTSTATUSDAT", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly AUFWANDDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("AUFWANDDAT", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly AUFWANDDAUERColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal) = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("AUFWANDDAUER", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly AKTSTATBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("AKTSTATBEM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly AUFWANDBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("AUFWANDBEM", Nothing, New ObroFen.Data.ModelColumnFilter() {})

            ''' <summary>
            ''' Protected parameterless constructor used by Clone. It registers the columns and
            ''' calls InitClass but, unlike the document constructor, creates no child tables and no
            ''' relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TODO")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the full table for a document, and the order of steps matters. Columns come
            ''' first, because every relation below reads PKEY through Columns.Column. Child tables
            ''' are built next, so each table named in a CreateRelation call has already been
            ''' constructed. InitClass runs last, once the relations exist.
            ''' </summary>
            Public Sub New(document As TODODocument)
                MyBase.New("TODO", document)
                AddColumns()
                CreateChildTables()
                CreateRelation("TODO_TODOST05", Columns.Column("PKEY"), Column("TODOST05", "REFPKEY"), True)
                CreateRelation("TODO_TODOST01", Columns.Column("PKEY"), Column("TODOST01", "REFPKEY"), True)
                CreateRelation("TODO_TODOST04", Columns.Column("PKEY"), Column("TODOST04", "REFPKEY"), True)
                CreateRelation("TODO_TODOST06", Columns.Column("PKEY"), Column("TODOST06", "REFPKEY"), True)
                CreateRelation("TODO_TODOST03", Columns.Column("PKEY"), Column("TODOST03", "REFPKEY"), True)
                CreateRelation("TODO_TODOST07", Columns.Column("PKEY"), Column("TODOST07", "REFPKEY"), True)
                CreateRelation("TODO_TODOST02", Columns.Column("PKEY"), Column("TODOST02", "REFPKEY"), True)
                CreateRelation("TODO_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("TODO_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("TODO_PRIORITAET", Columns.Column("PKEY"), Column("PRIORITAET", "REFPKEY"), True)
                CreateRelation("TODO_KATEG", Columns.Column("PKEY"), Column("KATEG", "REFPKEY"), True)
                CreateRelation("TODO_AKTSTATUSUSER", Columns.Column("PKEY"), Column("AKTSTATUSUSER", "REFPKEY"), True)
                CreateRelation("TODO_AKTSTATUS", Columns.Column("PKEY"), Column("AKTSTATUS", "REFPKEY"), True)
                CreateRelation("TODO_AUFWANDUSER", Columns.Column("PKEY"), Column("AUFWANDUSER", "REFPKEY"), True)
                CreateRelation("TODO_FEGRUBER", Columns.Column("PKEY"), Column("FEGRUBER", "REFPKEY"), True)
                CreateRelation("TODO__RELA_RELA", Columns.Column("PKEY"), Column("_RELA_RELA", "REFPKEY"), True)
                CreateRelation("TODO__TAGS_TAGS", Columns.Column("PKEY"), Column("_TAGS_TAGS", "REFPKEY"), True)
                ' Called after all relations, as in the protected constructor, where it follows
                ' AddColumns directly.
                InitClass()
            End Sub

            ''' <summary>
            ''' Goes through the protected constructor, so the new instance starts with the fifteen
            ''' columns but without the child tables and relations the document constructor sets up.
            ''' Anything further is left to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TODOTable)
            End Function

            ''' <summary>
            ''' Adds the column fields in declaration order, starting with PKEY, so positions in
            ''' Columns follow this sequence. A new column field must also be added here, or this
            ''' method leaves it out of Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(AUFTRADRSIDColumn)
                Columns.Add(AUFTRDATColumn)
                Columns.Add(AUFTREMPFANGColumn)
                Columns.Add(GEPLVONColumn)
                Columns.Add(GEPLBISColumn)
                Columns.Add(INHALTColumn)
                Columns.Add(FAELLIGKEITColumn)
                Columns.Add(PATTERNColumn)
                Columns.Add(AKTSTATUSDATColumn)
                Columns.Add(AUFWANDDATColumn)
                Columns.Add(AUFWANDDAUERColumn)
                Columns.Add(AKTSTATBEMColumn)
                Columns.Add(AUFWANDBEMColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can create a different set; the document constructor
            ''' calls it before creating the relations. Each child table gets Me as its argument.
            ''' The instances are stored only in childTable0, which every line overwrites, so
            ''' whatever keeps a child table attached to this table happens in that table's own
            ''' constructor.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable0 As ObroFen.Data.ModelTable
                childTable0 = New TODOST05View.TODOST05Table(Me)
                childTable0 = New TODOST01View.TODOST01Table(Me)
                childTable0 = New TODOST04View.TODOST04Table(Me)
                childTable0 = New TODOST06View.TODOST06Table(Me)
                childTable0 = New TODOST03View.TODOST03Table(Me)
                childTable0 = New TODOST07View.TODOST07Table(Me)
                childTable0 = New TODOST02View.TODOST02Table(Me)
                childTable0 = New TODOView.USERDATZUIDBERTable(Me)
                childTable0 = New TODOView.USERDATAENIDBERTable(Me)
                childTable0 = New PRIORITAETTable(Me)
                childTable0 = New KATEGTable(Me)
                childTable0 = New AKTSTATUSUSERTable(Me)
                childTable0 = New AKTSTATUSTable(Me)
                childTable0 = New AUFWANDUSERTable(Me)
                childTable0 = New FEGRUBERView.FEGRUBERTable(Me)
                childTable0 = New _RELA_RELAView._RELA_RELATable(Me)
                childTable0 = New _TAGS_TAGSView._TAGS_TAGSTable(Me)
            End Sub

            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New TODOView(Me)
            End Function

            ''' <summary>
            ''' Writes initialPrimaryKeyValue into the table's PrimaryKeyColumn and returns the same
            ''' row object. A fresh row therefore carries that key value until a caller assigns a
            ''' real PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New TODORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(TODORow)
                End Get
            End Property

            ''' <summary>
            ''' Reports NONE as the kind of this table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.NONE
                End Get
            End Property

            Partial Public Class TODORow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As TODOTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property reads and writes through the generic [Get] and [Set], passing the
                ''' column object rather than a column name. The type argument matches the column's
                ''' declared type, String for PKEY. The brackets are needed because Get and Set are
                ''' Visual Basic keywords.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TODOTable).PKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TODOTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TODOTable).BEZEICHNUNGColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TODOTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property AUFTRADRSID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TODOTable).AUFTRADRSIDColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TODOTable).AUFTRADRSIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern with Date as the type argument, matching AUFTRDATColumn, which is a
                ''' ModelColumn(Of Date).
                ''' </summary>
                Public Property AUFTRDAT As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, TODOTable).AUFTRDATColumn)
                    End Get

                    Set(ByVal value As Date)
                        [Set](Of Date)(DirectCast(_container, TODOTable).AUFTRDATColumn, value)
                    End Set
                End Property

                Public Property AUFTREMPFANG As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TODOTable).AUFTREMPFANGColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TODOTable).AUFTREMPFANGColumn, value)
                    End Set
                End Property

                Public Property GEPLVON As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, TODOTable).GEPLVONColumn)
                    End Get

                    Set(ByVal value As Date)
                        [Set](Of Date)(DirectCast(_container, TODOTable).GEPLVONColumn, value)
                    End Set
                End Property

                Public Property GEPLBIS As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, TODOTable).GEPLBISColumn)
                    End Get

                    Set(ByVal value As Date)
                        [Set](Of Date)(DirectCast(_container, TODOTable).GEPLBISColumn, value)
                    End Set
                End Property

                Public Property INHALT As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TODOTable).INHALTColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, TODOTable).INHALTColumn, value)
                    End Set
                End Property

                Public Property FAELLIGKEIT As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, TODOTable).FAELLIGKEITColumn)
                    End Get

                    Set(ByVal value As Date)
                        [Set](Of Date)(DirectCast(_container, TODOTable).FAELLIGKEITColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Short on both the column and the property, so the type argument must stay Short
                ''' for the generic accessors to line up with PATTERNColumn.
                ''' </summary>
                Public Property PATTERN As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, TODOTable).PATTERNColumn)
                    End Get

                    Set(ByVal value As Short)
                        [Set](Of Short)(DirectCast(_container, TODOTable).PATTERNColumn, value)
                    End Set
                End Property

                Public Property AKTSTATUSDAT As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, TODOTable).AKTSTATUSDATColumn)
                    End Get

                    Set(ByVal value As Date)
                        [Set](Of Date)(DirectCast(_container, TODOTable).AKTSTATUSDATColumn, value)
                    End Set
                End Property

                Public Property AUFWANDDAT As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, TODOTable).AUFWANDDATColumn)
                    End Get

                    Set(ByVal value As Date)
                        [Set](Of Date)(DirectCast(_container, TODOTable).AUFWANDDATColumn, value)
                    End Set
                End Property

                Public Property AUFWANDDAUER As Decimal
                    Get
                        Return [Get](Of Decimal)(DirectCast(_container, TODOTable).AUFWANDDAUERColumn)
                    End Get

                    Set(ByVal value As Decimal)
                        [Set](Of Decimal)(DirectCast(_container, TODOTable).AUFWANDDAUERColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
