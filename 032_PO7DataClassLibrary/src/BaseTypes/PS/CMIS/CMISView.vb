' Defines a typed table model for CMIS rows. CMISTable is keyed by PKEY and has five child tables
' (USERDATAENIDBER, USERDATZUIDBER, CONTEXT, EXTERNALTYPEIDSELECTOR and CMISST01), each related
' from the parent's PKEY to the child's REFPKEY. Building a CMISTable from a document creates the
' child tables first and the relations second; the parameterless constructors, which Clone uses,
' create neither. CMISRow exposes the four parent columns and finds each child through an index on
' REFPKEY, creating a single-valued child on first access; its string properties such as CONTEXT
' write VALUEDB and VALUE together and reset dependent columns. CMISView flattens chosen CMIS,
' CONTEXT and EXTERNALTYPEIDSELECTOR columns into one prefixed column list, which CMISRowView
' reads and writes by property.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces


Namespace BaseTypes.PS.CMIS
    Partial Public Class CMISView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' View-level columns, one per source column the flattened view exposes. Each is created in
        ''' CreateColumns from the matching column of the CMIS, CONTEXT or EXTERNALTYPEIDSELECTOR
        ''' table and holds Nothing until that override has run.
        ''' </summary>
        Protected _CMIS_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _CMIS_EXTERNALFALLBACKTYPEIDColumn As ModelColumn(Of String, String)
        Protected _CMIS_PKEYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The only Integer column of the view. CreateColumns gives it 0 as its last argument where
        ''' every string column gets Nothing, matching the 0 default of SYNCDIRECTION in CMISTable.
        ''' </summary>
        Protected _CMIS_SYNCDIRECTIONColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Fields prefixed CONTEXT_ are built from columns of the table that CreateColumns finds
        ''' under the name "CONTEXT". Only the seven VALUE-family columns appear; PKEY, REFPKEY and
        ''' IDX of that table are not part of the view.
        ''' </summary>
        Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Fields prefixed EXTERNALTYPEIDSELECTOR_ come from the table found under that name. The
        ''' group mirrors the CONTEXT group without VALUE2, because EXTERNALTYPEIDSELECTORTable has
        ''' no such column.
        ''' </summary>
        Protected _EXTERNALTYPEIDSELECTOR_VALUEColumn As ModelColumn(Of String, String)
        Protected _EXTERNALTYPEIDSELECTOR_VALUE1Column As ModelColumn(Of String, String)
        Protected _EXTERNALTYPEIDSELECTOR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _EXTERNALTYPEIDSELECTOR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _EXTERNALTYPEIDSELECTOR_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a new CMISTable on the document and hands it to the table overload. The table
        ''' argument is fully constructed, with its child tables and relations already made, before
        ''' the base constructor of the view runs.
        ''' </summary>
        Public Sub New(ByVal document As CMISDocument)
            Me.New(New CMISView.CMISTable(document))
        End Sub

        ''' <summary>
        ''' Names the view "CMIS", the same string the table gives itself and the key CreateColumns
        ''' uses to fetch this table back out of _tables.
        ''' </summary>
        Public Sub New(ByVal mt As CMISView.CMISTable)
            MyBase.New("CMIS", mt)
        End Sub

        ''' <summary>
        ''' Binds the view to a parent row and a relation. The CMISRowView is passed on as a
        ''' ModelRowBase, so the base class receives both parent kinds through one signature.
        ''' </summary>
        Public Sub New(ByVal parentRow As CMISView.CMISRowView, ByVal relation As ModelRelation)
            MyBase.New("CMIS", DirectCast(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload but starting from a table row. Both overloads pass the
        ''' view name "CMIS".
        ''' </summary>
        Public Sub New(ByVal parentRow As CMISView.CMISTable.CMISRow, ByVal relation As ModelRelation)
            MyBase.New("CMIS", DirectCast(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Fetches the three source tables by name from _tables, which is treated as a
        ''' PeerToPeerDictionary keyed by table name. Each DirectCast throws InvalidCastException if
        ''' the stored table is not the expected nested type, so the names here must stay in step
        ''' with the names the table constructors use.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mT1 As CMISView.CMISTable = DirectCast(DirectCast(Me._tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("CMIS"), CMISView.CMISTable)
            Dim nT1 As CMISView.CONTEXTTable = DirectCast(DirectCast(Me._tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("CONTEXT"), CMISView.CONTEXTTable)
            Dim oT1 As CMISView.EXTERNALTYPEIDSELECTORTable = DirectCast(DirectCast(Me._tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("EXTERNALTYPEIDSELECTOR"), CMISView.EXTERNALTYPEIDSELECTORTable)
            ' Each view column is named table name, underscore, source column name: BEZEICHNUNG of
            ' CMIS becomes CMIS_BEZEICHNUNG. Each column is added to Columns right after it is
            ' created, so the add order below fixes the view's column order: four CMIS columns,
            ' then seven CONTEXT columns, then six EXTERNALTYPEIDSELECTOR columns, 17 in total.
            ' Within each group the order is alphabetical, not the source table's order.
            Me._CMIS_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("CMIS_BEZEICHNUNG", DirectCast(mT1.BEZEICHNUNGColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CMIS_BEZEICHNUNGColumn, ModelColumn))

            Me._CMIS_EXTERNALFALLBACKTYPEIDColumn = New ModelColumn(Of String, String)("CMIS_EXTERNALFALLBACKTYPEID", DirectCast(mT1.EXTERNALFALLBACKTYPEIDColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CMIS_EXTERNALFALLBACKTYPEIDColumn, ModelColumn))

            ' The view's PKEY column is built from the table column that CMISTable marks as its
            ' key. CMISRowView exposes it writable like any other column.
            Me._CMIS_PKEYColumn = New ModelColumn(Of String, String)("CMIS_PKEY", DirectCast(mT1.PKEYColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CMIS_PKEYColumn, ModelColumn))

            ' SYNCDIRECTION alone passes 0 instead of Nothing as the last argument, matching the
            ' default its table column was created with.
            Me._CMIS_SYNCDIRECTIONColumn = New ModelColumn(Of Integer, Integer)("CMIS_SYNCDIRECTION", DirectCast(mT1.SYNCDIRECTIONColumn, ModelColumn), Nothing, 0)
            Me.Columns.Add(DirectCast(Me._CMIS_SYNCDIRECTIONColumn, ModelColumn))

            ' The CONTEXT group reads from nT1. VALUE, VALUE1, VALUE2, VALUEDB, VALUEFIC,
            ' VALUEINFOCONDPARAM and VALUEQMODE become CONTEXT_VALUE and so on, all typed String
            ' with Nothing as the last argument.
            Me._CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", DirectCast(nT1.VALUEColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CONTEXT_VALUEColumn, ModelColumn))

            Me._CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("CONTEXT_VALUE1", DirectCast(nT1.VALUE1Column, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CONTEXT_VALUE1Column, ModelColumn))

            Me._CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("CONTEXT_VALUE2", DirectCast(nT1.VALUE2Column, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CONTEXT_VALUE2Column, ModelColumn))

            Me._CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", DirectCast(nT1.VALUEDBColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CONTEXT_VALUEDBColumn, ModelColumn))

            Me._CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", DirectCast(nT1.VALUEFICColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CONTEXT_VALUEFICColumn, ModelColumn))

            ' Longer source names are kept unchanged after the prefix, so a rename in CONTEXTTable
            ' must be repeated in both the field name and the column string here.
            Me._CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", DirectCast(nT1.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn))

            Me._CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", DirectCast(nT1.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._CONTEXT_VALUEQMODEColumn, ModelColumn))

            ' The EXTERNALTYPEIDSELECTOR group reads from oT1 in the same alphabetical order,
            ' minus VALUE2.
            Me._EXTERNALTYPEIDSELECTOR_VALUEColumn = New ModelColumn(Of String, String)("EXTERNALTYPEIDSELECTOR_VALUE", DirectCast(oT1.VALUEColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._EXTERNALTYPEIDSELECTOR_VALUEColumn, ModelColumn))

            Me._EXTERNALTYPEIDSELECTOR_VALUE1Column = New ModelColumn(Of String, String)("EXTERNALTYPEIDSELECTOR_VALUE1", DirectCast(oT1.VALUE1Column, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._EXTERNALTYPEIDSELECTOR_VALUE1Column, ModelColumn))

            Me._EXTERNALTYPEIDSELECTOR_VALUEDBColumn = New ModelColumn(Of String, String)("EXTERNALTYPEIDSELECTOR_VALUEDB", DirectCast(oT1.VALUEDBColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._EXTERNALTYPEIDSELECTOR_VALUEDBColumn, ModelColumn))

            Me._EXTERNALTYPEIDSELECTOR_VALUEFICColumn = New ModelColumn(Of String, String)("EXTERNALTYPEIDSELECTOR_VALUEFIC", DirectCast(oT1.VALUEFICColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._EXTERNALTYPEIDSELECTOR_VALUEFICColumn, ModelColumn))

            Me._EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAM", DirectCast(oT1.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAMColumn, ModelColumn))

            ' The last column added closes the view layout. A column appended after this point
            ' would come after all existing columns in the view's order.
            Me._EXTERNALTYPEIDSELECTOR_VALUEQMODEColumn = New ModelColumn(Of String, String)("EXTERNALTYPEIDSELECTOR_VALUEQMODE", DirectCast(oT1.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
            Me.Columns.Add(DirectCast(Me._EXTERNALTYPEIDSELECTOR_VALUEQMODEColumn, ModelColumn))

        End Sub

        ''' <summary>
        ''' Typed accessors for the view columns follow. Each returns the field filled by
        ''' CreateColumns, so each returns Nothing if read before that override has run.
        ''' </summary>
        Public ReadOnly Property CMIS_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return Me._CMIS_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property CMIS_EXTERNALFALLBACKTYPEIDColumn As ModelColumn(Of String, String)
            Get
                Return Me._CMIS_EXTERNALFALLBACKTYPEIDColumn
            End Get
        End Property

        Public ReadOnly Property CMIS_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return Me._CMIS_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' CMISRowView reads and writes this column with Get(Of Integer) and Set(Of Integer), so
        ''' its type must change together with that property.
        ''' </summary>
        Public ReadOnly Property CMIS_SYNCDIRECTIONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._CMIS_SYNCDIRECTIONColumn
            End Get
        End Property

        ''' <summary>
        ''' CMISRowView labels this column CONTEXT_DESC, because it carries the CONTEXT child's
        ''' VALUE.
        ''' </summary>
        Public ReadOnly Property CONTEXT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUE2Column
            End Get
        End Property

        ''' <summary>
        ''' CMISRowView labels this column plainly CONTEXT, because VALUEDB is what CMISRow.CONTEXT
        ''' reads and writes.
        ''' </summary>
        Public ReadOnly Property CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Labelled EXTERNALTYPEIDSELECTOR_DESC in CMISRowView, the counterpart of CONTEXT_VALUE.
        ''' </summary>
        Public ReadOnly Property EXTERNALTYPEIDSELECTOR_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._EXTERNALTYPEIDSELECTOR_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property EXTERNALTYPEIDSELECTOR_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return Me._EXTERNALTYPEIDSELECTOR_VALUE1Column
            End Get
        End Property

        ''' <summary>
        ''' Labelled EXTERNALTYPEIDSELECTOR in CMISRowView, the counterpart of CONTEXT_VALUEDB.
        ''' </summary>
        Public ReadOnly Property EXTERNALTYPEIDSELECTOR_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._EXTERNALTYPEIDSELECTOR_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property EXTERNALTYPEIDSELECTOR_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._EXTERNALTYPEIDSELECTOR_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property EXTERNALTYPEIDSELECTOR_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._EXTERNALTYPEIDSELECTOR_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a CMISRowView bound to this view. The DirectCast requires innerRow
        ''' to be a CMISRow and throws InvalidCastException for any other row type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New CMISView.CMISRowView(Me, DirectCast(innerRow, CMISView.CMISTable.CMISRow))
        End Function

        ''' <summary>
        ''' Reports CMISRowView, the type NewRow creates, so the two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CMISView.CMISRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of the CMIS rows themselves, with four columns and PKEY as key. It is the parent
        ''' of every other table named in this file, including CMISST01.
        ''' </summary>
        Public Class CMISTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Public read-only column fields, each assigned once in a constructor. CMISRow reaches
            ''' them through its container, and CMISView builds its CMIS_ columns from all four.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly SYNCDIRECTIONColumn As ModelColumn(Of Integer)
            Public ReadOnly EXTERNALFALLBACKTYPEIDColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone. It creates and adds the same four columns, but
            ''' this constructor itself creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CMIS")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                ' Marks PKEY as the key column. The relations in the document constructor and
                ' every child lookup in CMISRow start from this column.
                Me.PKEYColumn.IsPKey = True
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", DirectCast(Nothing, String))
                Me.SYNCDIRECTIONColumn = New ModelColumn(Of Integer)("SYNCDIRECTION", DirectCast(0, Integer))
                Me.EXTERNALFALLBACKTYPEIDColumn = New ModelColumn(Of String)("EXTERNALFALLBACKTYPEID", DirectCast(Nothing, String))
                ' AddColumns adds the fields as they are at that moment, so it must run after all
                ' four are assigned. InitClass follows only once the columns are in place.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary> Initializes a new instance of the <see cref="CMISTable"/> class. </summary>
            Public Sub New(ByVal document As CMISDocument)
                ' Document-bound form. Besides the columns it builds the child tables and relates
                ' each one to this table.
                MyBase.New("CMIS", DirectCast(document, ObroFen.Data.Specialized.ModelDocument))
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", DirectCast(Nothing, String))
                Me.SYNCDIRECTIONColumn = New ModelColumn(Of Integer)("SYNCDIRECTION", DirectCast(0, Integer))
                Me.EXTERNALFALLBACKTYPEIDColumn = New ModelColumn(Of String)("EXTERNALFALLBACKTYPEID", DirectCast(Nothing, String))
                Me.AddColumns()
                ' Child tables must exist before the relations below. Each CreateRelation looks up
                ' the child's REFPKEY column by table name through Me.Column, which needs that
                ' table to have been created.
                Me.CreateChildTables()
                ' Five relations, each from this table's PKEY to a child's REFPKEY, one per table
                ' made in CreateChildTables. Each relation is named CMIS_ plus the child's table
                ' name, and the final argument is True for every one.
                MyBase.CreateRelation("CMIS_CMISST01", Me.Columns.Column("PKEY"), Me.Column("CMISST01", "REFPKEY"), True)
                MyBase.CreateRelation("CMIS_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("CMIS_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("CMIS_CONTEXT", Me.Columns.Column("PKEY"), Me.Column("CONTEXT", "REFPKEY"), True)
                MyBase.CreateRelation("CMIS_EXTERNALTYPEIDSELECTOR", Me.Columns.Column("PKEY"), Me.Column("EXTERNALTYPEIDSELECTOR", "REFPKEY"), True)
                ' InitClass runs last in both constructors, here after the child tables and
                ' relations as well as the columns.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the parameterless constructor and lets InitClone fill the new
            ''' instance, which starts out with columns but no child tables or relations of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New CMISView.CMISTable())
            End Function

            ''' <summary>
            ''' Adds the four columns in the order PKEY, BEZEICHNUNG, SYNCDIRECTION,
            ''' EXTERNALFALLBACKTYPEID. Both constructors share it, so document-bound tables and
            ''' clones have the same column order.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.SYNCDIRECTIONColumn)
                Me.Columns.Add(Me.EXTERNALFALLBACKTYPEIDColumn)
            End Sub

            ''' <summary>
            ''' Creates one instance of each of the five child tables, passing this table as parent.
            ''' The locals are not read again; the relations that follow reach the tables by name.
            ''' The constructor names these same five tables in its relations, so adding or removing
            ''' a child here needs a matching change there.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim cmisst01Child As New CMISST01View.CMISST01Table(Me)
                Dim userdataenidberChild As New CMISView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberChild As New CMISView.USERDATZUIDBERTable(Me)
                Dim contextChild As New CMISView.CONTEXTTable(Me)
                Dim externalTypeIdSelectorChild As New CMISView.EXTERNALTYPEIDSELECTORTable(Me)
            End Sub

            ''' <summary>
            ''' Returns a CMISView built over this table through the table overload of the CMISView
            ''' constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New CMISView(Me)
            End Function

            ''' <summary>
            ''' Seeds a new CMIS row's primary key column with ModelTable.initialPrimaryKeyValue.
            ''' The child tables in this file seed theirs with each row's own RowIdentifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Every row from NewRow goes through InitRow, so it starts with the initial key value
            ''' rather than an empty key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New CMISView.CMISTable.CMISRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CMISView.CMISTable.CMISRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports tkData. The four child tables in this file report tkChildData instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkData
                End Get
            End Property

            ''' <summary>
            ''' Typed row of CMISTable. Besides its four column properties, it reaches related child
            ''' rows through indexes on REFPKEY and exposes each single-valued child as plain string
            ''' properties.
            ''' </summary>
            Public Class CMISRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CMISView.CMISTable)
                    MyBase.New(table)
                End Sub

#Region "row properties"


                ''' <summary>
                ''' Each property casts _container to CMISTable to reach its column object, so a
                ''' CMISRow works only while its container is a CMISTable. PKEY is also the value
                ''' every child lookup below matches against REFPKEY.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CMISTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CMISTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' BEZEICHNUNG is a plain column with a Nothing default. CMISView exposes it as
                ''' CMIS_BEZEICHNUNG.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CMISTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CMISTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written as Integer. The column was created with 0 as its default.
                ''' </summary>
                Public Property SYNCDIRECTION As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(MyBase._container, CMISView.CMISTable).SYNCDIRECTIONColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(MyBase._container, CMISView.CMISTable).SYNCDIRECTIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Plain string column. CMISView exposes it as CMIS_EXTERNALFALLBACKTYPEID.
                ''' </summary>
                Public Property EXTERNALFALLBACKTYPEID As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CMISTable).EXTERNALFALLBACKTYPEIDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CMISTable).EXTERNALFALLBACKTYPEIDColumn, value)
                    End Set
                End Property
#End Region ' row properties
#Region "related rows"
                ''' <summary>
                ''' Default indexed property over the CMISST01 children, matched by REFPKEY equal to
                ''' this row's PKEY. An index below the child count returns the existing row at that
                ''' position. With ensureRow False, an index at or past the count returns Nothing;
                ''' for example, with no children, row(0) gives Nothing.
                ''' </summary>
                Default Public ReadOnly Property CMISST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As CMISST01View.CMISST01Table.CMISST01Row
                    Get
                        Dim result As CMISST01View.CMISST01Table.CMISST01Row
                        ' GetSafeChildTableProperties fetches the child table by name, and the
                        ' cast requires it to be a CMISST01Table.
                        Dim resultTable = DirectCast(MyBase.GetSafeChildTableProperties("CMISST01"), CMISST01View.CMISST01Table)
                        ' resultRows holds the CMISST01 rows whose REFPKEY equals this row's PKEY,
                        ' taken from the index kept on REFPKEYColumn.
                        Dim resultRows As ModelRowCollection = resultTable.IndexContainer.GetIndex(resultTable.REFPKEYColumn).Rows(Me.PKEY)
                        If resultRows.Count > rowIndex Then
                            result = DirectCast(resultRows(rowIndex), CMISST01View.CMISST01Table.CMISST01Row)
                        ElseIf ensureRow Then
                            ' Appends rows until rowIndex is in range. With 1 existing child and
                            ' rowIndex 3, it adds rows with IDX 1, 2 and 3, stops when the count
                            ' reaches 4, and returns the last one added, whose IDX equals
                            ' rowIndex. The loop ends only if resultRows grows as AddRow adds
                            ' rows.
                            Do
                                result = DirectCast(resultTable.NewRow(), CMISST01View.CMISST01Table.CMISST01Row)
                                ' Each new child gets a fresh Guid in "N" format, 32 hex digits
                                ' without hyphens, as its PKEY.
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' IDX is the count before this row is added, so children created
                                ' here get consecutive positions counting up from the current
                                ' count.
                                result.IDX = resultRows.Count
                                ' AddRow must come after PKEY and REFPKEY are set, so the row
                                ' enters the REFPKEY index under this parent's key and the loop
                                ' condition sees it.
                                resultTable.AddRow(result)
                            Loop While resultRows.Count <= rowIndex
                        Else
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates every CMISST01 child of this row through the same REFPKEY index.
                ''' Unlike the indexed property, it never creates rows.
                ''' </summary>
                Public ReadOnly Property CMISST01_Rows As IEnumerable(Of CMISST01View.CMISST01Table.CMISST01Row)
                    Get
                        Dim resultTable = DirectCast(MyBase.GetSafeChildTableProperties("CMISST01"), CMISST01View.CMISST01Table)
                        Return resultTable.IndexContainer.GetIndex(resultTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of CMISST01View.CMISST01Table.CMISST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first USERDATAENIDBER row whose REFPKEY matches PKEY. If none
                ''' exists, it creates, keys and adds one, so reading this property can add a row to
                ''' the child table. If several children match, only the first is used.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As CMISView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim result As CMISView.USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim resultTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), CMISView.USERDATAENIDBERTable)
                        Dim resultRows As ModelRowCollection = resultTable.IndexContainer.GetIndex(resultTable.REFPKEYColumn).Rows(Me.PKEY)
                        If resultRows.Count <> 0 Then
                            result = DirectCast(resultRows(0), CMISView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            result = DirectCast(resultTable.NewRow(), CMISView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' The new child's PKEY is replaced with a Guid string in "N" format,
                            ' overwriting the RowIdentifier that USERDATAENIDBERTable.InitRow put
                            ' there. REFPKEY ties the child to this row, so the next lookup finds
                            ' it instead of creating another.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            resultTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Stored in the USERDATAENIDBER child's VALUEDB. Because the getter goes through
                ''' USERDATAENIDBER_Row, even a read creates that child if it is missing.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim targetchildrow = Me.USERDATAENIDBER_Row
                        ' Writes only when the shared string comparison reports a difference.
                        ' VALUE is set to the same string as VALUEDB, so LastModifiedBy_DESC
                        ' returns the new value until VALUE is changed elsewhere.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(targetchildrow.VALUEDB, value) Then
                            targetchildrow.VALUEDB = value
                            targetchildrow.VALUE = value
                        End If
                        ' Clearing the local only drops this reference; the child row stays in its
                        ' table. The other setters end the same way.
                        targetchildrow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the same child row that LastModifiedBy writes. It also creates
                ''' that child on first read.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create steps as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
                ''' child table.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As CMISView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim result As CMISView.USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim resultTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), CMISView.USERDATZUIDBERTable)
                        Dim resultRows As ModelRowCollection = resultTable.IndexContainer.GetIndex(resultTable.REFPKEYColumn).Rows(Me.PKEY)
                        If resultRows.Count <> 0 Then
                            result = DirectCast(resultRows(0), CMISView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = DirectCast(resultTable.NewRow(), CMISView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            resultTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Mirrors LastModifiedBy but is stored in the USERDATZUIDBER child: it reads
                ''' VALUEDB, and a changed write sets VALUEDB and VALUE together.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim targetchildrow = Me.USERDATZUIDBER_Row
                        ' An equal value leaves both columns untouched, so assigning the current
                        ' Author again changes no column.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(targetchildrow.VALUEDB, value) Then
                            targetchildrow.VALUEDB = value
                            targetchildrow.VALUE = value
                        End If
                        targetchildrow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns the USERDATZUIDBER child's VALUE, which the Author setter keeps equal to
                ''' VALUEDB whenever it writes.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create lookup for the CONTEXT child, keyed like the others by REFPKEY
                ''' equal to PKEY. A missing child is created, given a Guid PKEY and added on read.
                ''' </summary>
                Public ReadOnly Property CONTEXT_Row As CMISView.CONTEXTTable.CONTEXTRow
                    Get
                        Dim result As CMISView.CONTEXTTable.CONTEXTRow
                        Dim resultTable = DirectCast(MyBase.GetSafeChildTableProperties("CONTEXT"), CMISView.CONTEXTTable)
                        Dim resultRows As ModelRowCollection = resultTable.IndexContainer.GetIndex(resultTable.REFPKEYColumn).Rows(Me.PKEY)
                        If resultRows.Count <> 0 Then
                            result = DirectCast(resultRows(0), CMISView.CONTEXTTable.CONTEXTRow)
                        Else
                            result = DirectCast(resultTable.NewRow(), CMISView.CONTEXTTable.CONTEXTRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            resultTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Stores its code in the CONTEXT child's VALUEDB and a copy in VALUE. Setting
                ''' CONTEXT from "A" to "B" leaves VALUEDB and VALUE both "B" and VALUE1 and VALUE2
                ''' set to Nothing, while setting "B" again changes nothing at all.
                ''' </summary>
                Public Property CONTEXT As String
                    Get
                        Return Me.CONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim targetchildrow = Me.CONTEXT_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(targetchildrow.VALUEDB, value) Then
                            targetchildrow.VALUEDB = value
                            targetchildrow.VALUE = value
                            ' VALUE1 is the column tagged ColFunction "GALBETO" in
                            ' CONTEXTTable.AddColumns, and VALUE2 is tagged "QMODE". Both are
                            ' cleared together.
                            targetchildrow.VALUE1 = Nothing
                            targetchildrow.VALUE2 = Nothing
                        End If
                        targetchildrow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Reads the CONTEXT child's VALUE. CMISRowView shows the same column under the
                ''' caption CONTEXT_DESC.
                ''' </summary>
                Public ReadOnly Property CONTEXT_DESC As String
                    Get
                        Return Me.CONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create lookup for the EXTERNALTYPEIDSELECTOR child, with the same steps
                ''' as CONTEXT_Row.
                ''' </summary>
                Public ReadOnly Property EXTERNALTYPEIDSELECTOR_Row As CMISView.EXTERNALTYPEIDSELECTORTable.EXTERNALTYPEIDSELECTORRow
                    Get
                        Dim result As CMISView.EXTERNALTYPEIDSELECTORTable.EXTERNALTYPEIDSELECTORRow
                        Dim resultTable = DirectCast(MyBase.GetSafeChildTableProperties("EXTERNALTYPEIDSELECTOR"), CMISView.EXTERNALTYPEIDSELECTORTable)
                        Dim resultRows As ModelRowCollection = resultTable.IndexContainer.GetIndex(resultTable.REFPKEYColumn).Rows(Me.PKEY)
                        If resultRows.Count <> 0 Then
                            result = DirectCast(resultRows(0), CMISView.EXTERNALTYPEIDSELECTORTable.EXTERNALTYPEIDSELECTORRow)
                        Else
                            result = DirectCast(resultTable.NewRow(), CMISView.EXTERNALTYPEIDSELECTORTable.EXTERNALTYPEIDSELECTORRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            resultTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Like CONTEXT, but a changed value resets only VALUE1, the column AddColumns tags
                ''' with ColFunction "AQNAME". This child table has no VALUE2.
                ''' </summary>
                Public Property EXTERNALTYPEIDSELECTOR As String
                    Get
                        Return Me.EXTERNALTYPEIDSELECTOR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim targetchildrow = Me.EXTERNALTYPEIDSELECTOR_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(targetchildrow.VALUEDB, value) Then
                            targetchildrow.VALUEDB = value
                            targetchildrow.VALUE = value
                            targetchildrow.VALUE1 = Nothing
                        End If
                        targetchildrow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the EXTERNALTYPEIDSELECTOR child. CMISRowView shows that column
                ''' as EXTERNALTYPEIDSELECTOR_DESC.
                ''' </summary>
                Public ReadOnly Property EXTERNALTYPEIDSELECTOR_DESC As String
                    Get
                        Return Me.EXTERNALTYPEIDSELECTOR_Row.VALUE
                    End Get
                End Property
#End Region ' related rows

            End Class ' CMISRow

        End Class ' CMISTable

        ''' <summary>
        ''' Child table under CMISTable with thirteen columns: the key, the REFPKEY link, IDX, five
        ''' ID columns and five VALUE columns. CMISRow reads and writes only its VALUEDB and VALUE,
        ''' through LastModifiedBy.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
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
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form for Clone. It builds the same columns but passes no parent table
            ''' to the base constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", DirectCast(0, Integer))
                Me.IDColumn = New ModelColumn(Of String)("ID", DirectCast(Nothing, String))
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", DirectCast(Nothing, String))
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", DirectCast(Nothing, String))
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", DirectCast(Nothing, String))
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", DirectCast(Nothing, String))
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary> Initializes a new instance of the <see cref="USERDATAENIDBERTable"/> class. </summary>
            Public Sub New(ByVal parentTable As CMISView.CMISTable)
                ' Passes the parent to the base constructor. CMISTable.CreateChildTables calls
                ' this form and then relates its own PKEY to this table's REFPKEY.
                MyBase.New("USERDATAENIDBER", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", DirectCast(0, Integer))
                Me.IDColumn = New ModelColumn(Of String)("ID", DirectCast(Nothing, String))
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", DirectCast(Nothing, String))
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", DirectCast(Nothing, String))
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", DirectCast(Nothing, String))
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", DirectCast(Nothing, String))
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New CMISView.USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Adds all thirteen columns in declaration order. Both constructors use it, so clones
            ''' keep the same layout.
            ''' </summary>
            Protected Sub AddColumns()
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
            End Sub

            ''' <summary>
            ''' Uses the row's own RowIdentifier as its initial key. CMISRow replaces it with a Guid
            ''' string when it creates the child through USERDATAENIDBER_Row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow always routes through InitRow, so no row leaves here with an empty key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New CMISView.USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CMISView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' tkChildData marks this as a child table, unlike the parent CMISTable, which reports
            ''' tkData.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkChildData
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property reaches its column by casting
            ''' _container to that table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CMISView.USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "row properties"


                ''' <summary>
                ''' For rows created by CMISRow.USERDATAENIDBER_Row this holds a Guid string; for
                ''' rows from NewRow alone it holds the RowIdentifier.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the parent CMIS row's PKEY. The index on this column is how CMISRow finds
                ''' the child.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Not assigned by USERDATAENIDBER_Row; the column was created with 0 as its
                ''' default.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and VALUEDB are the pair that CMISRow.LastModifiedBy writes together.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what LastModifiedBy returns. VALUE is what LastModifiedBy_DESC
                ''' returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region ' row properties

            End Class ' USERDATAENIDBERRow

        End Class ' USERDATAENIDBERTable

        ''' <summary>
        ''' Same columns, key handling and constructors as USERDATAENIDBERTable, under the table
        ''' name USERDATZUIDBER. CMISRow uses it for Author.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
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
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form for Clone, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", DirectCast(0, Integer))
                Me.IDColumn = New ModelColumn(Of String)("ID", DirectCast(Nothing, String))
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", DirectCast(Nothing, String))
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", DirectCast(Nothing, String))
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", DirectCast(Nothing, String))
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", DirectCast(Nothing, String))
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary> Initializes a new instance of the <see cref="USERDATZUIDBERTable"/> class. </summary>
            Public Sub New(ByVal parentTable As CMISView.CMISTable)
                ' Parent-bound form called from CMISTable.CreateChildTables, before the relation
                ' CMIS_USERDATZUIDBER is created.
                MyBase.New("USERDATZUIDBER", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", DirectCast(0, Integer))
                Me.IDColumn = New ModelColumn(Of String)("ID", DirectCast(Nothing, String))
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", DirectCast(Nothing, String))
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", DirectCast(Nothing, String))
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", DirectCast(Nothing, String))
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", DirectCast(Nothing, String))
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New CMISView.USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Adds the thirteen columns in declaration order for both constructors.
            ''' </summary>
            Protected Sub AddColumns()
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
            End Sub

            ''' <summary>
            ''' Seeds the key from RowIdentifier; USERDATZUIDBER_Row then overwrites it with a Guid
            ''' string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New CMISView.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CMISView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Child-table kind, like the other three child tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkChildData
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable; each property casts _container to that table.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CMISView.USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "row properties"


                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Matches the parent's PKEY. CMISRow.USERDATZUIDBER_Row sets it on creation and
                ''' looks children up by it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is written together with VALUEDB by the Author setter and read by
                ''' Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what Author returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region ' row properties

            End Class ' USERDATZUIDBERRow

        End Class ' USERDATZUIDBERTable

        ''' <summary>
        ''' Child table with ten columns and no ID columns. Besides the key, the REFPKEY link, IDX
        ''' and the five VALUE columns, it has VALUE1 and VALUE2, which the CMISRow.CONTEXT setter
        ''' clears.
        ''' </summary>
        Public Class CONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form for Clone. It creates the same ten columns, and AddColumns also
            ''' sets the same ColFunction tags.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CONTEXT")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", DirectCast(0, Integer))
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", DirectCast(Nothing, String))
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", DirectCast(Nothing, String))
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary> Initializes a new instance of the <see cref="CONTEXTTable"/> class. </summary>
            Public Sub New(ByVal parentTable As CMISView.CMISTable)
                ' Parent-bound form called from CMISTable.CreateChildTables, before the relation
                ' CMIS_CONTEXT is created.
                MyBase.New("CONTEXT", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", DirectCast(0, Integer))
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", DirectCast(Nothing, String))
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", DirectCast(Nothing, String))
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New CMISView.CONTEXTTable())
            End Function

            ''' <summary>
            ''' Each tagged column is tagged right after being added, by setting the ColFunction
            ''' entry of its ExtendedProperties. Both constructors call this, so clones carry the
            ''' tags too.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"
                Me.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' Seeds the key from RowIdentifier; CONTEXT_Row in CMISRow overwrites it with a Guid
            ''' string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New CMISView.CONTEXTTable.CONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CMISView.CONTEXTTable.CONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' Child-table kind, as for the other children of CMISTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkChildData
                End Get
            End Property

            ''' <summary>
            ''' Typed row of CONTEXTTable; each property casts _container to that table.
            ''' </summary>
            Public Class CONTEXTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CMISView.CONTEXTTable)
                    MyBase.New(table)
                End Sub

#Region "row properties"


                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(MyBase._container, CMISView.CONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(MyBase._container, CMISView.CONTEXTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE holds the copy that CMISRow.CONTEXT writes alongside VALUEDB. CMISRowView
                ''' shows it as CONTEXT_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the value CMISRow.CONTEXT returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 and VALUE2 are reset to Nothing whenever CMISRow.CONTEXT receives a
                ''' different value. A value written here before such a change does not survive it.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.CONTEXTTable).VALUE2Column, value)
                    End Set
                End Property
#End Region ' row properties

            End Class ' CONTEXTRow

        End Class ' CONTEXTTable

        ''' <summary>
        ''' Child table with nine columns: the key, the REFPKEY link, IDX, the five VALUE columns
        ''' and VALUE1.
        ''' </summary>
        Public Class EXTERNALTYPEIDSELECTORTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form for Clone. It builds the same nine columns and the VALUE1 tag.
            ''' </summary>
            Protected Sub New()
                MyBase.New("EXTERNALTYPEIDSELECTOR")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", DirectCast(0, Integer))
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", DirectCast(Nothing, String))
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary> Initializes a new instance of the <see cref="EXTERNALTYPEIDSELECTORTable"/> class. </summary>
            Public Sub New(ByVal parentTable As CMISView.CMISTable)
                ' Parent-bound form called from CMISTable.CreateChildTables, before the relation
                ' CMIS_EXTERNALTYPEIDSELECTOR is created.
                MyBase.New("EXTERNALTYPEIDSELECTOR", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String))
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", DirectCast(0, Integer))
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", DirectCast(Nothing, String))
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New CMISView.EXTERNALTYPEIDSELECTORTable())
            End Function

            ''' <summary>
            ''' VALUE1 is added before its ColFunction entry is set, so the tagged column object is
            ''' the one held in Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "AQNAME"
            End Sub

            ''' <summary>
            ''' Seeds the key from RowIdentifier; EXTERNALTYPEIDSELECTOR_Row overwrites it with a
            ''' Guid string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New CMISView.EXTERNALTYPEIDSELECTORTable.EXTERNALTYPEIDSELECTORRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CMISView.EXTERNALTYPEIDSELECTORTable.EXTERNALTYPEIDSELECTORRow)
                End Get
            End Property

            ''' <summary>
            ''' Child-table kind, matching the other children.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkChildData
                End Get
            End Property

            ''' <summary>
            ''' Typed row of EXTERNALTYPEIDSELECTORTable; each property casts _container to that
            ''' table.
            ''' </summary>
            Public Class EXTERNALTYPEIDSELECTORRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CMISView.EXTERNALTYPEIDSELECTORTable)
                    MyBase.New(table)
                End Sub

#Region "row properties"


                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what CMISRow.EXTERNALTYPEIDSELECTOR returns and writes. VALUE
                ''' receives the same string on each changed write.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only dependent column here. CMISRow.EXTERNALTYPEIDSELECTOR resets it to
                ''' Nothing on every changed value.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CMISView.EXTERNALTYPEIDSELECTORTable).VALUE1Column, value)
                    End Set
                End Property
#End Region ' row properties

            End Class ' EXTERNALTYPEIDSELECTORRow

        End Class ' EXTERNALTYPEIDSELECTORTable

        Partial Public Class CMISRowView
            Inherits ObroFen.Data.ModelRowView
#Region "columns"


            ''' <summary>
            ''' CMISRowView properties read and write through the CMISView columns, casting
            ''' _container to CMISView. DisplayName supplies the caption, which for the CMIS group
            ''' drops the CMIS_ prefix, so CMIS_BEZEICHNUNG shows as BEZEICHNUNG.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property CMIS_BEZEICHNUNG As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CMIS_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CMIS_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption without prefix, like the other CMIS group columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("EXTERNALFALLBACKTYPEID")>
            Public Property CMIS_EXTERNALFALLBACKTYPEID As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CMIS_EXTERNALFALLBACKTYPEIDColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CMIS_EXTERNALFALLBACKTYPEIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writable here like every view column. The child lookups in CMISRow use this value as
            ''' the REFPKEY they match.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property CMIS_PKEY As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CMIS_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CMIS_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer column whose view default is 0, the same as in the table.
            ''' </summary>
            <System.ComponentModel.DisplayName("SYNCDIRECTION")>
            Public Property CMIS_SYNCDIRECTION As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(MyBase._container, CMISView).CMIS_SYNCDIRECTIONColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(Of Integer)(CType(MyBase._container, CMISView).CMIS_SYNCDIRECTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned CONTEXT_DESC to match the CMISRow property that reads the same VALUE
            ''' column of the CONTEXT child.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONTEXT_DESC")>
            Public Property CONTEXT_VALUE As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 and VALUE2 keep their view column names as captions; CMISRow.CONTEXT resets
            ''' both whenever the code changes.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONTEXT_VALUE1")>
            Public Property CONTEXT_VALUE1 As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CONTEXT_VALUE2")>
            Public Property CONTEXT_VALUE2 As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned CONTEXT because VALUEDB is the column that CMISRow.CONTEXT reads and
            ''' writes. This setter writes the mapped column alone and does not itself clear VALUE1
            ''' and VALUE2 the way CMISRow.CONTEXT does.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONTEXT")>
            Public Property CONTEXT_VALUEDB As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining CONTEXT columns keep their view column names as captions.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONTEXT_VALUEFIC")>
            Public Property CONTEXT_VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
            Public Property CONTEXT_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CONTEXT_VALUEQMODE")>
            Public Property CONTEXT_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).CONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned EXTERNALTYPEIDSELECTOR_DESC to match the CMISRow property that reads the
            ''' same VALUE column.
            ''' </summary>
            <System.ComponentModel.DisplayName("EXTERNALTYPEIDSELECTOR_DESC")>
            Public Property EXTERNALTYPEIDSELECTOR_VALUE As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 is the column CMISRow.EXTERNALTYPEIDSELECTOR resets on a changed value.
            ''' </summary>
            <System.ComponentModel.DisplayName("EXTERNALTYPEIDSELECTOR_VALUE1")>
            Public Property EXTERNALTYPEIDSELECTOR_VALUE1 As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned EXTERNALTYPEIDSELECTOR after the CMISRow property that owns VALUEDB. This
            ''' setter does not itself reset VALUE1 as that property does.
            ''' </summary>
            <System.ComponentModel.DisplayName("EXTERNALTYPEIDSELECTOR")>
            Public Property EXTERNALTYPEIDSELECTOR_VALUEDB As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("EXTERNALTYPEIDSELECTOR_VALUEFIC")>
            Public Property EXTERNALTYPEIDSELECTOR_VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAM")>
            Public Property EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last view property. Its position matches the last column added in CreateColumns, so
            ''' both lists end with the same column.
            ''' </summary>
            <System.ComponentModel.DisplayName("EXTERNALTYPEIDSELECTOR_VALUEQMODE")>
            Public Property EXTERNALTYPEIDSELECTOR_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(MyBase._container, CMISView).EXTERNALTYPEIDSELECTOR_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region ' columns

        End Class ' CMISRowView

    End Class ' CMISView

End Namespace ' PO7DataClassLibrary.BaseTypes.PS.CMIS
