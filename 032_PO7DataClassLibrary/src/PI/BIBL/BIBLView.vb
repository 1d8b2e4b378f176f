' Concrete view, table and row classes for the main level of the BIBL document;
' BIBLDocument.CreateMainRowContainer creates the view from the document, which in turn creates
' the BIBLTable. Besides the factory overrides, the view exposes two computed lists, FamCountries
' and FamPrios, each rebuilt from detail rows as a fresh sorted DataView on every read. Their
' Update methods raise a property change carrying the rebuilt list, so a notification can be sent
' after the underlying rows change.
Imports System
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.PI.BIBL

Namespace PI.BIBL

  Public Class BIBLView
    Inherits BaseTypes.PI.BIBL.BIBLView

#Region "Constructors"

    ''' <summary>
    ''' Creates the BIBLTable for the document and passes it to the table constructor below.
    ''' </summary>
    Public Sub New(ByVal document As BIBLDocument)
      MyClass.New(New BIBLTable(document))
    End Sub

    Public Sub New(ByVal mt As BIBLTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As BIBLRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BIBLTable.BIBLRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region 'Constructors

#Region "Overrides"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException if the inner row is not a BIBLRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BIBLRowView(Me, DirectCast(innerRow, BIBLTable.BIBLRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BIBLRowView)
      End Get
    End Property

#End Region 'Overrides

#Region "Methods"

    ''' <summary>
    ''' Reading FamCountries here rebuilds the list; it is sent as the new value with Nothing as the
    ''' old one.
    ''' </summary>
    Public Sub UpdateFamCountries()
      OnPropertyChanged("FamCountries", Nothing, FamCountries)
    End Sub

    ''' <summary>
    ''' Collects the distinct FAMAPLAND_VALUEDB values of the main row's BIBL_BIBLST09 detail rows.
    ''' Example: values DE, US, DE give two rows, listed as DE then US after sorting. Without that
    ''' detail view the result is an empty, unsorted view rather than Nothing.
    ''' </summary>
    Public ReadOnly Property FamCountries() As DataView
      Get
        Dim result As DataTable = New DataTable()
        result.Columns.Add("Country")

        Dim mvFams As ObroFen.Data.ModelView = Me.MainRow.DetailView("BIBL_BIBLST09")
        If Not (mvFams Is Nothing) Then
          For Each fam As ModelRowBase In mvFams.Rows
            Dim nd As DataRow
            ' Duplicate check: Select filters the rows gathered so far, and a value is added only
            ' when no earlier row matches it.
            If result.Select("Country ='" & fam!FAMAPLAND_VALUEDB & "'").Count = 0 Then
              nd = result.NewRow()
              nd("Country") = fam!FAMAPLAND_VALUEDB
              result.Rows.Add(nd)
            End If
          Next
          result.DefaultView.Sort = "Country"
        End If
        Return result.DefaultView
      End Get
    End Property

    ''' <summary>
    ''' Same pattern as UpdateFamCountries, with the rebuilt priority list as the new value.
    ''' </summary>
    Public Sub UpdateFamPrios()
      OnPropertyChanged("FamPrios", Nothing, FamPrios)
    End Sub

    ''' <summary>
    ''' Unlike FamCountries, this returns Nothing when the BIBLST09ST02 table is absent.
    ''' </summary>
    Public ReadOnly Property FamPrios() As DataView
      Get
        Dim tb As ObroFen.Data.ModelTable = CType(Me.Table, ModelRowContainer).Tables.Value("BIBLST09ST02")
        If Not (tb Is Nothing) Then
          Dim result As DataTable = New DataTable()
          result.Columns.Add("Date", GetType(System.DateTime))
          result.Columns.Add("Number")

          For Each pr As ModelRowBase In tb.Rows
            ' When a FAMPRIOLAND detail row exists, the first one's VALUEDB is prefixed to the
            ' number: number 123 with VALUEDB AB gives AB123.
            Dim prn As String = CType(pr!FAMPRIONUMBER, String)
            If pr.DetailViews("BIBLST09ST02_FAMPRIOLAND").Rows.Count > 0 Then
              prn = CType(pr.DetailViews("BIBLST09ST02_FAMPRIOLAND").Rows(0)("VALUEDB") & prn, String)
            End If

            ' Deduplicated on the combined number, so for repeats only the first row's date is
            ' kept.
            If result.Select("Number ='" & prn & "'").Count = 0 Then
              Dim nd As DataRow
              nd = result.NewRow()
              Dim dt As Object = pr!FAMPRIODATE
              ' A Nothing date leaves the typed Date column at DBNull.
              If Not (dt Is Nothing) Then
                nd("Date") = dt
              End If
              nd("Number") = prn
              result.Rows.Add(nd)
            End If
          Next
          ' Sorted by Date; Number was added without a type, which DataTable makes String.
          result.DefaultView.Sort = "Date"
          Return result.DefaultView
        Else
          Return Nothing
        End If
      End Get
    End Property

