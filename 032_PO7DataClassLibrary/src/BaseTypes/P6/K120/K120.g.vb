Option Strict Off

Option Explicit On



Imports ObroFen.Base

Imports ObroFen.Data

Imports ObroFen.Data.Generic

Imports ObroFen.Collections.Generic

Imports ObroFen.Interfaces.Data

Imports ObroFen.Interfaces

Imports ObroFen.Data.Specialized

Imports ObroFen.Utils

Imports ObroFen.Exceptions

Imports PatConstants


Imports ObroFen.Common

Namespace BaseTypes.P6.K120

    Public Class K120View
    Inherits Global.ObroFen.Data.Specialized.ModelView

        ' METHODS
        ' -----------------------------------------------
        Public Sub New(ByVal document As K120Document)
            Me.New(New K120Table(document))
        End Sub

        Public Sub New(ByVal mt As K120Table)
            MyBase.New("K120", mt)

        End Sub

        ' for Construct Child Views
        Public Sub New(ByVal parentRow As K120RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)

            MyBase.New("K120", parentRow, relation)

        End Sub

        ' for Construct Child Views
        Public Sub New(ByVal parentRow As K120Table.K120Row, ByVal relation As Global.ObroFen.Data.ModelRelation)

            MyBase.New("K120", parentRow, relation)

        End Sub

        Protected Overrides Sub CreateColumns()
            Dim baseTable As K120Table = CType(_tables("K120"), K120Table)

            _K120_BESCHREIBUNGEL01Column = New ModelColumn(Of String, String)("K120_BESCHREIBUNGEL01", baseTable.BESCHREIBUNGEL01Column)
            Me.Columns.Add(_K120_BESCHREIBUNGEL01Column)

            _K120_BESCHREIBUNGEL02Column = New ModelColumn(Of String, String)("K120_BESCHREIBUNGEL02", baseTable.BESCHREIBUNGEL02Column)
            Me.Columns.Add(_K120_BESCHREIBUNGEL02Column)

            _K120_BESCHREIBUNGEL03Column = New ModelColumn(Of String, String)("K120_BESCHREIBUNGEL03", baseTable.BESCHREIBUNGEL03Column)
            Me.Columns.Add(_K120_BESCHREIBUNGEL03Column)

            _K120_BESCHREIBUNGEL04Column = New ModelColumn(Of String, String)("K120_BESCHREIBUNGEL04", baseTable.BESCHREIBUNGEL04Column)
            Me.Columns.Add(_K120_BESCHREIBUNGEL04Column)

            _K120_BESCHREIBUNGEL05Column = New ModelColumn(Of String, String)("K120_BESCHREIBUNGEL05", baseTable.BESCHREIBUNGEL05Column)
            Me.Columns.Add(_K120_BESCHREIBUNGEL05Column)

            _K120_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K120_BEZEICHNUNG", baseTable.BEZEICHNUNGColumn)
            Me.Columns.Add(_K120_BEZEICHNUNGColumn)

            _K120_PKEYColumn = New ModelColumn(Of String, String)("K120_PKEY", baseTable.PKEYColumn)
            Me.Columns.Add(_K120_PKEYColumn)

            _K120_RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String, String)("K120_RT_FIPASPRBEZEICHNUNG1", baseTable.RT_FIPASPRBEZEICHNUNG1Column)
            Me.Columns.Add(_K120_RT_FIPASPRBEZEICHNUNG1Column)

            _K120_RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String, String)("K120_RT_FIPASPRBEZEICHNUNG2", baseTable.RT_FIPASPRBEZEICHNUNG2Column)
            Me.Columns.Add(_K120_RT_FIPASPRBEZEICHNUNG2Column)

            _K120_RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String, String)("K120_RT_FIPASPRBEZEICHNUNG3", baseTable.RT_FIPASPRBEZEICHNUNG3Column)
            Me.Columns.Add(_K120_RT_FIPASPRBEZEICHNUNG3Column)

            _K120_RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String, String)("K120_RT_FIPASPRBEZEICHNUNG4", baseTable.RT_FIPASPRBEZEICHNUNG4Column)
            Me.Columns.Add(_K120_RT_FIPASPRBEZEICHNUNG4Column)

            _K120_RT_FIPASPRID1Column = New ModelColumn(Of String, String)("K120_RT_FIPASPRID1", baseTable.RT_FIPASPRID1Column)
            Me.Columns.Add(_K120_RT_FIPASPRID1Column)

            _K120_RT_FIPASPRID2Column = New ModelColumn(Of String, String)("K120_RT_FIPASPRID2", baseTable.RT_FIPASPRID2Column)
            Me.Columns.Add(_K120_RT_FIPASPRID2Column)

            _K120_RT_FIPASPRID3Column = New ModelColumn(Of String, String)("K120_RT_FIPASPRID3", baseTable.RT_FIPASPRID3Column)
            Me.Columns.Add(_K120_RT_FIPASPRID3Column)

            _K120_RT_FIPASPRID4Column = New ModelColumn(Of String, String)("K120_RT_FIPASPRID4", baseTable.RT_FIPASPRID4Column)
            Me.Columns.Add(_K120_RT_FIPASPRID4Column)

            _K120_SPRSLK009Column = New ModelColumn(Of String, String)("K120_SPRSLK009", baseTable.SPRSLK009Column)
            Me.Columns.Add(_K120_SPRSLK009Column)

        End Sub

        ' COLUMNS REFREFERENCES
        ' -----------------------------------------------
