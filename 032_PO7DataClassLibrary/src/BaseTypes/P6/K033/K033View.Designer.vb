Option Strict Off
Option Explicit On

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Common
Imports System.ComponentModel
Imports ColumnInfosDump

Namespace BaseTypes.P6.K033

    Partial Public Class K033View
        Inherits ObroFen.Data.Specialized.ModelView

        ' View columns
        Protected _K033_AGEBColumn As ModelColumn(Of Integer, Integer)
        Protected _K033_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _K033_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Protected _K033_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Protected _K033_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Protected _K033_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
        Protected _K033_IST4PMColumn As ModelColumn(Of Integer, Integer)
        Protected _K033_PKEYColumn As ModelColumn(Of String, String)
        Protected _K033_RGAUSColumn As ModelColumn(Of Integer, Integer)
        Protected _K033_RGEINColumn As ModelColumn(Of Integer, Integer)
        Protected _K033_USERÄN1Column As ModelColumn(Of String, String)
        Protected _K033_USERÄN2Column As ModelColumn(Of String, String)
        Protected _K033_USERÄN3Column As ModelColumn(Of String, String)
        Protected _K033_USERZUColumn As ModelColumn(Of String, String)
        Protected _BEHÖRDE_VALUEColumn As ModelColumn(Of String, String)
        Protected _BEHÖRDE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BEHÖRDE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BEHÖRDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BEHÖRDE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KLASSE_VALUEColumn As ModelColumn(Of String, String)
        Protected _KLASSE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _KLASSE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KLASSE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KLASSE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KOSTAUSWERT_VALUEColumn As ModelColumn(Of String, String)
        Protected _KOSTAUSWERT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _KOSTAUSWERT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KOSTAUSWERT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KOSTAUSWERT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UMSATZ_VALUEColumn As ModelColumn(Of String, String)
        Protected _UMSATZ_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UMSATZ_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UMSATZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UMSATZ_VALUEQMODEColumn As ModelColumn(Of String, String)

        Public Sub New(ByVal document As K033Document)
            Me.New(New K033Table(document))
        End Sub

        Public Sub New(ByVal mt As K033Table)
            MyBase.New("K033", mt)
        End Sub

        Public Sub New(ByVal parentRow As K033RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K033", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K033Table.K033Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K033", parentRow, relation)
        End Sub

        ''' <inheritdoc/>
        Protected Overrides Sub CreateColumns()
            Dim mainTable As K033Table = DirectCast(_tables.Value("K033"), K033Table)
            Dim behördeChild As BEHÖRDETable = DirectCast(_tables.Value("BEHÖRDE"), BEHÖRDETable)
            Dim klasseChild As KLASSETable = DirectCast(_tables.Value("KLASSE"), KLASSETable)
            Dim kostauswertChild As KOSTAUSWERTTable = DirectCast(_tables.Value("KOSTAUSWERT"), KOSTAUSWERTTable)
            Dim umsatzChild As UMSATZTable = DirectCast(_tables.Value("UMSATZ"), UMSATZTable)

            _K033_AGEBColumn = New ModelColumn(Of Integer, Integer)("K033_AGEB", mainTable.AGEBColumn, Nothing, 0)
            Columns.Add(_K033_AGEBColumn)
            _K033_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K033_BEZEICHNUNG", mainTable.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_K033_BEZEICHNUNGColumn)
            _K033_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("K033_DATUMÄN1", mainTable.DATUMÄN1Column, Nothing, DateTime.MinValue)
            Columns.Add(_K033_DATUMÄN1Column)
            _K033_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("K033_DATUMÄN2", mainTable.DATUMÄN2Column, Nothing, DateTime.MinValue)
            Columns.Add(_K033_DATUMÄN2Column)
            _K033_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("K033_DATUMÄN3", mainTable.DATUMÄN3Column, Nothing, DateTime.MinValue)
            Columns.Add(_K033_DATUMÄN3Column)
            _K033_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("K033_DATUMZU", mainTable.DATUMZUColumn, Nothing, DateTime.MinValue)
            Columns.Add(_K033_DATUMZUColumn)
            _K033_IST4PMColumn = New ModelColumn(Of Integer, Integer)("K033_IST4PM", mainTable.IST4PMColumn, Nothing, 0)
            Columns.Add(_K033_IST4PMColumn)
            _K033_PKEYColumn = New ModelColumn(Of String, String)("K033_PKEY", mainTable.PKEYColumn, Nothing, Nothing)
            Columns.Add(_K033_PKEYColumn)
            _K033_RGAUSColumn = New ModelColumn(Of Integer, Integer)("K033_RGAUS", mainTable.RGAUSColumn, Nothing, 0)
            Columns.Add(_K033_RGAUSColumn)
            _K033_RGEINColumn = New ModelColumn(Of Integer, Integer)("K033_RGEIN", mainTable.RGEINColumn, Nothing, 0)
            Columns.Add(_K033_RGEINColumn)
            _K033_USERÄN1Column = New ModelColumn(Of String, String)("K033_USERÄN1", mainTable.USERÄN1Column, Nothing, Nothing)
            Columns.Add(_K033_USERÄN1Column)
            _K033_USERÄN2Column = New ModelColumn(Of String, String)("K033_USERÄN2", mainTable.USERÄN2Column, Nothing, Nothing)
            Columns.Add(_K033_USERÄN2Column)
            _K033_USERÄN3Column = New ModelColumn(Of String, String)("K033_USERÄN3", mainTable.USERÄN3Column, Nothing, Nothing)
            Columns.Add(_K033_USERÄN3Column)
            _K033_USERZUColumn = New ModelColumn(Of String, String)("K033_USERZU", mainTable.USERZUColumn, Nothing, Nothing)
            Columns.Add(_K033_USERZUColumn)
            _BEHÖRDE_VALUEColumn = New ModelColumn(Of String, String)("BEHÖRDE_VALUE", behördeChild.VALUEColumn, Nothing, Nothing)
            Columns.Add(_BEHÖRDE_VALUEColumn)
            _BEHÖRDE_VALUEDBColumn = New ModelColumn(Of String, String)("BEHÖRDE_VALUEDB", behördeChild.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_BEHÖRDE_VALUEDBColumn)
            _BEHÖRDE_VALUEFICColumn = New ModelColumn(Of String, String)("BEHÖRDE_VALUEFIC", behördeChild.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_BEHÖRDE_VALUEFICColumn)
            _BEHÖRDE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEHÖRDE_VALUEINFOCONDPARAM", behördeChild.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BEHÖRDE_VALUEINFOCONDPARAMColumn)
            _BEHÖRDE_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEHÖRDE_VALUEQMODE", behördeChild.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_BEHÖRDE_VALUEQMODEColumn)
            _KLASSE_VALUEColumn = New ModelColumn(Of String, String)("KLASSE_VALUE", klasseChild.VALUEColumn, Nothing, Nothing)
            Columns.Add(_KLASSE_VALUEColumn)
            _KLASSE_VALUEDBColumn = New ModelColumn(Of String, String)("KLASSE_VALUEDB", klasseChild.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_KLASSE_VALUEDBColumn)
            _KLASSE_VALUEFICColumn = New ModelColumn(Of String, String)("KLASSE_VALUEFIC", klasseChild.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_KLASSE_VALUEFICColumn)
            _KLASSE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSE_VALUEINFOCONDPARAM", klasseChild.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_KLASSE_VALUEINFOCONDPARAMColumn)
            _KLASSE_VALUEQMODEColumn = New ModelColumn(Of String, String)("KLASSE_VALUEQMODE", klasseChild.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_KLASSE_VALUEQMODEColumn)
            _KOSTAUSWERT_VALUEColumn = New ModelColumn(Of String, String)("KOSTAUSWERT_VALUE", kostauswertChild.VALUEColumn, Nothing, Nothing)
            Columns.Add(_KOSTAUSWERT_VALUEColumn)
            _KOSTAUSWERT_VALUEDBColumn = New ModelColumn(Of String, String)("KOSTAUSWERT_VALUEDB", kostauswertChild.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_KOSTAUSWERT_VALUEDBColumn)
            _KOSTAUSWERT_VALUEFICColumn = New ModelColumn(Of String, String)("KOSTAUSWERT_VALUEFIC", kostauswertChild.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_KOSTAUSWERT_VALUEFICColumn)
            _KOSTAUSWERT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KOSTAUSWERT_VALUEINFOCONDPARAM", kostauswertChild.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_KOSTAUSWERT_VALUEINFOCONDPARAMColumn)
            _KOSTAUSWERT_VALUEQMODEColumn = New ModelColumn(Of String, String)("KOSTAUSWERT_VALUEQMODE", kostauswertChild.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_KOSTAUSWERT_VALUEQMODEColumn)
            _UMSATZ_VALUEColumn = New ModelColumn(Of String, String)("UMSATZ_VALUE", umsatzChild.VALUEColumn, Nothing, Nothing)
            Columns.Add(_UMSATZ_VALUEColumn)
            _UMSATZ_VALUEDBColumn = New ModelColumn(Of String, String)("UMSATZ_VALUEDB", umsatzChild.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_UMSATZ_VALUEDBColumn)
            _UMSATZ_VALUEFICColumn = New ModelColumn(Of String, String)("UMSATZ_VALUEFIC", umsatzChild.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_UMSATZ_VALUEFICColumn)
            _UMSATZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UMSATZ_VALUEINFOCONDPARAM", umsatzChild.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_UMSATZ_VALUEINFOCONDPARAMColumn)
            _UMSATZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UMSATZ_VALUEQMODE", umsatzChild.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_UMSATZ_VALUEQMODEColumn)
        End Sub

        Public ReadOnly Property K033_AGEBColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K033_AGEBColumn
            End Get
        End Property

        Public ReadOnly Property K033_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _K033_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property K033_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K033_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property K033_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K033_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property K033_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K033_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property K033_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K033_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property K033_IST4PMColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K033_IST4PMColumn
            End Get
        End Property

        Public ReadOnly Property K033_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _K033_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property K033_RGAUSColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K033_RGAUSColumn
            End Get
        End Property

        Public ReadOnly Property K033_RGEINColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K033_RGEINColumn
            End Get
        End Property

        Public ReadOnly Property K033_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return _K033_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property K033_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _K033_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property K033_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _K033_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property K033_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _K033_USERZUColumn
            End Get
        End Property

        Public ReadOnly Property BEHÖRDE_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BEHÖRDE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEHÖRDE_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BEHÖRDE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEHÖRDE_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BEHÖRDE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEHÖRDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BEHÖRDE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEHÖRDE_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BEHÖRDE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSE_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KLASSE_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KLASSE_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KLASSE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KLASSE_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KOSTAUSWERT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTAUSWERT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KOSTAUSWERT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTAUSWERT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KOSTAUSWERT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTAUSWERT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KOSTAUSWERT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTAUSWERT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KOSTAUSWERT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTAUSWERT_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UMSATZ_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UMSATZ_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UMSATZ_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UMSATZ_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property UMSATZ_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UMSATZ_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UMSATZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UMSATZ_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UMSATZ_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UMSATZ_VALUEQMODEColumn
            End Get
        End Property

        ''' <inheritdoc/>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New K033RowView(Me, DirectCast(innerRow, K033Table.K033Row))
        End Function

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K033RowView)
            End Get
        End Property

        ' Inner class for the main table
        Public Class K033Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Class columns
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of DateTime)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of DateTime)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of DateTime)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of DateTime)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly RGAUSColumn As ModelColumn(Of Integer)
            Public ReadOnly RGEINColumn As ModelColumn(Of Integer)
            Public ReadOnly AGEBColumn As ModelColumn(Of Integer)
            Public ReadOnly IST4PMColumn As ModelColumn(Of Integer)

            ''' <summary>Constructor for a generic table</summary>
            ''' <remarks>Never call this constructors on your own</remarks>
            Protected Sub New()
                MyBase.New("K033")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1")
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2")
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3")
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU")
                USERZUColumn = New ModelColumn(Of String)("USERZU")
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                RGAUSColumn = New ModelColumn(Of Integer)("RGAUS")
                RGEINColumn = New ModelColumn(Of Integer)("RGEIN")
                AGEBColumn = New ModelColumn(Of Integer)("AGEB")
                IST4PMColumn = New ModelColumn(Of Integer)("IST4PM")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Constructor for a generic table within the document</summary>
            ''' <param name="document">The base document to which the table belongs</param>
            ''' <remarks>This constructors is called once (at document level) 
            ''' but reused many times when creating a new view to the table</remarks>
            Public Sub New(ByVal document As K033Document)
                MyBase.New("K033", document)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1")
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2")
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3")
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU")
                USERZUColumn = New ModelColumn(Of String)("USERZU")
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                RGAUSColumn = New ModelColumn(Of Integer)("RGAUS")
                RGEINColumn = New ModelColumn(Of Integer)("RGEIN")
                AGEBColumn = New ModelColumn(Of Integer)("AGEB")
                IST4PMColumn = New ModelColumn(Of Integer)("IST4PM")
                AddColumns()
                CreateChildTables()
                CreateRelation("K033_BV_STORTRGAUSBER", Columns.Column("PKEY"), Me.Column("BV_STORTRGAUSBER", "REFPKEY"), True)
                CreateRelation("K033_BV_STORTRGEINBER", Columns.Column("PKEY"), Me.Column("BV_STORTRGEINBER", "REFPKEY"), True)
                CreateRelation("K033_BEHÖRDE", Columns.Column("PKEY"), Me.Column("BEHÖRDE", "REFPKEY"), True)
                CreateRelation("K033_KLASSE", Columns.Column("PKEY"), Me.Column("KLASSE", "REFPKEY"), True)
                CreateRelation("K033_KOSTAUSWERT", Columns.Column("PKEY"), Me.Column("KOSTAUSWERT", "REFPKEY"), True)
                CreateRelation("K033_UMSATZ", Columns.Column("PKEY"), Me.Column("UMSATZ", "REFPKEY"), True)
                CreateRelation("K033_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("K033_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <inheritdoc/>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New K033Table())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(RGAUSColumn)
                Columns.Add(RGEINColumn)
                Columns.Add(AGEBColumn)
                Columns.Add(IST4PMColumn)
            End Sub

            ''' <summary>Creates child tables</summary>
            Protected Overridable Sub CreateChildTables()
                Dim newBV_STORTRGAUSBERTable = New BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable(Me)
                Dim newBV_STORTRGEINBERTable = New BV_STORTRGEINBERView.BV_STORTRGEINBERTable(Me)
                Dim newBEHÖRDETable = New BEHÖRDETable(Me)
                Dim newKLASSETable = New KLASSETable(Me)
                Dim newKOSTAUSWERTTable = New KOSTAUSWERTTable(Me)
                Dim newUMSATZTable = New UMSATZTable(Me)
                Dim newUSERDATAENIDBERTable = New USERDATAENIDBERTable(Me)
                Dim newUSERDATZUIDBERTable = New USERDATZUIDBERTable(Me)
            End Sub

            ''' <inheritdoc/>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New K033View(Me)
            End Function

            ''' <inheritdoc/>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return MyBase.InitRow(result)
            End Function

            ''' <inheritdoc/>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New K033Row(Me))
            End Function

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K033Table.K033Row)
                End Get
            End Property

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BaseTypeTable
                End Get
            End Property

            '''<summary>Class to work on the table within the document</summary>
            Public Class K033Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As K033Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K033Table).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, K033Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, K033Table).DATUMÄN1Column)
                    End Get
                    Set
                        Me.Set(Of Date)(DirectCast(_container, K033Table).DATUMÄN1Column, Value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K033Table).USERÄN1Column)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, K033Table).USERÄN1Column, Value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, K033Table).DATUMÄN2Column)
                    End Get
                    Set
                        Me.Set(Of Date)(DirectCast(_container, K033Table).DATUMÄN2Column, Value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K033Table).USERÄN2Column)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, K033Table).USERÄN2Column, Value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, K033Table).DATUMÄN3Column)
                    End Get
                    Set
                        Me.Set(Of Date)(DirectCast(_container, K033Table).DATUMÄN3Column, Value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K033Table).USERÄN3Column)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, K033Table).USERÄN3Column, Value)
                    End Set
                End Property

                Public Property DATUMZU As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, K033Table).DATUMZUColumn)
                    End Get
                    Set
                        Me.Set(Of Date)(DirectCast(_container, K033Table).DATUMZUColumn, Value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K033Table).USERZUColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, K033Table).USERZUColumn, Value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K033Table).BEZEICHNUNGColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, K033Table).BEZEICHNUNGColumn, Value)
                    End Set
                End Property

                Public Property RGAUS As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, K033Table).RGAUSColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, K033Table).RGAUSColumn, Value)
                    End Set
                End Property

                Public Property RGEIN As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, K033Table).RGEINColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, K033Table).RGEINColumn, Value)
                    End Set
                End Property

                Public Property AGEB As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, K033Table).AGEBColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, K033Table).AGEBColumn, Value)
                    End Set
                End Property

                Public Property IST4PM As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, K033Table).IST4PMColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, K033Table).IST4PMColumn, Value)
                    End Set
                End Property

                ''' <summary>Row for BV_STORTRGAUSBER child table</summary>
                Default Public ReadOnly Property BV_STORTRGAUSBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow
                    Get
                        Dim bV_STORTRGAUSBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_STORTRGAUSBER"), BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable)
                        Dim collection = bV_STORTRGAUSBERTable.IndexContainer.GetIndex(bV_STORTRGAUSBERTable.REFPKEYColumn).Rows(PKEY)
                        If collection.Count > rowIndex Then
                            Return DirectCast(collection(rowIndex), BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow)
                        ElseIf ensureRow Then
                            Dim currRow As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow = Nothing
                            Do
                                currRow = DirectCast(bV_STORTRGAUSBERTable.NewRow(), BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow)
                                currRow.PKEY = Guid.NewGuid.ToString("N")
                                currRow.REFPKEY = Me.PKEY
                                currRow.IDX = collection.Count
                                bV_STORTRGAUSBERTable.AddRow(currRow)
                            Loop Until collection.Count > rowIndex
                            Return currRow
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>Enumerates BV_STORTRGAUSBER_Row(s) from parent row.</summary>
                ''' <remarks>For each row BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow is returned. This IEnumerable
                ''' should be empty if no child row exists.</remarks>
                Public ReadOnly Property BV_STORTRGAUSBER_Rows As IEnumerable(Of BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow)
                    Get
                        '  Indexe DB-Work for Children
                        Dim bV_STORTRGAUSBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_STORTRGAUSBER"), BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable)
                        Return bV_STORTRGAUSBERTable.IndexContainer.GetIndex(bV_STORTRGAUSBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow)()
                    End Get
                End Property

                ''' <summary>Current STORTRGAUS value</summary>
                Public Property STORTRGAUSEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGAUSBER_Row(index, False)
                        Return If(value IsNot Nothing, value.STORTRGAUS, Nothing)
                    End Get
                    Set
                        BV_STORTRGAUSBER_Row(index, True).STORTRGAUS = Value
                    End Set
                End Property

                ''' <summary>Current VGRU12RGAUS value</summary>
                Public Property VGRU12RGAUSEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGAUSBER_Row(index, False)
                        Return If(value IsNot Nothing, value.VGRU12RGAUS, Nothing)
                    End Get
                    Set
                        BV_STORTRGAUSBER_Row(index, True).VGRU12RGAUS = Value
                    End Set
                End Property

                ''' <summary>Current KTOIDRGAUS value</summary>
                Public Property KTOIDRGAUSEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGAUSBER_Row(index, False)
                        Return If(value IsNot Nothing, value.KTOIDRGAUS, Nothing)
                    End Get
                    Set
                        BV_STORTRGAUSBER_Row(index, True).KTOIDRGAUS = Value
                    End Set
                End Property

                ''' <summary>Current KTONRRGAUS value</summary>
                Public Property KTONRRGAUSEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGAUSBER_Row(index, False)
                        Return If(value IsNot Nothing, value.KTONRRGAUS, Nothing)
                    End Get
                    Set
                        BV_STORTRGAUSBER_Row(index, True).KTONRRGAUS = Value
                    End Set
                End Property

                ''' <summary>Current KSTNRRGAUS value</summary>
                Public Property KSTNRRGAUSEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGAUSBER_Row(index, False)
                        Return If(value IsNot Nothing, value.KSTNRRGAUS, Nothing)
                    End Get
                    Set
                        BV_STORTRGAUSBER_Row(index, True).KSTNRRGAUS = Value
                    End Set
                End Property

                ''' <summary>Row for BV_STORTRGEINBER child table</summary>
                Public ReadOnly Property BV_STORTRGEINBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow
                    Get
                        Dim bV_STORTRGEINBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_STORTRGEINBER"), BV_STORTRGEINBERView.BV_STORTRGEINBERTable)
                        Dim collection = bV_STORTRGEINBERTable.IndexContainer.GetIndex(bV_STORTRGEINBERTable.REFPKEYColumn).Rows(PKEY)
                        If collection.Count > rowIndex Then
                            Return DirectCast(collection(rowIndex), BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow)
                        ElseIf ensureRow Then
                            Dim currRow As BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow = Nothing
                            Do
                                currRow = DirectCast(bV_STORTRGEINBERTable.NewRow(), BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow)
                                currRow.PKEY = Guid.NewGuid.ToString("N")
                                currRow.REFPKEY = Me.PKEY
                                currRow.IDX = collection.Count
                                bV_STORTRGEINBERTable.AddRow(currRow)
                            Loop Until collection.Count > rowIndex
                            Return currRow
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>Enumerates BV_STORTRGEINBER_Row(s) from parent row.</summary>
                ''' <remarks>For each row BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow is returned. This IEnumerable
                ''' should be empty if no child row exists.</remarks>
                Public ReadOnly Property BV_STORTRGEINBER_Rows As IEnumerable(Of BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow)
                    Get
                        '  Indexe DB-Work for Children
                        Dim bV_STORTRGEINBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_STORTRGEINBER"), BV_STORTRGEINBERView.BV_STORTRGEINBERTable)
                        Return bV_STORTRGEINBERTable.IndexContainer.GetIndex(bV_STORTRGEINBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow)()
                    End Get
                End Property

                ''' <summary>Current STORTRGEIN value</summary>
                Public Property STORTRGEINEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGEINBER_Row(index)
                        Return If(value IsNot Nothing, value.STORTRGEIN, Nothing)
                    End Get
                    Set
                        BV_STORTRGEINBER_Row(index, True).STORTRGEIN = Value
                    End Set
                End Property

                ''' <summary>Current VGRU12RGEIN value</summary>
                Public Property VGRU12RGEINEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGEINBER_Row(index)
                        Return If(value IsNot Nothing, value.VGRU12RGEIN, Nothing)
                    End Get
                    Set
                        BV_STORTRGEINBER_Row(index, True).VGRU12RGEIN = Value
                    End Set
                End Property

                ''' <summary>Current KTOIDRGEIN value</summary>
                Public Property KTOIDRGEINEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGEINBER_Row(index)
                        Return If(value IsNot Nothing, value.KTOIDRGEIN, Nothing)
                    End Get
                    Set
                        BV_STORTRGEINBER_Row(index, True).KTOIDRGEIN = Value
                    End Set
                End Property

                ''' <summary>Current KTONRRGEIN value</summary>
                Public Property KTONRRGEINEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGEINBER_Row(index)
                        Return If(value IsNot Nothing, value.KTONRRGEIN, Nothing)
                    End Get
                    Set
                        BV_STORTRGEINBER_Row(index, True).KTONRRGEIN = Value
                    End Set
                End Property

                ''' <summary>Current KSTNRRGEIN value</summary>
                Public Property KSTNRRGEINEl(ByVal index As Integer) As String
                    Get
                        Dim value = BV_STORTRGEINBER_Row(index)
                        Return If(value IsNot Nothing, value.KSTNRRGEIN, Nothing)
                    End Get
                    Set
                        BV_STORTRGEINBER_Row(index, True).KSTNRRGEIN = Value
                    End Set
                End Property


                ''' <summary>Access to the child row.</summary>
                ''' <remarks>Creates the row if not exists yet.</remarks>
                Public ReadOnly Property BEHÖRDE_Row() As BEHÖRDETable.BEHÖRDERow
                    Get
                        Dim localTable = DirectCast(MyBase.GetSafeChildTableProperties("BEHÖRDE"), BEHÖRDETable)
                        Dim collection = localTable.IndexContainer.GetIndex(localTable.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            Return DirectCast(collection(0), BEHÖRDETable.BEHÖRDERow)
                        End If

                        Dim currRow = DirectCast(localTable.NewRow(), BEHÖRDETable.BEHÖRDERow)
                        currRow.PKEY = Guid.NewGuid.ToString("N")
                        currRow.REFPKEY = Me.PKEY
                        localTable.AddRow(currRow)
                        Return currRow
                    End Get
                End Property

                ''' <summary>Access to BEHÖRDE_Row child speudo property</summary>
                Public Property BEHÖRDE As String
                    Get
                        Return BEHÖRDE_Row.VALUEDB
                    End Get
                    Set
                        Dim currRow = BEHÖRDE_Row
                        With currRow
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Access to BEHÖRDE_Row child speudo property as a description string.</summary>
                Public ReadOnly Property BEHÖRDE_DESC As String
                    Get
                        Return BEHÖRDE_Row.VALUE
                    End Get
                End Property


                ''' <summary>Access to the child row.</summary>
                ''' <remarks>Creates the row if not exists yet.</remarks>
                Public ReadOnly Property KLASSE_Row() As KLASSETable.KLASSERow
                    Get
                        Dim localTable = DirectCast(MyBase.GetSafeChildTableProperties("KLASSE"), KLASSETable)
                        Dim collection = localTable.IndexContainer.GetIndex(localTable.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            Return DirectCast(collection(0), KLASSETable.KLASSERow)
                        End If

                        Dim currRow = DirectCast(localTable.NewRow(), KLASSETable.KLASSERow)
                        currRow.PKEY = Guid.NewGuid.ToString("N")
                        currRow.REFPKEY = Me.PKEY
                        localTable.AddRow(currRow)
                        Return currRow
                    End Get
                End Property

                ''' <summary>Access to KLASSE_Row child speudo property</summary>
                Public Property KLASSE As String
                    Get
                        Return KLASSE_Row.VALUEDB
                    End Get
                    Set
                        Dim currRow = KLASSE_Row
                        With currRow
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Access to KLASSE_Row child speudo property as a description string.</summary>
                Public ReadOnly Property KLASSE_DESC As String
                    Get
                        Return KLASSE_Row.VALUE
                    End Get
                End Property


                ''' <summary>Access to the child row.</summary>
                ''' <remarks>Creates the row if not exists yet.</remarks>
                Public ReadOnly Property KOSTAUSWERT_Row() As KOSTAUSWERTTable.KOSTAUSWERTRow
                    Get
                        Dim localTable = DirectCast(MyBase.GetSafeChildTableProperties("KOSTAUSWERT"), KOSTAUSWERTTable)
                        Dim collection = localTable.IndexContainer.GetIndex(localTable.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            Return DirectCast(collection(0), KOSTAUSWERTTable.KOSTAUSWERTRow)
                        End If

                        Dim currRow = DirectCast(localTable.NewRow(), KOSTAUSWERTTable.KOSTAUSWERTRow)
                        currRow.PKEY = Guid.NewGuid.ToString("N")
                        currRow.REFPKEY = Me.PKEY
                        localTable.AddRow(currRow)
                        Return currRow
                    End Get
                End Property

                ''' <summary>Access to KOSTAUSWERT_Row child speudo property</summary>
                Public Property KOSTAUSWERT As String
                    Get
                        Return KOSTAUSWERT_Row.VALUEDB
                    End Get
                    Set
                        Dim currRow = KOSTAUSWERT_Row
                        With currRow
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Access to KOSTAUSWERT_Row child speudo property as a description string.</summary>
                Public ReadOnly Property KOSTAUSWERT_DESC As String
                    Get
                        Return KOSTAUSWERT_Row.VALUE
                    End Get
                End Property


                ''' <summary>Access to the child row.</summary>
                ''' <remarks>Creates the row if not exists yet.</remarks>
                Public ReadOnly Property UMSATZ_Row() As UMSATZTable.UMSATZRow
                    Get
                        Dim localTable = DirectCast(MyBase.GetSafeChildTableProperties("UMSATZ"), UMSATZTable)
                        Dim collection = localTable.IndexContainer.GetIndex(localTable.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            Return DirectCast(collection(0), UMSATZTable.UMSATZRow)
                        End If

                        Dim currRow = DirectCast(localTable.NewRow(), UMSATZTable.UMSATZRow)
                        currRow.PKEY = Guid.NewGuid.ToString("N")
                        currRow.REFPKEY = Me.PKEY
                        localTable.AddRow(currRow)
                        Return currRow
                    End Get
                End Property

                ''' <summary>Access to UMSATZ_Row child speudo property</summary>
                Public Property UMSATZ As String
                    Get
                        Return UMSATZ_Row.VALUEDB
                    End Get
                    Set
                        Dim currRow = UMSATZ_Row
                        With currRow
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Access to UMSATZ_Row child speudo property as a description string.</summary>
                Public ReadOnly Property UMSATZ_DESC As String
                    Get
                        Return UMSATZ_Row.VALUE
                    End Get
                End Property


                ''' <summary>Access to the child row.</summary>
                ''' <remarks>Creates the row if not exists yet.</remarks>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim localTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim collection = localTable.IndexContainer.GetIndex(localTable.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            Return DirectCast(collection(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If

                        Dim currRow = DirectCast(localTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        currRow.PKEY = Guid.NewGuid.ToString("N")
                        currRow.REFPKEY = Me.PKEY
                        localTable.AddRow(currRow)
                        Return currRow
                    End Get
                End Property

                ''' <summary>Access to USERDATAENIDBER_Row child speudo property</summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim currRow = USERDATAENIDBER_Row
                        With currRow
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Access to USERDATAENIDBER_Row child speudo property as a description string.</summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>Access to the child row.</summary>
                ''' <remarks>Creates the row if not exists yet.</remarks>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim localTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim collection = localTable.IndexContainer.GetIndex(localTable.REFPKEYColumn).Rows(PKEY)
                        If collection.Count <> 0 Then
                            Return DirectCast(collection(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If

                        Dim currRow = DirectCast(localTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        currRow.PKEY = Guid.NewGuid.ToString("N")
                        currRow.REFPKEY = Me.PKEY
                        localTable.AddRow(currRow)
                        Return currRow
                    End Get
                End Property

                ''' <summary>Access to USERDATZUIDBER_Row child speudo property</summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim currRow = USERDATZUIDBER_Row
                        With currRow
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Access to USERDATZUIDBER_Row child speudo property as a description string.</summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        ' Inner subtables
        Public Class BEHÖRDETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Class columns
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>Constructor for a generic table</summary>
            ''' <remarks>Never call this constructors on your own</remarks>
            Protected Sub New()
                MyBase.New("BEHÖRDE")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Constructor for a generic table related to another table </summary>
            ''' <param name="parentTable">The parent table to which the table belongs</param>
            ''' <remarks>This constructors is called once (at document level) 
            ''' but reused many times when creating a new view to the table</remarks>
            Public Sub New(ByVal parentTable As K033Table)
                MyBase.New("BEHÖRDE", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <inheritdoc/>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New BEHÖRDETable())
            End Function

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

            ''' <inheritdoc/>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <inheritdoc/>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New BEHÖRDERow(Me))
            End Function

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BEHÖRDETable.BEHÖRDERow)
                End Get
            End Property

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

            '''<summary>Class to work on the table within the document</summary>
            Public Class BEHÖRDERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BEHÖRDETable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEHÖRDETable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, BEHÖRDETable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEHÖRDETable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, BEHÖRDETable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, BEHÖRDETable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, BEHÖRDETable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEHÖRDETable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, BEHÖRDETable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEHÖRDETable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, BEHÖRDETable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEHÖRDETable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, BEHÖRDETable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEHÖRDETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, BEHÖRDETable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BEHÖRDETable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, BEHÖRDETable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class

        Public Class KLASSETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Class columns
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>Constructor for a generic table</summary>
            ''' <remarks>Never call this constructors on your own</remarks>
            Protected Sub New()
                MyBase.New("KLASSE")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Constructor for a generic table related to another table </summary>
            ''' <param name="parentTable">The parent table to which the table belongs</param>
            ''' <remarks>This constructors is called once (at document level) 
            ''' but reused many times when creating a new view to the table</remarks>
            Public Sub New(ByVal parentTable As K033Table)
                MyBase.New("KLASSE", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <inheritdoc/>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New KLASSETable())
            End Function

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

            ''' <inheritdoc/>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <inheritdoc/>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New KLASSERow(Me))
            End Function

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(KLASSETable.KLASSERow)
                End Get
            End Property

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

            '''<summary>Class to work on the table within the document</summary>
            Public Class KLASSERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KLASSETable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KLASSETable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KLASSETable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KLASSETable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KLASSETable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, KLASSETable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, KLASSETable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KLASSETable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KLASSETable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KLASSETable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KLASSETable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KLASSETable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KLASSETable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KLASSETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KLASSETable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KLASSETable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KLASSETable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class

        Public Class KOSTAUSWERTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Class columns
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>Constructor for a generic table</summary>
            ''' <remarks>Never call this constructors on your own</remarks>
            Protected Sub New()
                MyBase.New("KOSTAUSWERT")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Constructor for a generic table related to another table </summary>
            ''' <param name="parentTable">The parent table to which the table belongs</param>
            ''' <remarks>This constructors is called once (at document level) 
            ''' but reused many times when creating a new view to the table</remarks>
            Public Sub New(ByVal parentTable As K033Table)
                MyBase.New("KOSTAUSWERT", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <inheritdoc/>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New KOSTAUSWERTTable())
            End Function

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

            ''' <inheritdoc/>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <inheritdoc/>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New KOSTAUSWERTRow(Me))
            End Function

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(KOSTAUSWERTTable.KOSTAUSWERTRow)
                End Get
            End Property

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

            '''<summary>Class to work on the table within the document</summary>
            Public Class KOSTAUSWERTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KOSTAUSWERTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KOSTAUSWERTTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KOSTAUSWERTTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KOSTAUSWERTTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KOSTAUSWERTTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, KOSTAUSWERTTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, KOSTAUSWERTTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, KOSTAUSWERTTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class

        Public Class UMSATZTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Class columns
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>Constructor for a generic table</summary>
            ''' <remarks>Never call this constructors on your own</remarks>
            Protected Sub New()
                MyBase.New("UMSATZ")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Constructor for a generic table related to another table </summary>
            ''' <param name="parentTable">The parent table to which the table belongs</param>
            ''' <remarks>This constructors is called once (at document level) 
            ''' but reused many times when creating a new view to the table</remarks>
            Public Sub New(ByVal parentTable As K033Table)
                MyBase.New("UMSATZ", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <inheritdoc/>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New UMSATZTable())
            End Function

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

            ''' <inheritdoc/>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <inheritdoc/>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New UMSATZRow(Me))
            End Function

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(UMSATZTable.UMSATZRow)
                End Get
            End Property

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

            '''<summary>Class to work on the table within the document</summary>
            Public Class UMSATZRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As UMSATZTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UMSATZTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UMSATZTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UMSATZTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UMSATZTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, UMSATZTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, UMSATZTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UMSATZTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UMSATZTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UMSATZTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UMSATZTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UMSATZTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UMSATZTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UMSATZTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UMSATZTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UMSATZTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UMSATZTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class

        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Class columns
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

            ''' <summary>Constructor for a generic table</summary>
            ''' <remarks>Never call this constructors on your own</remarks>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Constructor for a generic table related to another table </summary>
            ''' <param name="parentTable">The parent table to which the table belongs</param>
            ''' <remarks>This constructors is called once (at document level) 
            ''' but reused many times when creating a new view to the table</remarks>
            Public Sub New(ByVal parentTable As K033Table)
                MyBase.New("USERDATAENIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <inheritdoc/>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATAENIDBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <inheritdoc/>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <inheritdoc/>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

            '''<summary>Class to work on the table within the document</summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class

        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Class columns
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

            ''' <summary>Constructor for a generic table</summary>
            ''' <remarks>Never call this constructors on your own</remarks>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Constructor for a generic table related to another table </summary>
            ''' <param name="parentTable">The parent table to which the table belongs</param>
            ''' <remarks>This constructors is called once (at document level) 
            ''' but reused many times when creating a new view to the table</remarks>
            Public Sub New(ByVal parentTable As K033Table)
                MyBase.New("USERDATZUIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <inheritdoc/>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATZUIDBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <inheritdoc/>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <inheritdoc/>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <inheritdoc/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

            '''<summary>Class to work on the table within the document</summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class


        ''' <summary>
        ''' Spalten von K033 kommen mit K033_
        ''' </summary>
        ''' <remarks></remarks>
        Partial Public Class K033RowView
            Inherits ObroFen.Data.ModelRowView

            <DisplayName("AGEB")>
            Public Property K033_AGEB As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, K033View).K033_AGEBColumn)
                End Get
                Set
                    Me.Set(Of Integer)(DirectCast(_container, K033View).K033_AGEBColumn, Value)
                End Set
            End Property

            <DisplayName("BEZEICHNUNG")>
            Public Property K033_BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).K033_BEZEICHNUNGColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).K033_BEZEICHNUNGColumn, Value)
                End Set
            End Property

            <DisplayName("DATUMÄN1")>
            Public Property K033_DATUMÄN1 As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, K033View).K033_DATUMÄN1Column)
                End Get
                Set
                    Me.Set(Of DateTime)(DirectCast(_container, K033View).K033_DATUMÄN1Column, Value)
                End Set
            End Property

            <DisplayName("DATUMÄN2")>
            Public Property K033_DATUMÄN2 As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, K033View).K033_DATUMÄN2Column)
                End Get
                Set
                    Me.Set(Of DateTime)(DirectCast(_container, K033View).K033_DATUMÄN2Column, Value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property K033_DATUMÄN3 As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, K033View).K033_DATUMÄN3Column)
                End Get
                Set
                    Me.Set(Of DateTime)(DirectCast(_container, K033View).K033_DATUMÄN3Column, Value)
                End Set
            End Property

            <DisplayName("DATUMZU")>
            Public Property K033_DATUMZU As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, K033View).K033_DATUMZUColumn)
                End Get
                Set
                    Me.Set(Of DateTime)(DirectCast(_container, K033View).K033_DATUMZUColumn, Value)
                End Set
            End Property

            <DisplayName("IST4PM")>
            Public Property K033_IST4PM As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, K033View).K033_IST4PMColumn)
                End Get
                Set
                    Me.Set(Of Integer)(DirectCast(_container, K033View).K033_IST4PMColumn, Value)
                End Set
            End Property

            <DisplayName("PKEY")>
            Public Property K033_PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).K033_PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).K033_PKEYColumn, Value)
                End Set
            End Property

            <DisplayName("RGAUS")>
            Public Property K033_RGAUS As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, K033View).K033_RGAUSColumn)
                End Get
                Set
                    Me.Set(Of Integer)(DirectCast(_container, K033View).K033_RGAUSColumn, Value)
                End Set
            End Property

            <DisplayName("RGEIN")>
            Public Property K033_RGEIN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, K033View).K033_RGEINColumn)
                End Get
                Set
                    Me.Set(Of Integer)(DirectCast(_container, K033View).K033_RGEINColumn, Value)
                End Set
            End Property

            <DisplayName("USERÄN1")>
            Public Property K033_USERÄN1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).K033_USERÄN1Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).K033_USERÄN1Column, Value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property K033_USERÄN2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).K033_USERÄN2Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).K033_USERÄN2Column, Value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property K033_USERÄN3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).K033_USERÄN3Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).K033_USERÄN3Column, Value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property K033_USERZU As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).K033_USERZUColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).K033_USERZUColumn, Value)
                End Set
            End Property

            <DisplayName("BEHÖRDE_DESC")>
            Public Property BEHÖRDE_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("BEHÖRDE")>
            Public Property BEHÖRDE_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEDBColumn, Value)
                End Set
            End Property

            <DisplayName("BEHÖRDE_VALUEFIC")>
            Public Property BEHÖRDE_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("BEHÖRDE_VALUEINFOCONDPARAM")>
            Public Property BEHÖRDE_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("BEHÖRDE_VALUEQMODE")>
            Public Property BEHÖRDE_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).BEHÖRDE_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("KLASSE_DESC")>
            Public Property KLASSE_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KLASSE_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KLASSE_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("KLASSE")>
            Public Property KLASSE_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KLASSE_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KLASSE_VALUEDBColumn, Value)
                End Set
            End Property

            <DisplayName("KLASSE_VALUEFIC")>
            Public Property KLASSE_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KLASSE_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KLASSE_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("KLASSE_VALUEINFOCONDPARAM")>
            Public Property KLASSE_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KLASSE_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KLASSE_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("KLASSE_VALUEQMODE")>
            Public Property KLASSE_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KLASSE_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KLASSE_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("KOSTAUSWERT_DESC")>
            Public Property KOSTAUSWERT_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("KOSTAUSWERT")>
            Public Property KOSTAUSWERT_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEDBColumn, Value)
                End Set
            End Property

            <DisplayName("KOSTAUSWERT_VALUEFIC")>
            Public Property KOSTAUSWERT_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("KOSTAUSWERT_VALUEINFOCONDPARAM")>
            Public Property KOSTAUSWERT_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("KOSTAUSWERT_VALUEQMODE")>
            Public Property KOSTAUSWERT_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).KOSTAUSWERT_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("UMSATZ_DESC")>
            Public Property UMSATZ_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("UMSATZ")>
            Public Property UMSATZ_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEDBColumn, Value)
                End Set
            End Property

            <DisplayName("UMSATZ_VALUEFIC")>
            Public Property UMSATZ_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("UMSATZ_VALUEINFOCONDPARAM")>
            Public Property UMSATZ_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            <DisplayName("UMSATZ_VALUEQMODE")>
            Public Property UMSATZ_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, K033View).UMSATZ_VALUEQMODEColumn, Value)
                End Set
            End Property

        End Class
    End Class
End Namespace