#End Region 'Methods

#Region "BIBLTable"

    Public Class BIBLTable
      Inherits BaseTypes.PI.BIBL.BIBLView.BIBLTable
#Region "Constructors"

      Protected Sub New()
      End Sub

      Public Sub New(ByVal document As BIBLDocument)
        MyBase.New(document)
      End Sub

#End Region 'Constructors

#Region "Overrides"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BIBLTable())
      End Function

      ''' <summary>
      ''' Creates every child table of the BIBL level with Me as parent, in this order; none of the
      ''' locals is read afterwards. BIBLDSTable comes from the base-type namespace rather than a
      ''' concrete view class.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim t_BIBLST01x1 As New BIBLST01View.BIBLST01Table(Me)
        Dim t_BIBLST06x1 As New BIBLST06View.BIBLST06Table(Me)
        Dim t_BIBLST05x1 As New BIBLST05View.BIBLST05Table(Me)
        Dim t_BIBLST09x1 As New BIBLST09View.BIBLST09Table(Me)
        Dim t_BIBLST02x2 As New BIBLST02View.BIBLST02Table(Me)
        Dim t_BIBLST04x2 As New BIBLST04View.BIBLST04Table(Me)
        Dim t_BIBLST03x3 As New BIBLST03View.BIBLST03Table(Me)
        Dim t_BIBLST10x4 As New BIBLST10View.BIBLST10Table(Me)
        Dim t_BIBLST08x4 As New BIBLST08View.BIBLST08Table(Me)
        Dim t_BIBLST07x5 As New BIBLST07View.BIBLST07Table(Me)
        Dim t_USERDATZUIDBERx1 As New BIBLView.USERDATZUIDBERTable(Me)
        Dim t_USERDATAENIDBERx1 As New BIBLView.USERDATAENIDBERTable(Me)
        Dim t_FEGRUBERx1 As New FEGRUBERView.FEGRUBERTable(Me)
        Dim t_GRUPPENIDBERx2 As New GRUPPENIDBERView.GRUPPENIDBERTable(Me)
        Dim t_BIBLDSx1 As New BaseTypes.PI.BIBL.BIBLView.BIBLDSTable(Me)
        Dim t__RELA_RELAx0 As New _RELA_RELAView._RELA_RELATable(Me)
      End Sub

      ''' <summary>
      ''' Ignores both arguments and always returns a view over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New BIBLView(Me)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New BIBLTable.BIBLRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BIBLView.BIBLTable.BIBLRow)
        End Get
      End Property

#End Region 'Overrides

#Region "BIBLRow"

      Public Class BIBLRow
        Inherits BaseTypes.PI.BIBL.BIBLView.BIBLTable.BIBLRow
#Region "Constructors"

        Public Sub New(ByVal table As BIBLTable)
          MyBase.New(table)
        End Sub

#End Region 'Constructors

      End Class

#End Region 'BIBLRow
    End Class

#End Region 'BIBLTable

#Region "BIBLRowView"

    Public Class BIBLRowView
      Inherits BaseTypes.PI.BIBL.BIBLView.BIBLRowView
#Region "Constructors"

      Public Sub New(ByVal container As BIBLView, ByVal innerRow As BIBLTable.BIBLRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region 'Constructors

    End Class

#End Region 'BIBLRowView
  End Class

End Namespace