#Region "column references"

        Public ReadOnly Property K120_BESCHREIBUNGEL01Column() As ModelColumn(Of String, String)
            Get
                Return _K120_BESCHREIBUNGEL01Column
            End Get
        End Property
        Protected _K120_BESCHREIBUNGEL01Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_BESCHREIBUNGEL02Column() As ModelColumn(Of String, String)
            Get
                Return _K120_BESCHREIBUNGEL02Column
            End Get
        End Property
        Protected _K120_BESCHREIBUNGEL02Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_BESCHREIBUNGEL03Column() As ModelColumn(Of String, String)
            Get
                Return _K120_BESCHREIBUNGEL03Column
            End Get
        End Property
        Protected _K120_BESCHREIBUNGEL03Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_BESCHREIBUNGEL04Column() As ModelColumn(Of String, String)
            Get
                Return _K120_BESCHREIBUNGEL04Column
            End Get
        End Property
        Protected _K120_BESCHREIBUNGEL04Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_BESCHREIBUNGEL05Column() As ModelColumn(Of String, String)
            Get
                Return _K120_BESCHREIBUNGEL05Column
            End Get
        End Property
        Protected _K120_BESCHREIBUNGEL05Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _K120_BEZEICHNUNGColumn
            End Get
        End Property
        Protected _K120_BEZEICHNUNGColumn As ModelColumn(Of String, String)

        Public ReadOnly Property K120_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _K120_PKEYColumn
            End Get
        End Property
        Protected _K120_PKEYColumn As ModelColumn(Of String, String)

        Public ReadOnly Property K120_RT_FIPASPRBEZEICHNUNG1Column() As ModelColumn(Of String, String)
            Get
                Return _K120_RT_FIPASPRBEZEICHNUNG1Column
            End Get
        End Property
        Protected _K120_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_RT_FIPASPRBEZEICHNUNG2Column() As ModelColumn(Of String, String)
            Get
                Return _K120_RT_FIPASPRBEZEICHNUNG2Column
            End Get
        End Property
        Protected _K120_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_RT_FIPASPRBEZEICHNUNG3Column() As ModelColumn(Of String, String)
            Get
                Return _K120_RT_FIPASPRBEZEICHNUNG3Column
            End Get
        End Property
        Protected _K120_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_RT_FIPASPRBEZEICHNUNG4Column() As ModelColumn(Of String, String)
            Get
                Return _K120_RT_FIPASPRBEZEICHNUNG4Column
            End Get
        End Property
        Protected _K120_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_RT_FIPASPRID1Column() As ModelColumn(Of String, String)
            Get
                Return _K120_RT_FIPASPRID1Column
            End Get
        End Property
        Protected _K120_RT_FIPASPRID1Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_RT_FIPASPRID2Column() As ModelColumn(Of String, String)
            Get
                Return _K120_RT_FIPASPRID2Column
            End Get
        End Property
        Protected _K120_RT_FIPASPRID2Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_RT_FIPASPRID3Column() As ModelColumn(Of String, String)
            Get
                Return _K120_RT_FIPASPRID3Column
            End Get
        End Property
        Protected _K120_RT_FIPASPRID3Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_RT_FIPASPRID4Column() As ModelColumn(Of String, String)
            Get
                Return _K120_RT_FIPASPRID4Column
            End Get
        End Property
        Protected _K120_RT_FIPASPRID4Column As ModelColumn(Of String, String)

        Public ReadOnly Property K120_SPRSLK009Column() As ModelColumn(Of String, String)
            Get
                Return _K120_SPRSLK009Column
            End Get
        End Property
        Protected _K120_SPRSLK009Column As ModelColumn(Of String, String)

