Imports ObroFen
Imports ObroFen.Common.CommonFunctions
Namespace BaseTypes.PO.S015
Partial Public Class S015View
    Inherits Data.Specialized.ModelView

    Protected _S015_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _S015_CAS02RELAUPColumn As Data.Generic.ModelColumn(Of Boolean, Int32)
    Protected _S015_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSMASK_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSMASK_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSMASK_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSMASK_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSMASK_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CAS02RELAPKEY_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CAS02RELAPKEY_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
    Protected _CAS02RELAPKEY_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
    Protected _CAS02RELAPKEY_VALUE3Column As Data.Generic.ModelColumn(Of String, String)
    Protected _CAS02RELAPKEY_VALUE4Column As Data.Generic.ModelColumn(Of String, String)
    Protected _EqualColumn As Data.Generic.ModelColumn(Of Boolean, String)
    Protected _UpColumn As Data.Generic.ModelColumn(Of Boolean, String)
    Protected _DownColumn As Data.Generic.ModelColumn(Of Boolean, String)
    Protected _DirectedColumn As Data.Generic.ModelColumn(Of Boolean, String)
    Protected _CAS02RELAPKEY_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CAS02RELAPKEY_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CAS02RELAPKEY_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CAS02RELAPKEY_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _NGENQMODE_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _NGENQMODE_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _NGENQMODE_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _NGENQMODE_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _NGENQMODE_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)



    Public Sub New(document As S015Document)
        MyClass.New(New S015Table(document))
    End Sub

    Public Sub New(mt As S015Table)
        MyBase.New("S015", mt)
    End Sub

    Public Sub New(parentRow As S015View.S015RowView, relation As Data.ModelRelation)
        MyBase.New("S015", parentRow, relation)
    End Sub

    Public Sub New(parentRow As S015View.S015Table.S015Row, relation As Data.ModelRelation)
        MyBase.New("S015", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        Dim mt As S015View.S015Table = DirectCast(Me._tables.Value("S015"), S015View.S015Table)
        Dim t_ADRSMASK As S015View.ADRSMASKTable = DirectCast(Me._tables.Value("ADRSMASK"), S015View.ADRSMASKTable)
        Dim t_CAS02RELAPKEY As S015View.CAS02RELAPKEYTable = DirectCast(Me._tables.Value("CAS02RELAPKEY"), S015View.CAS02RELAPKEYTable)
        Dim t_NGENQMODE As S015View.NGENQMODETable = DirectCast(Me._tables.Value("NGENQMODE"), S015View.NGENQMODETable)

        Me._S015_BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String, String)("S015_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
        Me.Columns.Add(Me._S015_BEZEICHNUNGColumn)

        Me._S015_CAS02RELAUPColumn = New Data.Generic.ModelColumn(Of Boolean, Int32)("S015_CAS02RELAUP", mt.CAS02RELAUPColumn, New ValueConverter.Int32BooleanConverter, True)
        Me.Columns.Add(Me._S015_CAS02RELAUPColumn)

        Me._S015_PKEYColumn = New Data.Generic.ModelColumn(Of String, String)("S015_PKEY", mt.PKEYColumn)
        Me.Columns.Add(Me._S015_PKEYColumn)

        Me._ADRSMASK_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("ADRSMASK_VALUE", t_ADRSMASK.VALUEColumn)
        Me.Columns.Add(Me._ADRSMASK_VALUEColumn)

        Me._ADRSMASK_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("ADRSMASK_VALUEDB", t_ADRSMASK.VALUEDBColumn)
        Me.Columns.Add(Me._ADRSMASK_VALUEDBColumn)

        Me._ADRSMASK_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("ADRSMASK_VALUEFIC", t_ADRSMASK.VALUEFICColumn)
        Me.Columns.Add(Me._ADRSMASK_VALUEFICColumn)

        Me._ADRSMASK_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("ADRSMASK_VALUEINFOCONDPARAM", t_ADRSMASK.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._ADRSMASK_VALUEINFOCONDPARAMColumn)

        Me._ADRSMASK_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("ADRSMASK_VALUEQMODE", t_ADRSMASK.VALUEQMODEColumn)
        Me.Columns.Add(Me._ADRSMASK_VALUEQMODEColumn)

        Me._CAS02RELAPKEY_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUE", t_CAS02RELAPKEY.VALUEColumn)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUEColumn)

        Me._CAS02RELAPKEY_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUE1", t_CAS02RELAPKEY.VALUE1Column)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUE1Column)

        Me._CAS02RELAPKEY_VALUE2Column = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUE2", t_CAS02RELAPKEY.VALUE2Column)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUE2Column)

        Me._CAS02RELAPKEY_VALUE3Column = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUE3", t_CAS02RELAPKEY.VALUE3Column)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUE3Column)

        Me._CAS02RELAPKEY_VALUE4Column = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUE4", t_CAS02RELAPKEY.VALUE4Column)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUE4Column)

        Me._EqualColumn = New Data.Generic.ModelColumn(Of Boolean, String)("Equal", t_CAS02RELAPKEY.VALUE5Column, New ValueConverter.StringBooleanConverter, False)
        Me.Columns.Add(Me._EqualColumn)

        Me._UpColumn = New Data.Generic.ModelColumn(Of Boolean, String)("Up", t_CAS02RELAPKEY.VALUE6Column, New ValueConverter.StringBooleanConverter, False)
        Me.Columns.Add(Me._UpColumn)

        Me._DownColumn = New Data.Generic.ModelColumn(Of Boolean, String)("Down", t_CAS02RELAPKEY.VALUE7Column, New ValueConverter.StringBooleanConverter, False)
        Me.Columns.Add(Me._DownColumn)

        Me._DirectedColumn = New Data.Generic.ModelColumn(Of Boolean, String)("Directed", t_CAS02RELAPKEY.VALUE8Column, New ValueConverter.StringBooleanConverter, False)
        Me.Columns.Add(Me._DirectedColumn)

        Me._CAS02RELAPKEY_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUEDB", t_CAS02RELAPKEY.VALUEDBColumn)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUEDBColumn)

        Me._CAS02RELAPKEY_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUEFIC", t_CAS02RELAPKEY.VALUEFICColumn)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUEFICColumn)

        Me._CAS02RELAPKEY_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUEINFOCONDPARAM", t_CAS02RELAPKEY.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUEINFOCONDPARAMColumn)

        Me._CAS02RELAPKEY_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("CAS02RELAPKEY_VALUEQMODE", t_CAS02RELAPKEY.VALUEQMODEColumn)
        Me.Columns.Add(Me._CAS02RELAPKEY_VALUEQMODEColumn)

        Me._NGENQMODE_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("NGENQMODE_VALUE", t_NGENQMODE.VALUEColumn)
        Me.Columns.Add(Me._NGENQMODE_VALUEColumn)

        Me._NGENQMODE_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("NGENQMODE_VALUEDB", t_NGENQMODE.VALUEDBColumn)
        Me.Columns.Add(Me._NGENQMODE_VALUEDBColumn)

        Me._NGENQMODE_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("NGENQMODE_VALUEFIC", t_NGENQMODE.VALUEFICColumn)
        Me.Columns.Add(Me._NGENQMODE_VALUEFICColumn)

        Me._NGENQMODE_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("NGENQMODE_VALUEINFOCONDPARAM", t_NGENQMODE.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._NGENQMODE_VALUEINFOCONDPARAMColumn)

        Me._NGENQMODE_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("NGENQMODE_VALUEQMODE", t_NGENQMODE.VALUEQMODEColumn)
        Me.Columns.Add(Me._NGENQMODE_VALUEQMODEColumn)

    End Sub

    Public ReadOnly Property S015_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._S015_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property S015_CAS02RELAUPColumn As Data.Generic.ModelColumn(Of Boolean, Int32)
        Get
            Return Me._S015_CAS02RELAUPColumn
        End Get
    End Property

    Public ReadOnly Property S015_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._S015_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property ADRSMASK_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._ADRSMASK_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ADRSMASK_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._ADRSMASK_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ADRSMASK_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._ADRSMASK_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ADRSMASK_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._ADRSMASK_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ADRSMASK_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._ADRSMASK_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUE3Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUE4Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property EqualColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Get
            Return Me._EqualColumn
        End Get
    End Property

    Public ReadOnly Property UpColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Get
            Return Me._UpColumn
        End Get
    End Property

    Public ReadOnly Property DownColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Get
            Return Me._DownColumn
        End Get
    End Property

    Public ReadOnly Property DirectedColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Get
            Return Me._DirectedColumn
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CAS02RELAPKEY_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CAS02RELAPKEY_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property NGENQMODE_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._NGENQMODE_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property NGENQMODE_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._NGENQMODE_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property NGENQMODE_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._NGENQMODE_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property NGENQMODE_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._NGENQMODE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property NGENQMODE_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._NGENQMODE_VALUEQMODEColumn
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New S015RowView(Me, DirectCast(innerRow, S015Table.S015Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(S015RowView)
        End Get
    End Property

    Public Class S015Table
        Inherits Data.Specialized.ModelTable


        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly CAS02RELAUPColumn As Data.Generic.ModelColumn(Of Int32)

        Protected Sub New()
            MyBase.New("S015")

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
            Me.CAS02RELAUPColumn = New Data.Generic.ModelColumn(Of Int32)("CAS02RELAUP")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(document As S015Document)
            MyBase.New("S015", document)

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
            Me.CAS02RELAUPColumn = New Data.Generic.ModelColumn(Of Int32)("CAS02RELAUP")

            Me.AddColumns()

            Me.CreateChildTables()

            MyBase.CreateRelation("S015_S015ST01", MyBase.Columns.Column("PKEY"), MyBase.Column("S015ST01", "REFPKEY"), True)

            MyBase.CreateRelation("S015_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)

            MyBase.CreateRelation("S015_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)

            MyBase.CreateRelation("S015_ADRSMASK", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSMASK", "REFPKEY"), True)

            MyBase.CreateRelation("S015_CAS02RELAPKEY", MyBase.Columns.Column("PKEY"), MyBase.Column("CAS02RELAPKEY", "REFPKEY"), True)

            MyBase.CreateRelation("S015_NGENQMODE", MyBase.Columns.Column("PKEY"), MyBase.Column("NGENQMODE", "REFPKEY"), True)

            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New S015Table)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(BEZEICHNUNGColumn)
            Me.Columns.Add(CAS02RELAUPColumn)
        End Sub

        Protected Overridable Sub CreateChildTables()
            Dim t_S015ST01 As New S015ST01View.S015ST01Table(Me)
            Dim t_USERDATAENIDBER As New S015View.USERDATAENIDBERTable(Me)
            Dim t_USERDATZUIDBER As New S015View.USERDATZUIDBERTable(Me)
            Dim t_ADRSMASK As New S015View.ADRSMASKTable(Me)
            Dim t_CAS02RELAPKEY As New S015View.CAS02RELAPKEYTable(Me)
            Dim t_NGENQMODE As New S015View.NGENQMODETable(Me)
        End Sub

        Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
            Return New S015View(Me)
        End Function

        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New S015Table.S015Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(S015Table.S015Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Table
            End Get
        End Property

        Public Class S015Row
            Inherits Data.ModelRow


            Public Sub New(table As S015Table)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, S015Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S015Table).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG() As String
                Get
                    Return Me.Get(DirectCast(_container, S015Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S015Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property CAS02RELAUP() As Int32
                Get
                    Return Me.Get(DirectCast(_container, S015Table).CAS02RELAUPColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(DirectCast(_container, S015Table).CAS02RELAUPColumn, value)
                End Set
            End Property

            Default Public ReadOnly Property S015ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As S015ST01View.S015ST01Table.S015ST01Row
                Get
                    Dim t_Child As S015ST01View.S015ST01Table = DirectCast(Me.GetSafeChildTableProperties("S015ST01"), S015ST01View.S015ST01Table)
                    Dim rows As Data.Collections.ModelRowCollection = t_Child.IndexContainer.GetIndex(t_Child.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As S015ST01View.S015ST01Table.S015ST01Row
                    If (rows.Count > rowIndex) Then
                        result = rows(rowIndex)
                    ElseIf ensureRow Then
                        Do
                            result = DirectCast(t_Child.NewRow(), S015ST01View.S015ST01Table.S015ST01Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            result.IDX = rows.Count
                            t_Child.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        'rows.Count <= rowIndex
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property

            Public ReadOnly Property S015ST01_Rows() As IEnumerable(Of S015ST01View.S015ST01Table.S015ST01Row)
                Get
                    Dim t As S015ST01View.S015ST01Table = DirectCast(Me.GetSafeChildTableProperties("S015ST01"), S015ST01View.S015ST01Table)
                    Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of S015ST01View.S015ST01Table.S015ST01Row)()
                End Get
            End Property

            Public ReadOnly Property USERDATAENIDBER_Row() As S015View.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim t_Child As S015View.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), S015View.USERDATAENIDBERTable)
                    Dim rows As Data.Collections.ModelRowCollection = t_Child.IndexContainer.GetIndex(t_Child.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As S015View.USERDATAENIDBERTable.USERDATAENIDBERRow
                    If rows.Count <> 0 Then
                        result = rows(0)
                    Else
                        result = DirectCast(t_Child.NewRow(), S015View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        t_Child.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            Public Property LastModifiedBy() As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATAENIDBER_Row
                        If Not COMPARE.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            Public ReadOnly Property USERDATZUIDBER_Row() As S015View.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim t_Child As S015View.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), S015View.USERDATZUIDBERTable)
                    Dim rows As Data.Collections.ModelRowCollection = t_Child.IndexContainer.GetIndex(t_Child.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As S015View.USERDATZUIDBERTable.USERDATZUIDBERRow
                    If rows.Count <> 0 Then
                        result = rows(0)
                    Else
                        result = DirectCast(t_Child.NewRow(), S015View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        t_Child.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            Public Property Author() As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATZUIDBER_Row
                        If Not COMPARE.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property Author_DESC() As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property

            Public ReadOnly Property ADRSMASK_Row() As S015View.ADRSMASKTable.ADRSMASKRow
                Get
                    Dim t_Child As S015View.ADRSMASKTable = DirectCast(Me.GetSafeChildTableProperties("ADRSMASK"), S015View.ADRSMASKTable)
                    Dim rows As Data.Collections.ModelRowCollection = t_Child.IndexContainer.GetIndex(t_Child.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As S015View.ADRSMASKTable.ADRSMASKRow
                    If rows.Count <> 0 Then
                        result = rows(0)
                    Else
                        result = DirectCast(t_Child.NewRow(), S015View.ADRSMASKTable.ADRSMASKRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        t_Child.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            Public Property ADRSMASK() As String
                Get
                    Return ADRSMASK_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ADRSMASK_Row
                        If Not COMPARE.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property ADRSMASK_DESC() As String
                Get
                    Return ADRSMASK_Row.VALUE
                End Get
            End Property

            Public ReadOnly Property CAS02RELAPKEY_Row() As S015View.CAS02RELAPKEYTable.CAS02RELAPKEYRow
                Get
                    Dim t_Child As S015View.CAS02RELAPKEYTable = DirectCast(Me.GetSafeChildTableProperties("CAS02RELAPKEY"), S015View.CAS02RELAPKEYTable)
                    Dim rows As Data.Collections.ModelRowCollection = t_Child.IndexContainer.GetIndex(t_Child.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As S015View.CAS02RELAPKEYTable.CAS02RELAPKEYRow
                    If rows.Count <> 0 Then
                        result = rows(0)
                    Else
                        result = DirectCast(t_Child.NewRow(), S015View.CAS02RELAPKEYTable.CAS02RELAPKEYRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        t_Child.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            Public Property CAS02RELAPKEY() As String
                Get
                    Return CAS02RELAPKEY_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With CAS02RELAPKEY_Row
                        If Not COMPARE.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                            .VALUE6 = Nothing
                            .VALUE7 = Nothing
                            .VALUE8 = Nothing
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property CAS02RELAPKEY_DESC() As String
                Get
                    Return CAS02RELAPKEY_Row.VALUE
                End Get
            End Property

            Public ReadOnly Property NGENQMODE_Row() As S015View.NGENQMODETable.NGENQMODERow
                Get
                    Dim t_Child As S015View.NGENQMODETable = DirectCast(Me.GetSafeChildTableProperties("NGENQMODE"), S015View.NGENQMODETable)
                    Dim rows As Data.Collections.ModelRowCollection = t_Child.IndexContainer.GetIndex(t_Child.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As S015View.NGENQMODETable.NGENQMODERow
                    If rows.Count <> 0 Then
                        result = rows(0)
                    Else
                        result = DirectCast(t_Child.NewRow(), S015View.NGENQMODETable.NGENQMODERow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        t_Child.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            Public Property NGENQMODE() As String
                Get
                    Return NGENQMODE_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With NGENQMODE_Row
                        If Not COMPARE.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property NGENQMODE_DESC() As String
                Get
                    Return NGENQMODE_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    Public Class USERDATAENIDBERTable
        Inherits Data.Specialized.ModelTable


        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
            Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
            Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
            Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(parentTable As S015View.S015Table)
            MyBase.New("USERDATAENIDBER", parentTable)

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
            Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
            Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
            Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New USERDATAENIDBERTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property

        Public Class USERDATAENIDBERRow
            Inherits Data.ModelRow


            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Public Class USERDATZUIDBERTable
        Inherits Data.Specialized.ModelTable


        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
            Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
            Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
            Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(parentTable As S015View.S015Table)
            MyBase.New("USERDATZUIDBER", parentTable)

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
            Me.IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
            Me.IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
            Me.IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            Me.IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New USERDATZUIDBERTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property

        Public Class USERDATZUIDBERRow
            Inherits Data.ModelRow


            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Public Class ADRSMASKTable
        Inherits Data.Specialized.ModelTable


        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("ADRSMASK")

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(parentTable As S015View.S015Table)
            MyBase.New("ADRSMASK", parentTable)

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New ADRSMASKTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New ADRSMASKTable.ADRSMASKRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSMASKTable.ADRSMASKRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property

        Public Class ADRSMASKRow
            Inherits Data.ModelRow


            Public Sub New(table As ADRSMASKTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSMASKTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSMASKTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSMASKTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSMASKTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(DirectCast(_container, ADRSMASKTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(DirectCast(_container, ADRSMASKTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSMASKTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSMASKTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSMASKTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSMASKTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSMASKTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSMASKTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSMASKTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSMASKTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSMASKTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSMASKTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Public Class CAS02RELAPKEYTable
        Inherits Data.Specialized.ModelTable


        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE2Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE3Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE4Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE5Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE6Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE7Column As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE8Column As Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("CAS02RELAPKEY")

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
            Me.VALUE1Column = New Data.Generic.ModelColumn(Of String)("VALUE1")
            Me.VALUE2Column = New Data.Generic.ModelColumn(Of String)("VALUE2")
            Me.VALUE3Column = New Data.Generic.ModelColumn(Of String)("VALUE3")
            Me.VALUE4Column = New Data.Generic.ModelColumn(Of String)("VALUE4")
            Me.VALUE5Column = New Data.Generic.ModelColumn(Of String)("VALUE5")
            Me.VALUE6Column = New Data.Generic.ModelColumn(Of String)("VALUE6")
            Me.VALUE7Column = New Data.Generic.ModelColumn(Of String)("VALUE7")
            Me.VALUE8Column = New Data.Generic.ModelColumn(Of String)("VALUE8")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(parentTable As S015View.S015Table)
            MyBase.New("CAS02RELAPKEY", parentTable)

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
            Me.VALUE1Column = New Data.Generic.ModelColumn(Of String)("VALUE1")
            Me.VALUE2Column = New Data.Generic.ModelColumn(Of String)("VALUE2")
            Me.VALUE3Column = New Data.Generic.ModelColumn(Of String)("VALUE3")
            Me.VALUE4Column = New Data.Generic.ModelColumn(Of String)("VALUE4")
            Me.VALUE5Column = New Data.Generic.ModelColumn(Of String)("VALUE5")
            Me.VALUE6Column = New Data.Generic.ModelColumn(Of String)("VALUE6")
            Me.VALUE7Column = New Data.Generic.ModelColumn(Of String)("VALUE7")
            Me.VALUE8Column = New Data.Generic.ModelColumn(Of String)("VALUE8")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New CAS02RELAPKEYTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
            Me.Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
            Me.Columns.Add(VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
            Me.Columns.Add(VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
            Me.Columns.Add(VALUE6Column)
            VALUE6Column.ExtendedProperties("ColFunction") = "UP"
            Me.Columns.Add(VALUE7Column)
            VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
            Me.Columns.Add(VALUE8Column)
            VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
        End Sub

        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New CAS02RELAPKEYTable.CAS02RELAPKEYRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CAS02RELAPKEYTable.CAS02RELAPKEYRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property

        Public Class CAS02RELAPKEYRow
            Inherits Data.ModelRow


            Public Sub New(table As CAS02RELAPKEYTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUE4Column, value)
                End Set
            End Property

            Public Property VALUE5() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUE5Column, value)
                End Set
            End Property

            Public Property VALUE6() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUE6Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUE6Column, value)
                End Set
            End Property

            Public Property VALUE7() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUE7Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUE7Column, value)
                End Set
            End Property

            Public Property VALUE8() As String
                Get
                    Return Me.Get(DirectCast(_container, CAS02RELAPKEYTable).VALUE8Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, CAS02RELAPKEYTable).VALUE8Column, value)
                End Set
            End Property

        End Class

    End Class

    Public Class NGENQMODETable
        Inherits Data.Specialized.ModelTable


        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("NGENQMODE")

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(parentTable As S015View.S015Table)
            MyBase.New("NGENQMODE", parentTable)

            Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
            Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New NGENQMODETable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New NGENQMODETable.NGENQMODERow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NGENQMODETable.NGENQMODERow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property

        Public Class NGENQMODERow
            Inherits Data.ModelRow


            Public Sub New(table As NGENQMODETable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, NGENQMODETable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, NGENQMODETable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, NGENQMODETable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, NGENQMODETable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(DirectCast(_container, NGENQMODETable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(DirectCast(_container, NGENQMODETable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, NGENQMODETable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, NGENQMODETable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, NGENQMODETable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, NGENQMODETable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, NGENQMODETable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, NGENQMODETable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, NGENQMODETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, NGENQMODETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, NGENQMODETable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, NGENQMODETable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class S015RowView
        Inherits Data.ModelRowView


        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property S015_BEZEICHNUNG() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).S015_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).S015_BEZEICHNUNGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAUP")>
        Public Property S015_CAS02RELAUP() As Boolean
            Get
                Return Me.Get(DirectCast(_container, S015View).S015_CAS02RELAUPColumn)
            End Get
            Set(ByVal value As Boolean)
                Me.Set(DirectCast(_container, S015View).S015_CAS02RELAUPColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PKEY")>
        Public Property S015_PKEY() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).S015_PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).S015_PKEYColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRSMASK_DESC")>
        Public Property ADRSMASK_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).ADRSMASK_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).ADRSMASK_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRSMASK")>
        Public Property ADRSMASK_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).ADRSMASK_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).ADRSMASK_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRSMASK_VALUEFIC")>
        Public Property ADRSMASK_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).ADRSMASK_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).ADRSMASK_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRSMASK_VALUEINFOCONDPARAM")>
        Public Property ADRSMASK_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).ADRSMASK_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).ADRSMASK_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRSMASK_VALUEQMODE")>
        Public Property ADRSMASK_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).ADRSMASK_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).ADRSMASK_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_DESC")>
        Public Property CAS02RELAPKEY_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUE1")>
        Public Property CAS02RELAPKEY_VALUE1() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUE2")>
        Public Property CAS02RELAPKEY_VALUE2() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUE2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUE3")>
        Public Property CAS02RELAPKEY_VALUE3() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUE3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUE3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUE4")>
        Public Property CAS02RELAPKEY_VALUE4() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUE4Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUE4Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUE5")>
        Public Property Equal() As Boolean
            Get
                Return Me.Get(DirectCast(_container, S015View).EqualColumn)
            End Get
            Set(ByVal value As Boolean)
                Me.Set(DirectCast(_container, S015View).EqualColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUE6")>
        Public Property Up() As Boolean
            Get
                Return Me.Get(DirectCast(_container, S015View).UpColumn)
            End Get
            Set(ByVal value As Boolean)
                Me.Set(DirectCast(_container, S015View).UpColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUE7")>
        Public Property Down() As Boolean
            Get
                Return Me.Get(DirectCast(_container, S015View).DownColumn)
            End Get
            Set(ByVal value As Boolean)
                Me.Set(DirectCast(_container, S015View).DownColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUE8")>
        Public Property Directed() As Boolean
            Get
                Return Me.Get(DirectCast(_container, S015View).DirectedColumn)
            End Get
            Set(ByVal value As Boolean)
                Me.Set(DirectCast(_container, S015View).DirectedColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY")>
        Public Property CAS02RELAPKEY_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUEFIC")>
        Public Property CAS02RELAPKEY_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUEINFOCONDPARAM")>
        Public Property CAS02RELAPKEY_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CAS02RELAPKEY_VALUEQMODE")>
        Public Property CAS02RELAPKEY_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).CAS02RELAPKEY_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("NGENQMODE_DESC")>
        Public Property NGENQMODE_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).NGENQMODE_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).NGENQMODE_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("NGENQMODE")>
        Public Property NGENQMODE_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).NGENQMODE_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).NGENQMODE_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("NGENQMODE_VALUEFIC")>
        Public Property NGENQMODE_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).NGENQMODE_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).NGENQMODE_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("NGENQMODE_VALUEINFOCONDPARAM")>
        Public Property NGENQMODE_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).NGENQMODE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).NGENQMODE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("NGENQMODE_VALUEQMODE")>
        Public Property NGENQMODE_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, S015View).NGENQMODE_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, S015View).NGENQMODE_VALUEQMODEColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
