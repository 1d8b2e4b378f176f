' Specializes the K067 root view, table, row and row-view types. Building K067View from a document
' creates a new K067Table. That table's CreateChildTables attaches ten child tables, three of them
' the AMTLVOLLM, FREIDEFBER and UZVORGABEBER tables from this library, and the view wraps each row
' as a K067RowView. Each row view exposes a lazily built two-item STATUSItem list for binding.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K067
  Public Class K067View
    Inherits PO7DataClassLibrary.BaseTypes.P6.K067.K067View

    Public Sub New(ByVal document As K067Document)

      ' Chains to the table constructor, so each view made from a document owns a new K067Table.
      Me.New(New K067Table(document))

    End Sub

    Public Sub New(ByVal mt As K067Table)

      MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As K067RowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As K067Table.K067Row, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean

      Get

        Return True

      End Get

    End Property


    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      ' CType throws InvalidCastException if the inner row is not a K067Row. The table's NewRow
      ' creates exactly that class.
      Return New K067RowView(Me, CType(innerRow, K067Table.K067Row))

    End Function

    Public Overrides ReadOnly Property RowType As System.Type

      Get

        Return GetType(K067RowView)

      End Get

    End Property


    Public Class K067Table


      Inherits PO7DataClassLibrary.BaseTypes.P6.K067.K067View.K067Table

      ''' <summary>
      ''' Parameterless constructor used by Clone below, which passes the empty instance to
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal document As K067Document)

        MyBase.New(document)

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return InitClone(New K067Table)

      End Function


      Protected Overrides Sub CreateChildTables()

        ' The first three tables are defined in this library, so their CreateView and NewRow
        ' overrides yield the derived views and rows. The other seven come straight from the base
        ' library. The locals are not read after construction.
        Dim childAmtlvollm As New AMTLVOLLMView.AMTLVOLLMTable(Me)
        Dim childFreidefber As New FREIDEFBERView.FREIDEFBERTable(Me)
        Dim childUzvorgabeber As New UZVORGABEBERView.UZVORGABEBERTable(Me)
        Dim childAdrsid As New PO7DataClassLibrary.BaseTypes.P6.K067.K067View.ADRSIDTable(Me)
        Dim childFunktion As New PO7DataClassLibrary.BaseTypes.P6.K067.K067View.FUNKTIONTable(Me)
        Dim childKstnr As New PO7DataClassLibrary.BaseTypes.P6.K067.K067View.KSTNRTable(Me)
        Dim childRangke As New PO7DataClassLibrary.BaseTypes.P6.K067.K067View.RANGKETable(Me)
        Dim childReinpkey As New PO7DataClassLibrary.BaseTypes.P6.K067.K067View.REINPKEYTable(Me)
        Dim childUserdataenidber As New PO7DataClassLibrary.BaseTypes.P6.K067.K067View.USERDATAENIDBERTable(Me)
        Dim childUserdatzuidber As New PO7DataClassLibrary.BaseTypes.P6.K067.K067View.USERDATZUIDBERTable(Me)

      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        ' Ignores both the relation and the parent row, and always returns a view over the whole
        ' table.
        Return New K067View(Me)

      End Function


      Public Overrides Function NewRow() As ModelRowBase

        Return InitRow(New K067Row(Me))

      End Function


      Public Overrides ReadOnly Property RowType As System.Type

        Get

          Return GetType(K067Row)

        End Get

      End Property


      Public Class K067Row

        Inherits PO7DataClassLibrary.BaseTypes.P6.K067.K067View.K067Table.K067Row

        Public Sub New(ByVal table As K067Table)

          MyBase.New(table)

        End Sub


      End Class


    End Class


    Public Class K067RowView


      Inherits PO7DataClassLibrary.BaseTypes.P6.K067.K067View.K067RowView

      Public Sub New(ByVal container As K067View, ByVal innerRow As K067Table.K067Row)

        MyBase.New(container, innerRow)

      End Sub

      ''' <summary>
      ''' Backing field read by K067_Statusbereiche despite the differing name. It stays Nothing
      ''' until the property is first read.
      ''' </summary>
      Private _k067_Feldbereiche As System.Collections.ObjectModel.ObservableCollection(Of STATUSItem)

      Public ReadOnly Property K067_Statusbereiche As System.Collections.ObjectModel.ObservableCollection(Of STATUSItem)
        Get
          ' Created once per row view on first read and reused after that. It holds the keys "."
          ' then "+" in that order, regardless of the row's data.
          If _k067_Feldbereiche Is Nothing Then
            _k067_Feldbereiche = New System.Collections.ObjectModel.ObservableCollection(Of STATUSItem)
            _k067_Feldbereiche.Add(New STATUSItem(pkey:="."))
            _k067_Feldbereiche.Add(New STATUSItem(pkey:="+"))
          End If
          Return _k067_Feldbereiche
        End Get
      End Property

      ''' <summary>
      ''' Wraps one string key, assigned by the constructor and read back through PKEY for binding.
      ''' </summary>
      Public Class STATUSItem
        Private _pkey As String = String.Empty

        Public Sub New(pkey As String)
          _pkey = pkey
        End Sub

        Public ReadOnly Property PKEY As String
          Get
            Return _pkey
          End Get
        End Property

      End Class
    End Class

  End Class

End Namespace
