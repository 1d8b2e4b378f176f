Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.TALA

  Partial Public Class TALAView : Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class TALATable : Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class TALARow : Inherits ObroFen.Data.ModelRow

        Public Property OPTTAXALL As Integer
          Get
            Return Me.[Get](Of Integer)(CType(_container, TALATable).OPTTAXALLColumn)
          End Get
          Set
            Me.[Set](Of Integer)(CType(_container, TALATable).OPTTAXALLColumn, value)
          End Set
        End Property

        Default Public ReadOnly Property BV_AMTAZDTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow
          Get
            Dim __row As BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow = Nothing
            Dim __entity As BV_AMTAZDTBERView.BV_AMTAZDTBERTable = CType(MyBase.GetSafeChildTableProperties("BV_AMTAZDTBER"), BV_AMTAZDTBERView.BV_AMTAZDTBERTable)
            Dim __refcoll As ModelRowCollection = DirectCast(__entity, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {__entity.REFPKEYColumn}).Rows(New Object() {PKEY})
            If __refcoll.Count > rowIndex Then
              __row = CType(__refcoll(rowIndex), BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)
            ElseIf ensureRow Then
              Do
                __row = CType(__entity.NewRow(), BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)
                __row.PKEY = Guid.NewGuid().ToString("N")
                __row.REFPKEY = PKEY
                __row.IDX = __refcoll.Count
                DirectCast(__entity, ObroFen.Data.ModelTable).AddRow(__row)
              Loop While __refcoll.Count <= rowIndex
            Else
              __row = Nothing
            End If
            Return __row
          End Get
        End Property

        Default Public ReadOnly Property BV_AMTAZDTBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow
          Get
            Dim __row As BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow = Nothing
            Dim __entity As BV_AMTAZDTBERView.BV_AMTAZDTBERTable = CType(MyBase.GetSafeChildTableProperties("BV_AMTAZDTBER"), BV_AMTAZDTBERView.BV_AMTAZDTBERTable)
            Dim __refcoll As ModelRowCollection = DirectCast(__entity, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {__entity.REFPKEYColumn, __entity.IDDBColumn}).Rows(New Object() {PKEY, id})
            If __refcoll.Count > skipRows Then
              __row = CType(__refcoll(skipRows), BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)
            ElseIf ensureRow Then
              Do
                __row = CType(__entity.NewRow(), BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)
                __row.PKEY = Guid.NewGuid().ToString("N")
                __row.REFPKEY = PKEY
                __row.IDX = __refcoll.Count
                __row.IDDB = id
                DirectCast(__entity, ObroFen.Data.ModelTable).AddRow(__row)
              Loop While __refcoll.Count <= skipRows
            Else
              __row = Nothing
            End If
            Return __row
          End Get
        End Property

        Public ReadOnly Property BV_AMTAZDTBER_Rows As IEnumerable(Of BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)
          Get
            Dim tbl As BV_AMTAZDTBERView.BV_AMTAZDTBERTable = CType(MyBase.GetSafeChildTableProperties("BV_AMTAZDTBER"), BV_AMTAZDTBERView.BV_AMTAZDTBERTable)
            Return DirectCast(tbl, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)()
          End Get
        End Property

        Public ReadOnly Property BV_AMTAZDTBER_Rows(id As String) As IEnumerable(Of BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)
          Get
            Dim tbl As BV_AMTAZDTBERView.BV_AMTAZDTBERTable = CType(MyBase.GetSafeChildTableProperties("BV_AMTAZDTBER"), BV_AMTAZDTBERView.BV_AMTAZDTBERTable)
            Return DirectCast(tbl, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn, tbl.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)()
          End Get
        End Property
        Public Property AMTAZDTId(index As Integer) As String
          Get
            Return Me.BV_AMTAZDTBER_Row(index)?.IDDB
          End Get
          Set
            Me.BV_AMTAZDTBER_Row(index, True).IDDB = Value
          End Set
        End Property

        Public Property AMTAZDTEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim __row As BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow = Me.BV_AMTAZDTBER_Row(id, , skipRows)
            If __row IsNot Nothing Then
              Return __row.AMTAZDT
            End If
            Return Nothing
          End Get
          Set
            Me.BV_AMTAZDTBER_Row(id, True, skipRows).AMTAZDT = Value
          End Set
        End Property


        Public Property AMTAZDTEl(index As Integer) As String
          Get
            Dim __row As BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow = Me.BV_AMTAZDTBER_Row(index)
            If __row IsNot Nothing Then
              Return __row.AMTAZDT
            End If
            Return Nothing
          End Get
          Set
            Me.BV_AMTAZDTBER_Row(index, True).AMTAZDT = Value
          End Set
        End Property


        Public Property AMTAZOPEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim __row As BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow = Me.BV_AMTAZDTBER_Row(id, , skipRows)
            If __row IsNot Nothing Then
              Return __row.AMTAZOP
            End If
            Return Nothing
          End Get
          Set
            Me.BV_AMTAZDTBER_Row(id, True, skipRows).AMTAZOP = Value
          End Set
        End Property


        Public Property AMTAZOPEl(index As Integer) As String
          Get
            Dim __row As BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow = Me.BV_AMTAZDTBER_Row(index)
            If __row IsNot Nothing Then
              Return __row.AMTAZOP
            End If
            Return Nothing
          End Get
          Set
            Me.BV_AMTAZDTBER_Row(index, True).AMTAZOP = Value
          End Set
        End Property


        Public ReadOnly Property BV_BDMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
          Get
            Dim __row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Nothing
            Dim __entity As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
            Dim __refcoll As ModelRowCollection = DirectCast(__entity, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {__entity.REFPKEYColumn}).Rows(New Object() {PKEY})
            If __refcoll.Count > rowIndex Then
              __row = CType(__refcoll(rowIndex), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
            ElseIf ensureRow Then
              Do
                __row = CType(__entity.NewRow(), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                __row.PKEY = Guid.NewGuid().ToString("N")
                __row.REFPKEY = PKEY
                __row.IDX = __refcoll.Count
                DirectCast(__entity, ObroFen.Data.ModelTable).AddRow(__row)
              Loop While __refcoll.Count <= rowIndex
            Else
              __row = Nothing
            End If
            Return __row
          End Get
        End Property

        Public ReadOnly Property BV_BDMERKIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
          Get
            Dim __row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Nothing
            Dim __entity As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
            Dim __refcoll As ModelRowCollection = DirectCast(__entity, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {__entity.REFPKEYColumn, __entity.IDDBColumn}).Rows(New Object() {PKEY, id})
            If __refcoll.Count > skipRows Then
              __row = CType(__refcoll(skipRows), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
            ElseIf ensureRow Then
              Do
                __row = CType(__entity.NewRow(), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                __row.PKEY = Guid.NewGuid().ToString("N")
                __row.REFPKEY = PKEY
                __row.IDX = __refcoll.Count
                __row.IDDB = id
                DirectCast(__entity, ObroFen.Data.ModelTable).AddRow(__row)
              Loop While __refcoll.Count <= skipRows
            Else
              __row = Nothing
            End If
            Return __row
          End Get
        End Property

        Public ReadOnly Property BV_BDMERKIDBER_Rows As IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
          Get
            Dim tbl As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
            Return DirectCast(tbl, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)()
          End Get
        End Property

        Public ReadOnly Property BV_BDMERKIDBER_Rows(id As String) As IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
          Get
            Dim tbl As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
            Return DirectCast(tbl, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn, tbl.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)()
          End Get
        End Property
        Public Property BDMERKId(index As Integer) As String
          Get
            Return Me.BV_BDMERKIDBER_Row(index)?.IDDB
          End Get
          Set
            Me.BV_BDMERKIDBER_Row(index, True).IDDB = Value
          End Set
        End Property

        Public Property BDMERKOPEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim __row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(id, , skipRows)
            If __row IsNot Nothing Then
              Return __row.BDMERKOP
            End If
            Return Nothing
          End Get
          Set
            Me.BV_BDMERKIDBER_Row(id, True, skipRows).BDMERKOP = Value
          End Set
        End Property


        Public Property BDMERKOPEl(index As Integer) As String
          Get
            Dim __row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
            If __row IsNot Nothing Then
              Return __row.BDMERKOP
            End If
            Return Nothing
          End Get
          Set
            Me.BV_BDMERKIDBER_Row(index, True).BDMERKOP = Value
          End Set
        End Property


        Public Property BDMERKDTEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim __row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(id, , skipRows)
            If __row IsNot Nothing Then
              Return __row.BDMERKDT
            End If
            Return Nothing
          End Get
          Set
            Me.BV_BDMERKIDBER_Row(id, True, skipRows).BDMERKDT = Value
          End Set
        End Property


        Public Property BDMERKDTEl(index As Integer) As String
          Get
            Dim __row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
            If __row IsNot Nothing Then
              Return __row.BDMERKDT
            End If
            Return Nothing
          End Get
          Set
            Me.BV_BDMERKIDBER_Row(index, True).BDMERKDT = Value
          End Set
        End Property


        Public ReadOnly Property BV_BMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow
          Get
            Dim __row As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow = Nothing
            Dim __entity As BV_BMERKIDBERView.BV_BMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_BMERKIDBER"), BV_BMERKIDBERView.BV_BMERKIDBERTable)
            Dim __refcoll As ModelRowCollection = DirectCast(__entity, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {__entity.REFPKEYColumn}).Rows(New Object() {PKEY})
            If __refcoll.Count > rowIndex Then
              __row = CType(__refcoll(rowIndex), BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)
            ElseIf ensureRow Then
              Do
                __row = CType(__entity.NewRow(), BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)
                __row.PKEY = Guid.NewGuid().ToString("N")
                __row.REFPKEY = PKEY
                __row.IDX = __refcoll.Count
                DirectCast(__entity, ObroFen.Data.ModelTable).AddRow(__row)
              Loop While __refcoll.Count <= rowIndex
            Else
              __row = Nothing
            End If
            Return __row
          End Get
        End Property

        Public ReadOnly Property BV_BMERKIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow
          Get
            Dim __row As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow = Nothing
            Dim __entity As BV_BMERKIDBERView.BV_BMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_BMERKIDBER"), BV_BMERKIDBERView.BV_BMERKIDBERTable)
            Dim __refcoll As ModelRowCollection = DirectCast(__entity, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {__entity.REFPKEYColumn, __entity.IDDBColumn}).Rows(New Object() {PKEY, id})
            If __refcoll.Count > skipRows Then
              __row = CType(__refcoll(skipRows), BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)
            ElseIf ensureRow Then
              Do
                __row = CType(__entity.NewRow(), BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)
                __row.PKEY = Guid.NewGuid().ToString("N")
                __row.REFPKEY = PKEY
                __row.IDX = __refcoll.Count
                __row.IDDB = id
                DirectCast(__entity, ObroFen.Data.ModelTable).AddRow(__row)
              Loop While __refcoll.Count <= skipRows
            Else
              __row = Nothing
            End If
            Return __row
          End Get
        End Property

        Public ReadOnly Property BV_BMERKIDBER_Rows As IEnumerable(Of BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)
          Get
            Dim tbl As BV_BMERKIDBERView.BV_BMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_BMERKIDBER"), BV_BMERKIDBERView.BV_BMERKIDBERTable)
            Return DirectCast(tbl, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)()
          End Get
        End Property

        Public ReadOnly Property BV_BMERKIDBER_Rows(id As String) As IEnumerable(Of BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)
          Get
            Dim tbl As BV_BMERKIDBERView.BV_BMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_BMERKIDBER"), BV_BMERKIDBERView.BV_BMERKIDBERTable)
            Return DirectCast(tbl, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn, tbl.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)()
          End Get
        End Property
        Public Property BMERKId(index As Integer) As String
          Get
            Return Me.BV_BMERKIDBER_Row(index)?.IDDB
          End Get
          Set
            Me.BV_BMERKIDBER_Row(index, True).IDDB = Value
          End Set
        End Property

        Public Property BMERKEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim __row As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow = Me.BV_BMERKIDBER_Row(id, , skipRows)
            If __row IsNot Nothing Then
              Return __row.BMERK
            End If
            Return Nothing
          End Get
          Set
            Me.BV_BMERKIDBER_Row(id, True, skipRows).BMERK = Value
          End Set
        End Property


        Public Property BMERKEl(index As Integer) As String
          Get
            Dim __row As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow = Me.BV_BMERKIDBER_Row(index)
            If __row IsNot Nothing Then
              Return __row.BMERK
            End If
            Return Nothing
          End Get
          Set
            Me.BV_BMERKIDBER_Row(index, True).BMERK = Value
          End Set
        End Property


        Public Property BMERKOPEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim __row As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow = Me.BV_BMERKIDBER_Row(id, , skipRows)
            If __row IsNot Nothing Then
              Return __row.BMERKOP
            End If
            Return Nothing
          End Get
          Set
            Me.BV_BMERKIDBER_Row(id, True, skipRows).BMERKOP = Value
          End Set
        End Property


        Public Property BMERKOPEl(index As Integer) As String
          Get
            Dim __row As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow = Me.BV_BMERKIDBER_Row(index)
            If __row IsNot Nothing Then
              Return __row.BMERKOP
            End If
            Return Nothing
          End Get
          Set
            Me.BV_BMERKIDBER_Row(index, True).BMERKOP = Value
          End Set
        End Property


        Public ReadOnly Property BV_CMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
          Get
            Dim __row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Nothing
            Dim __entity As BV_CMERKIDBERView.BV_CMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
            Dim __refcoll As ModelRowCollection = DirectCast(__entity, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {__entity.REFPKEYColumn}).Rows(New Object() {PKEY})
            If __refcoll.Count > rowIndex Then
              __row = CType(__refcoll(rowIndex), BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
            ElseIf ensureRow Then
              Do
                __row = CType(__entity.NewRow(), BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                __row.PKEY = Guid.NewGuid().ToString("N")
                __row.REFPKEY = PKEY
                __row.IDX = __refcoll.Count
                DirectCast(__entity, ObroFen.Data.ModelTable).AddRow(__row)
              Loop While __refcoll.Count <= rowIndex
            Else
              __row = Nothing
            End If
            Return __row
          End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
          Get
            Dim __row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Nothing
            Dim __entity As BV_CMERKIDBERView.BV_CMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
            Dim __refcoll As ModelRowCollection = DirectCast(__entity, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {__entity.REFPKEYColumn, __entity.IDDBColumn}).Rows(New Object() {PKEY, id})
            If __refcoll.Count > skipRows Then
              __row = CType(__refcoll(skipRows), BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
            ElseIf ensureRow Then
              Do
                __row = CType(__entity.NewRow(), BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                __row.PKEY = Guid.NewGuid().ToString("N")
                __row.REFPKEY = PKEY
                __row.IDX = __refcoll.Count
                __row.IDDB = id
                DirectCast(__entity, ObroFen.Data.ModelTable).AddRow(__row)
              Loop While __refcoll.Count <= skipRows
            Else
              __row = Nothing
            End If
            Return __row
          End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_Rows As IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
          Get
            Dim tbl As BV_CMERKIDBERView.BV_CMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
            Return DirectCast(tbl, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)()
          End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_Rows(id As String) As IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
          Get
            Dim tbl As BV_CMERKIDBERView.BV_CMERKIDBERTable = CType(MyBase.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
            Return DirectCast(tbl, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn, tbl.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)()
          End Get
        End Property
        Public Property CMERKId(index As Integer) As String
          Get
            Return Me.BV_CMERKIDBER_Row(index)?.IDDB
          End Get
          Set
            Me.BV_CMERKIDBER_Row(index, True).IDDB = Value
          End Set
        End Property

        Public Property CMERKEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim __row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Me.BV_CMERKIDBER_Row(id, , skipRows)
            If __row IsNot Nothing Then
              Return __row.CMERK
            End If
            Return Nothing
          End Get
          Set
            Me.BV_CMERKIDBER_Row(id, True, skipRows).CMERK = Value
          End Set
        End Property


        Public Property CMERKEl(index As Integer) As String
          Get
            Dim __row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Me.BV_CMERKIDBER_Row(index)
            If __row IsNot Nothing Then
              Return __row.CMERK
            End If
            Return Nothing
          End Get
          Set
            Me.BV_CMERKIDBER_Row(index, True).CMERK = Value
          End Set
        End Property


        Public Property CMERKOPEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim __row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Me.BV_CMERKIDBER_Row(id, , skipRows)
            If __row IsNot Nothing Then
              Return __row.CMERKOP
            End If
            Return Nothing
          End Get
          Set
            Me.BV_CMERKIDBER_Row(id, True, skipRows).CMERKOP = Value
          End Set
        End Property


        Public Property CMERKOPEl(index As Integer) As String
          Get
            Dim __row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Me.BV_CMERKIDBER_Row(index)
            If __row IsNot Nothing Then
              Return __row.CMERKOP
            End If
            Return Nothing
          End Get
          Set
            Me.BV_CMERKIDBER_Row(index, True).CMERKOP = Value
          End Set
        End Property

      End Class

    End Class

  End Class

End Namespace