#End Region 'column references
        ' ROW
        ' -----------------------------------------------

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K120RowView(Me, CType(innerRow, K120Table.K120Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K120RowView)
            End Get
        End Property

        ' CLASS K120Table
        ' -----------------------------------------------
        Public Class K120Table
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ' COLUMNS
        ' -----------------------------------------------

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

        Public ReadOnly SPRSLK009Column As ModelColumn(Of String) = New ModelColumn(Of String)("SPRSLK009", Nothing)

        Public ReadOnly BESCHREIBUNGEL01Column As ModelColumn(Of String) = New ModelColumn(Of String)("BESCHREIBUNGEL01", Nothing)

        Public ReadOnly BESCHREIBUNGEL02Column As ModelColumn(Of String) = New ModelColumn(Of String)("BESCHREIBUNGEL02", Nothing)

        Public ReadOnly BESCHREIBUNGEL03Column As ModelColumn(Of String) = New ModelColumn(Of String)("BESCHREIBUNGEL03", Nothing)

        Public ReadOnly BESCHREIBUNGEL04Column As ModelColumn(Of String) = New ModelColumn(Of String)("BESCHREIBUNGEL04", Nothing)

        Public ReadOnly BESCHREIBUNGEL05Column As ModelColumn(Of String) = New ModelColumn(Of String)("BESCHREIBUNGEL05", Nothing)

        Public ReadOnly RT_FIPASPRID1Column As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPASPRID1", Nothing)

        Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)

        Public ReadOnly RT_FIPASPRID2Column As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPASPRID2", Nothing)

        Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)

        Public ReadOnly RT_FIPASPRID3Column As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPASPRID3", Nothing)

        Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)

        Public ReadOnly RT_FIPASPRID4Column As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPASPRID4", Nothing)

        Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)


        ' CONSTRUCTORS
        ' -----------------------------------------------
        ' for cloning
        Protected Sub New()
            MyBase.New("K120")

            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal document As K120Document)
            MyBase.New("K120", document)

            AddColumns()
            CreateChildTables()
            Me.CreateRelation("K120_USERDATZUIDBER", Me.Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)
            Me.CreateRelation("K120_USERDATAENIDBER", Me.Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ' METHODS
        ' -----------------------------------------------
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New K120Table())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(SPRSLK009Column)
            Columns.Add(BESCHREIBUNGEL01Column)
            Columns.Add(BESCHREIBUNGEL02Column)
            Columns.Add(BESCHREIBUNGEL03Column)
            Columns.Add(BESCHREIBUNGEL04Column)
            Columns.Add(BESCHREIBUNGEL05Column)
            Columns.Add(RT_FIPASPRID1Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
            Columns.Add(RT_FIPASPRID2Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
            Columns.Add(RT_FIPASPRID3Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
            Columns.Add(RT_FIPASPRID4Column)
            Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
        End Sub

        Protected Overridable Sub CreateChildTables()
            Dim aUSERDATZUIDBERTable As New K120View.USERDATZUIDBERTable(Me)
            Dim aUSERDATAENIDBERTable As New K120View.USERDATAENIDBERTable(Me)

        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
            Return New K120View(Me)
        End Function

        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New K120Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K120Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.tableKindEntity
            End Get
        End Property

        ' CLASS K120Table.K120Row
        ' -----------------------------------------------
        Public Class K120Row
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(ByVal table As K120Table)
                MyBase.New(table)

            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, K120Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).PKEYColumn, value)
                End Set
            End Property


            Public Property BEZEICHNUNG As String
                Get
                    Return Me.Get(CType(_container, K120Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).BEZEICHNUNGColumn, value)
                End Set
            End Property


            Public Property SPRSLK009 As String
                Get
                    Return Me.Get(CType(_container, K120Table).SPRSLK009Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).SPRSLK009Column, value)
                End Set
            End Property


            Public Property BESCHREIBUNGEL01 As String
                Get
                    Return Me.Get(CType(_container, K120Table).BESCHREIBUNGEL01Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).BESCHREIBUNGEL01Column, value)
                End Set
            End Property


            Public Property BESCHREIBUNGEL02 As String
                Get
                    Return Me.Get(CType(_container, K120Table).BESCHREIBUNGEL02Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).BESCHREIBUNGEL02Column, value)
                End Set
            End Property


            Public Property BESCHREIBUNGEL03 As String
                Get
                    Return Me.Get(CType(_container, K120Table).BESCHREIBUNGEL03Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).BESCHREIBUNGEL03Column, value)
                End Set
            End Property


            Public Property BESCHREIBUNGEL04 As String
                Get
                    Return Me.Get(CType(_container, K120Table).BESCHREIBUNGEL04Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).BESCHREIBUNGEL04Column, value)
                End Set
            End Property


            Public Property BESCHREIBUNGEL05 As String
                Get
                    Return Me.Get(CType(_container, K120Table).BESCHREIBUNGEL05Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).BESCHREIBUNGEL05Column, value)
                End Set
            End Property


            Public Property RT_FIPASPRID1 As String
                Get
                    Return Me.Get(CType(_container, K120Table).RT_FIPASPRID1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).RT_FIPASPRID1Column, value)
                End Set
            End Property


            Public Property RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return Me.Get(CType(_container, K120Table).RT_FIPASPRBEZEICHNUNG1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).RT_FIPASPRBEZEICHNUNG1Column, value)
                End Set
            End Property


            Public Property RT_FIPASPRID2 As String
                Get
                    Return Me.Get(CType(_container, K120Table).RT_FIPASPRID2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).RT_FIPASPRID2Column, value)
                End Set
            End Property


            Public Property RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return Me.Get(CType(_container, K120Table).RT_FIPASPRBEZEICHNUNG2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).RT_FIPASPRBEZEICHNUNG2Column, value)
                End Set
            End Property


            Public Property RT_FIPASPRID3 As String
                Get
                    Return Me.Get(CType(_container, K120Table).RT_FIPASPRID3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).RT_FIPASPRID3Column, value)
                End Set
            End Property


            Public Property RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return Me.Get(CType(_container, K120Table).RT_FIPASPRBEZEICHNUNG3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).RT_FIPASPRBEZEICHNUNG3Column, value)
                End Set
            End Property


            Public Property RT_FIPASPRID4 As String
                Get
                    Return Me.Get(CType(_container, K120Table).RT_FIPASPRID4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).RT_FIPASPRID4Column, value)
                End Set
            End Property


            Public Property RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return Me.Get(CType(_container, K120Table).RT_FIPASPRBEZEICHNUNG4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120Table).RT_FIPASPRBEZEICHNUNG4Column, value)
                End Set
            End Property



            Public ReadOnly Property USERDATZUIDBER_Row As K120View.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim result As K120View.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim tbl As K120View.USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), K120View.USERDATZUIDBERTable)
                    Dim selectedRows As Global.ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If selectedRows.Count <> 0 Then
                        result = CType(selectedRows(0), K120View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        result = CType(tbl.NewRow, K120View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATZUIDBER_Row
                        If CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property



            Public ReadOnly Property USERDATAENIDBER_Row As K120View.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim result As K120View.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim tbl As K120View.USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), K120View.USERDATAENIDBERTable)
                    Dim selectedRows As Global.ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If selectedRows.Count <> 0 Then
                        result = CType(selectedRows(0), K120View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        result = CType(tbl.NewRow, K120View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATAENIDBER_Row
                        If CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property


        End Class



        End Class



        ' CLASS USERDATZUIDBERTable
        ' -----------------------------------------------
        Public Class USERDATZUIDBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ' COLUMNS
        ' -----------------------------------------------

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)

        Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)

        Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)

        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

        Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)


        ' CONSTRUCTORS
        ' -----------------------------------------------
        ' for cloning
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As K120Table)
            MyBase.New("USERDATZUIDBER", parentTable)

            AddColumns()

            InitClass()
        End Sub

        ' METHODS
        ' -----------------------------------------------
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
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


        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.tableKindList
            End Get
        End Property

        ' CLASS USERDATZUIDBERTable.USERDATZUIDBERRow
        ' -----------------------------------------------
        Public Class USERDATZUIDBERRow
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)

            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property


            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property


            Public Property ID As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property


            Public Property IDFIC As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property


            Public Property IDQMODE As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property


            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property


            Public Property IDDB As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property


            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class



        End Class



        ' CLASS USERDATAENIDBERTable
        ' -----------------------------------------------
        Public Class USERDATAENIDBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ' COLUMNS
        ' -----------------------------------------------

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)

        Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)

        Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)

        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

        Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)


        ' CONSTRUCTORS
        ' -----------------------------------------------
        ' for cloning
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As K120Table)
            MyBase.New("USERDATAENIDBER", parentTable)

            AddColumns()

            InitClass()
        End Sub

        ' METHODS
        ' -----------------------------------------------
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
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


        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.tableKindList
            End Get
        End Property

        ' CLASS USERDATAENIDBERTable.USERDATAENIDBERRow
        ' -----------------------------------------------
        Public Class USERDATAENIDBERRow
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)

            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property


            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property


            Public Property ID As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property


            Public Property IDFIC As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property


            Public Property IDQMODE As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property


            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property


            Public Property IDDB As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property


            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class



        End Class



        ' CLASS K120RowView
        ' -----------------------------------------------
        Partial Public Class K120RowView
            Inherits Global.ObroFen.Data.ModelRowView


            <System.ComponentModel.DisplayName("BESCHREIBUNGEL01")>
            Public Property K120_BESCHREIBUNGEL01 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_BESCHREIBUNGEL01Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_BESCHREIBUNGEL01Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("BESCHREIBUNGEL02")>
            Public Property K120_BESCHREIBUNGEL02 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_BESCHREIBUNGEL02Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_BESCHREIBUNGEL02Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("BESCHREIBUNGEL03")>
            Public Property K120_BESCHREIBUNGEL03 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_BESCHREIBUNGEL03Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_BESCHREIBUNGEL03Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("BESCHREIBUNGEL04")>
            Public Property K120_BESCHREIBUNGEL04 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_BESCHREIBUNGEL04Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_BESCHREIBUNGEL04Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("BESCHREIBUNGEL05")>
            Public Property K120_BESCHREIBUNGEL05 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_BESCHREIBUNGEL05Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_BESCHREIBUNGEL05Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K120_BEZEICHNUNG As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_BEZEICHNUNGColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("PKEY")>
            Public Property K120_PKEY As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_PKEYColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")>
            Public Property K120_RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_RT_FIPASPRBEZEICHNUNG1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_RT_FIPASPRBEZEICHNUNG1Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")>
            Public Property K120_RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_RT_FIPASPRBEZEICHNUNG2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_RT_FIPASPRBEZEICHNUNG2Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")>
            Public Property K120_RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_RT_FIPASPRBEZEICHNUNG3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_RT_FIPASPRBEZEICHNUNG3Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")>
            Public Property K120_RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_RT_FIPASPRBEZEICHNUNG4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_RT_FIPASPRBEZEICHNUNG4Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RT_FIPASPRID1")>
            Public Property K120_RT_FIPASPRID1 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_RT_FIPASPRID1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_RT_FIPASPRID1Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RT_FIPASPRID2")>
            Public Property K120_RT_FIPASPRID2 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_RT_FIPASPRID2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_RT_FIPASPRID2Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RT_FIPASPRID3")>
            Public Property K120_RT_FIPASPRID3 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_RT_FIPASPRID3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_RT_FIPASPRID3Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RT_FIPASPRID4")>
            Public Property K120_RT_FIPASPRID4 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_RT_FIPASPRID4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_RT_FIPASPRID4Column, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("SPRSLK009")>
            Public Property K120_SPRSLK009 As String
                Get
                    Return Me.Get(CType(_container, K120View).K120_SPRSLK009Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, K120View).K120_SPRSLK009Column, value)
                End Set
            End Property


        End Class

    End Class

End Namespace
