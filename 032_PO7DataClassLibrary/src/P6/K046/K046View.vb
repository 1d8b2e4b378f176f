' Specializes the K046 root view, table, rows and row views, and places the K046ST01 child table
' under the K046 table. Constructing K046View from a document makes a fresh K046Table for that
' document. The table's CreateChildTables builds sixteen child tables, and the view wraps each
' table row as a K046RowView through NewRow. Each row view also offers a lazily built, fixed list
' of TIMEItem keys for binding.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K046
  Public Class K046View

    Inherits PO7DataClassLibrary.BaseTypes.P6.K046.K046View

    Public Sub New(ByVal document As K046Document)

      ' Chains to the table constructor, so each view made this way owns a new K046Table rather
      ' than sharing one.
      Me.New(New K046Table(document))

    End Sub

    Public Sub New(ByVal mt As K046Table)

      MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As K046RowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As K046Table.K046Row, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean

      Get

        Return True

      End Get

    End Property


    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      ' CType throws InvalidCastException if the inner row is not a K046Row, so this must agree
      ' with the table's NewRow and with RowType below.
      Return New K046RowView(Me, CType(innerRow, K046Table.K046Row))

    End Function

    Public Overrides ReadOnly Property RowType As System.Type

      Get

        Return GetType(K046RowView)

      End Get

    End Property


    Public Class K046Table

      Inherits PO7DataClassLibrary.BaseTypes.P6.K046.K046View.K046Table

      ''' <summary>
      ''' Parameterless constructor used by Clone below, which passes the empty instance to
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal document As K046Document)

        MyBase.New(document)

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return InitClone(New K046Table)

      End Function


      Protected Overrides Sub CreateChildTables()

        ' The first child uses the K046ST01Table from this library, so K046ST01 views and rows
        ' come out as the derived types. The rest use the base library's table classes directly.
        ' Each table is built with this table as its parent, and the locals are not read
        ' afterwards.
        Dim childSt01 As New K046ST01View.K046ST01Table(Me)
        Dim childAmtazid As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.AMTAZIDTable(Me)
        Dim childBeazuoel01 As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.BEAZUOEL01Table(Me)
        Dim childBeazuoel02 As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.BEAZUOEL02Table(Me)
        Dim childBeazuoel03 As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.BEAZUOEL03Table(Me)
        Dim childBeazuoel04 As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.BEAZUOEL04Table(Me)
        Dim childFrinst As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.FRINSTTable(Me)
        Dim childKateg As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.KATEGTable(Me)
        Dim childNamizid1 As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.NAMIZID1Table(Me)
        Dim childNamizid2 As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.NAMIZID2Table(Me)
        Dim childNamizid3 As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.NAMIZID3Table(Me)
        Dim childTxid As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.TXIDTable(Me)
        Dim childUserdataenidber As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.USERDATAENIDBERTable(Me)
        Dim childUserdatzuidber As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.USERDATZUIDBERTable(Me)
        Dim childWoflid As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.WOFLIDTable(Me)
        Dim childZtdiffeinh As New PO7DataClassLibrary.BaseTypes.P6.K046.K046View.ZTDIFFEINHTable(Me)

      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        ' Unlike the child-table CreateView overrides, this one ignores both the relation and the
        ' parent row. It always returns a view over the whole table.
        Return New K046View(Me)

      End Function


      Public Overrides Function NewRow() As ModelRowBase

        ' Creates the derived K046Row and passes it through InitRow, so RowType below must name
        ' the same class.
        Return InitRow(New K046Row(Me))

      End Function


      Public Overrides ReadOnly Property RowType As System.Type

        Get

          Return GetType(K046Row)

        End Get

      End Property


      Public Class K046Row

        Inherits PO7DataClassLibrary.BaseTypes.P6.K046.K046View.K046Table.K046Row

        Public Sub New(ByVal table As K046Table)

          MyBase.New(table)

        End Sub


      End Class


    End Class

    Public Class K046RowView


      Inherits PO7DataClassLibrary.BaseTypes.P6.K046.K046View.K046RowView

      Public Sub New(ByVal container As K046View, ByVal innerRow As K046Table.K046Row)

        MyBase.New(container, innerRow)

      End Sub




      ''' <summary>
      ''' Backing field for K046_Itembereich. It stays Nothing until the property is first read.
      ''' </summary>
      Private _k046_Itembereich As System.Collections.ObjectModel.ObservableCollection(Of TIMEItem)

      Public ReadOnly Property K046_Itembereich As System.Collections.ObjectModel.ObservableCollection(Of TIMEItem)
        Get
          ' Built on first read and then reused, so every caller of one row view gets the same
          ' collection instance and sees later additions or removals. The seven keys are added in
          ' the order 0, 1, 2, 4, 8, 12, 24 and do not depend on the row's data.
          If _k046_Itembereich Is Nothing Then
            _k046_Itembereich = New System.Collections.ObjectModel.ObservableCollection(Of TIMEItem)
            _k046_Itembereich.Add(New TIMEItem(pkey:=0))
            _k046_Itembereich.Add(New TIMEItem(pkey:=1))
            _k046_Itembereich.Add(New TIMEItem(pkey:=2))
            _k046_Itembereich.Add(New TIMEItem(pkey:=4))
            _k046_Itembereich.Add(New TIMEItem(pkey:=8))
            _k046_Itembereich.Add(New TIMEItem(pkey:=12))
            _k046_Itembereich.Add(New TIMEItem(pkey:=24))
          End If
          Return _k046_Itembereich
        End Get
      End Property

      ''' <summary>
      ''' Holds one integer key, fixed at construction and exposed read-only as PKEY for binding.
      ''' </summary>
      Public Class TIMEItem
        Private _pkey As Integer = 0

        Public Sub New(pkey As Integer)
          _pkey = pkey
        End Sub

        Public ReadOnly Property PKEY As Integer
          Get
            Return _pkey
          End Get
        End Property

      End Class
    End Class


  End Class
End Namespace
