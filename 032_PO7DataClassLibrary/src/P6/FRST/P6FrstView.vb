' Builds the FRST document model. FRSTDocument is the root: it supplies an FRSTView over a new
' FRSTTable as its main container, and it keeps a dispatcher for the GUI environment. FRSTTable
' creates its child tables, among them FRSTST01 and FEGRU defined below, with itself as parent.
' FRSTRowView derives helper keys from FRST_PKEY and refreshes them silently when a row is added
' and with notifications whenever FRST_PKEY changes. FEGRUView and FRSTST01View repeat the table,
' view and row-view pattern, parented by FRST rows.
Imports System.Windows
Imports System.Windows.Threading
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Interfaces
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.FRST

   <ObroFen.ComponentModel.ModelDocument("P6.FRST")>
   Public Class FRSTDocument

      Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTDocument

      Implements IGUIDataEnvironment
      Public Sub New()

         MyBase.New()
         ' The dispatcher is read once, at construction, and the Dispatcher property returns that
         ' same object for the document's lifetime.
         _Dispatcher = ModelDocument.GetDispatcher()

      End Sub

      ''' <summary>
      ''' Uses the FRSTView(document) constructor, which creates a fresh FRSTTable bound to this
      ''' document.
      ''' </summary>
      Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer

         Return New FRSTView(Me)

      End Function

      Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment

         Return New GUIMetadataEnvironment(Me)

      End Function

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      Private _Dispatcher As Dispatcher
      Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
         Get
            Return _Dispatcher
         End Get
      End Property

   End Class

   Public Class FRSTView

      Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTView


      ''' <summary>
      ''' MyClass.New calls this class's own table constructor, and each call creates a new
      ''' FRSTTable, so views built this way never share a table.
      ''' </summary>
      Public Sub New(ByVal document As FRSTDocument)

         MyClass.New(New FRSTTable(document))

      End Sub

      Public Sub New(ByVal mt As FRSTTable)

         MyBase.New(CType(mt, BaseTypes.P6.FRST.FRSTView.FRSTTable))

      End Sub


      Public Sub New(ByVal parentRow As FRSTRowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FRSTView.FRSTRowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As FRSTTable.FRSTRow, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FRSTView.FRSTTable.FRSTRow), relation)

      End Sub

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' The inner row must be an FRSTRow as FRSTTable.NewRow produces; otherwise the cast throws
      ''' InvalidCastException.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

         Return New FRSTRowView(Me, CType(innerRow, FRSTTable.FRSTRow))

      End Function


      Public Overrides ReadOnly Property RowType As System.Type
         Get
            Return GetType(FRSTRowView)
         End Get
      End Property


      ''' <summary>
      ''' The row must be an FRSTRowView, or the cast throws. PKEYHLP1 and PKEYHLP2 are filled from
      ''' FRST_PKEY without change events before the base adds the row, so the row enters the view
      ''' with current helper values; the base result is returned unchanged.
      ''' </summary>
      Public Overrides Function AddRow(ByVal row As Data.ModelRowBase) As Integer

         CType(row, FRSTRowView).UpdatePKeyHelper(False)
         Return MyBase.AddRow(row)

      End Function

      '
      ' ======================================================================================================================================================================================
      '
      Public Class FRSTTable

         Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTView.FRSTTable

         Protected Sub New()
            ' für Serialisierung o.ä. - nur zur Vervollständigung
         End Sub

         Public Sub New(ByVal document As FRSTDocument)

            MyBase.New(document)

         End Sub

         ''' <summary>
         ''' Creates the empty FRSTTable through the protected constructor, so the clone keeps the
         ''' derived type, then returns what the base InitClone gives back.
         ''' </summary>
         Public Overrides Function Clone() As Data.ModelTable

            Return MyBase.InitClone(New FRSTTable())

         End Function

         ''' <summary>
         ''' Each child table is constructed with this table as its parent. FEGRUView here resolves
         ''' to the P6.FRST class below, not the EFAB one, because the current namespace is searched
         ''' first.
         ''' </summary>
         Protected Overrides Sub [CreateChildTables]()

            Dim tST01 As New FRSTST01View.FRSTST01Table(Me)
            Dim tST02 As New FRSTST02View.FRSTST02Table(Me)

            Dim tGRU As New FEGRUView.FEGRUTable(Me)
            Dim tVFL As New VARFLDIDBERView.VARFLDIDBERTable(Me)

            Dim tAMTAZID As New BaseTypes.P6.FRST.FRSTView.AMTAZIDTable(Me)
            Dim tANLASS As New BaseTypes.P6.FRST.FRSTView.ANLASSTable(Me)
            Dim tBEZPRSID As New BaseTypes.P6.FRST.FRSTView.BEZPRSIDTable(Me)
            Dim tBEZPRSNR As New BaseTypes.P6.FRST.FRSTView.BEZPRSNRTable(Me)
            Dim tC01FELD As New BaseTypes.P6.FRST.FRSTView.C01FELDTable(Me)
            Dim tC01FELD2 As New BaseTypes.P6.FRST.FRSTView.C01FELD2Table(Me)
            Dim tEMPFNAMEPOSTID As New BaseTypes.P6.FRST.FRSTView.EMPFNAMEPOSTIDTable(Me)
            Dim tEMPFNAMEPOSTNR As New BaseTypes.P6.FRST.FRSTView.EMPFNAMEPOSTNRTable(Me)
            Dim tETID As New BaseTypes.P6.FRST.FRSTView.ETIDTable(Me)
            Dim tFRINST As New BaseTypes.P6.FRST.FRSTView.FRINSTTable(Me)
            Dim tGEGID As New BaseTypes.P6.FRST.FRSTView.GEGIDTable(Me)
            Dim tGEGNR As New BaseTypes.P6.FRST.FRSTView.GEGNRTable(Me)
            Dim tHINWEIS As New BaseTypes.P6.FRST.FRSTView.HINWEISTable(Me)
            Dim tTERSTA As New BaseTypes.P6.FRST.FRSTView.TERSTATable(Me)
            Dim tTERTYP As New BaseTypes.P6.FRST.FRSTView.TERTYPTable(Me)

            ' ----------------------------------------------------------------------------------------------------
            '
            '... Daten aus der Basis-Anzeige (Lage, Belegung, Ansichtsvarianten, etc...)
            '... zusätzliche Tabellen, die keine direkte Entsprechung in P7 haben
            '... analog Document...
            '
            Dim tUSERDATAENID As New BaseTypes.P6.FRST.FRSTView.USERDATAENIDBERTable(Me)
            Dim tUSERDATZUID As New BaseTypes.P6.FRST.FRSTView.USERDATZUIDBERTable(Me)

            Dim tUZ As New BaseTypes.P6.FRST.FRSTView.UZTable(Me)

         End Sub

         ''' <summary>
         ''' Unlike the child tables, this ignores both arguments and always returns a root view
         ''' over this table.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

            Return New FRSTView(Me)

         End Function

         Public Overrides Function NewRow() As Data.ModelRowBase

            Return MyBase.InitRow(New FRSTRow(Me))

         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(FRSTRow)
            End Get
         End Property

         Public Class FRSTRow

            Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTView.FRSTTable.FRSTRow

            Public Sub New(ByVal table As FRSTTable)

               MyBase.New(table)

            End Sub

         End Class

      End Class

      ''' <summary>
      ''' Adds the FRST_Itembereich item list and the helper keys derived from FRST_PKEY to the base
      ''' row view.
      ''' </summary>
      Public Class FRSTRowView

         Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTView.FRSTRowView

         ''' <summary>
         ''' Created on first read and then returned as the same collection each time; it starts
         ''' with seven TIMEItems in the key order added below.
         ''' </summary>
         Private _frst_Itembereich As ObjectModel.ObservableCollection(Of TIMEItem)
         Public ReadOnly Property FRST_Itembereich() As ObjectModel.ObservableCollection(Of TIMEItem)
            Get
               If Me._frst_Itembereich Is Nothing Then
                  Me._frst_Itembereich = New ObjectModel.ObservableCollection(Of TIMEItem)()
                  Me._frst_Itembereich.Add(New TIMEItem(0))
                  Me._frst_Itembereich.Add(New TIMEItem(1))
                  Me._frst_Itembereich.Add(New TIMEItem(2))
                  Me._frst_Itembereich.Add(New TIMEItem(4))
                  Me._frst_Itembereich.Add(New TIMEItem(8))
                  Me._frst_Itembereich.Add(New TIMEItem(12))
                  Me._frst_Itembereich.Add(New TIMEItem(24))
               End If
               Return Me._frst_Itembereich
            End Get
         End Property

         ''' <summary>
         ''' Public field, so writing it directly skips the notification; UpdatePKeyHelper writes it
         ''' this way.
         ''' </summary>
         Public _PKEYHLP1 As String = String.Empty

         ''' <summary>
         ''' Can be set from outside, but the next AddRow or change of FRST_PKEY overwrites it
         ''' through UpdatePKeyHelper.
         ''' </summary>
         Public Property PKEYHLP1 As String
            Get
               Return _PKEYHLP1
            End Get
            Set(value As String)

               _PKEYHLP1 = value
               OnPropertyChanged(Of String)("PKEYHLP1", String.Empty, value)

            End Set
         End Property

         ''' <summary>
         ''' After UpdatePKeyHelper this holds the last two characters of a key longer than two
         ''' characters, and is empty for keys of one or two characters.
         ''' </summary>
         Public _PKEYHLP2 As String = String.Empty

         Public Property PKEYHLP2 As String
            Get
               Return _PKEYHLP2
            End Get
            Set(value As String)

               _PKEYHLP2 = value
               OnPropertyChanged(Of String)("PKEYHLP2", String.Empty, value)

            End Set
         End Property

         ''' <summary>
         ''' Computed on every read, with no backing field. The result is Nothing when FRST_PKEY or
         ''' ETID_VALUEDB is Nothing or ETID_VALUEDB converts to 0. Otherwise it is the first 11
         ''' characters of FRST_PKEY followed by ETID_VALUEDB zero-padded to at least two
         ''' characters. Example: "1234567890123" with 5 gives "12345678901" &amp; "05" =
         ''' "1234567890105". Left returns a shorter key whole, so "1234" with 5 gives "123405".
         ''' </summary>
         Public ReadOnly Property ETID_PKEY As String
            Get
               ' OrElse stops at the first Nothing, so CDbl is reached only for a non-Nothing
               ' ETID_VALUEDB.
               If (Me.FRST_PKEY Is Nothing OrElse Me.ETID_VALUEDB Is Nothing OrElse CDbl(Me.ETID_VALUEDB) = 0) Then
                  Return Nothing
               Else
                  ' PadLeft only lengthens, so 12 stays "12" and 123 stays "123".
                  Return Left(Me.FRST_PKEY, 11) & Me.ETID_VALUEDB.ToString.PadLeft(2, "0"c)
               End If
            End Get
         End Property


         Public Sub New(ByVal container As FRSTView, ByVal innerRow As FRSTView.FRSTTable.FRSTRow)
            MyBase.New(container, innerRow)
         End Sub

         ''' <summary>
         ''' Runs for every column change on this row, but only a change of the FRST_PKEY column
         ''' triggers the extra work. That column is matched by reference against the container's
         ''' column object.
         ''' </summary>
         Protected Overrides Sub OnPropertyChanged(ByVal e As PropertyChangedEventArgs)

            If Object.ReferenceEquals(CType(Me.Container, FRSTView).FRST_PKEYColumn, e.Column) Then

               ' Helpers are recalculated and announced before the base handler runs for the key
               ' change, so anything reacting to that change already sees the new PKEYHLP1 and
               ' PKEYHLP2.
               Me.UpdatePKeyHelper(True)
               ' Because ETID_PKEY is only computed on read, this call is what tells listeners to
               ' read it again after FRST_PKEY changes.
               OnPropertyChanged(Of String)("ETID_PKEY", String.Empty, Me.ETID_PKEY) ' ETID_PKEY in Takthierarchie neu berechnen

            End If

            ' The base handler runs for every change, whether or not the key column matched.
            MyBase.OnPropertyChanged(e)

         End Sub

         ''' <summary>
         ''' Splits FRST_PKEY in front of its last two characters, with raiseEvent False from AddRow
         ''' and True from OnPropertyChanged. A seven-character key "ABC1234" gives l = 5, so HLP1
         ''' is "ABC12" and HLP2 is "34". For "AB", l = 0, so the whole key goes to HLP1 and HLP2 is
         ''' empty.
         ''' </summary>
         Friend Sub UpdatePKeyHelper(ByVal [raiseEvent] As Boolean)

            Dim PKEY As String = Me.FRST_PKEY

            ' A Nothing key leaves both fields Nothing, not the String.Empty they were initialised
            ' with.
            If String.IsNullOrEmpty(PKEY) Then
               Me._PKEYHLP1 = PKEY
               Me._PKEYHLP2 = PKEY
            Else
               Dim l As Integer = PKEY.Length - 2
               ' For keys of one or two characters l is 0 or negative, so Substring is avoided and
               ' the whole key goes to PKEYHLP1.
               If l < 1 Then
                  Me._PKEYHLP1 = PKEY
                  Me._PKEYHLP2 = String.Empty
               Else
                  Me._PKEYHLP1 = PKEY.Substring(0, l)
                  Me._PKEYHLP2 = PKEY.Substring(l)
               End If
            End If

            ' The fields were written directly above, so notifications for them are raised only
            ' when raiseEvent asks for them here.
            If [raiseEvent] Then
               OnPropertyChanged(Of String)("PKEYHLP1", String.Empty, Me._PKEYHLP1)
               OnPropertyChanged(Of String)("PKEYHLP2", String.Empty, Me._PKEYHLP2)
            End If

         End Sub

         ''' <summary>
         ''' Holds one integer key, fixed at construction, for the FRST_Itembereich list.
         ''' </summary>
         Public Class TIMEItem

            Public Sub New(pkey As Integer)
               MyBase.New()
               Me._pkey = pkey
            End Sub
            Private _pkey As Integer = 0
            Public ReadOnly Property PKEY As Integer
               Get
                  Return Me._pkey
               End Get
            End Property
         End Class


      End Class

   End Class

   ''' <summary>
   ''' FRST variant of FEGRUView with the same pattern as the EFAB one, but parented by FRST rows;
   ''' its table is created in FRSTTable.CreateChildTables.
   ''' </summary>
   Public Class FEGRUView

      Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FEGRUView

      Public Sub New(ByVal mt As FEGRUTable)

         MyBase.New(CType(mt, BaseTypes.P6.FRST.FEGRUView.FEGRUTable))

      End Sub


      ''' <summary>
      ''' Forwards an FRST parent row view, or in the next overload a raw FRST row, with the
      ''' relation to the matching base constructor.
      ''' </summary>
      Public Sub New(ByVal parentRow As FRSTView.FRSTRowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FRSTView.FRSTRowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As FRSTView.FRSTTable.FRSTRow, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FRSTView.FRSTTable.FRSTRow), relation)

      End Sub

      Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FEGRUView.FEGRURowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FEGRUView.FEGRUTable.FEGRURow), relation)

      End Sub

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' The inner row must be a FEGRURow of this namespace, or the cast throws.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

         Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))

      End Function

      Public Overrides ReadOnly Property RowType As System.Type
         Get
            Return GetType(FEGRURowView)
         End Get
      End Property

      '
      ' ======================================================================================================================================================================================
      '
      Public Class FEGRUTable

         Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FEGRUView.FEGRUTable

         Protected Sub New()
            ' für Serialisierung o.ä. - nur zur Vervollständigung
         End Sub

         Public Sub New(ByVal parentTable As FRSTView.FRSTTable)

            MyBase.New(parentTable)

         End Sub

         Public Overrides Function Clone() As Data.ModelTable

            Return MyBase.InitClone(New FEGRUTable())

         End Function

         ''' <summary>
         ''' The first match wins. Nothing gives the root view, FRST and FEGRU rows or row views
         ''' give a relation-based view, and anything else goes to the base.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

            If parentRow Is Nothing Then
               Return New FEGRUView(Me)
            ElseIf TypeOf parentRow Is FRSTView.FRSTRowView Then
               Return New FEGRUView(CType(parentRow, FRSTView.FRSTRowView), parentRelation)
            ElseIf TypeOf parentRow Is FRSTView.FRSTTable.FRSTRow Then
               Return New FEGRUView(CType(parentRow, FRSTView.FRSTTable.FRSTRow), parentRelation)

            ElseIf TypeOf parentRow Is FEGRURowView Then
               Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
            ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
               Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)

            Else
               Return MyBase.CreateView(parentRelation, parentRow)
            End If

         End Function

         ''' <summary>
         ''' The typed row passes through the base InitRow, so the view's NewRow cast succeeds.
         ''' </summary>
         Public Overrides Function NewRow() As Data.ModelRowBase

            Return MyBase.InitRow(New FEGRURow(Me))

         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(FEGRURow)
            End Get
         End Property

         Public Class FEGRURow

            Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FEGRUView.FEGRUTable.FEGRURow

            Public Sub New(ByVal table As FEGRUTable)

               MyBase.New(table)

            End Sub

         End Class

      End Class

      Public Class FEGRURowView

         Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FEGRUView.FEGRURowView

         Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
            MyBase.New(container, innerRow)
         End Sub

      End Class

   End Class

   ''' <summary>
   ''' Same table, view and row-view pattern for FRSTST01, one of the child tables
   ''' FRSTTable.CreateChildTables creates.
   ''' </summary>
   Public Class FRSTST01View

      Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTST01View

      Public Sub New(ByVal mt As FRSTST01Table)

         MyBase.New(CType(mt, BaseTypes.P6.FRST.FRSTST01View.FRSTST01Table))

      End Sub


      Public Sub New(ByVal parentRow As FRSTView.FRSTRowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FRSTView.FRSTRowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As FRSTView.FRSTTable.FRSTRow, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FRSTView.FRSTTable.FRSTRow), relation)

      End Sub

      Public Sub New(ByVal parentRow As FRSTST01RowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FRSTST01View.FRSTST01RowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As FRSTST01Table.FRSTST01Row, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.FRST.FRSTST01View.FRSTST01Table.FRSTST01Row), relation)

      End Sub

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' Requires an FRSTST01Row as inner row; the cast throws for any other type.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

         Return New FRSTST01RowView(Me, CType(innerRow, FRSTST01Table.FRSTST01Row))

      End Function

      Public Overrides ReadOnly Property RowType As System.Type
         Get
            Return GetType(FRSTST01RowView)
         End Get
      End Property

      '
      ' ======================================================================================================================================================================================
      '
      Public Class FRSTST01Table

         Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTST01View.FRSTST01Table

         Protected Sub New()
            ' für Serialisierung o.ä. - nur zur Vervollständigung
         End Sub

         Public Sub New(ByVal parentTable As FRSTView.FRSTTable)

            MyBase.New(parentTable)

         End Sub

         Public Overrides Function Clone() As Data.ModelTable

            Return MyBase.InitClone(New FRSTST01Table())

         End Function

         ''' <summary>
         ''' Same order as FEGRUTable.CreateView: Nothing first, then an FRST row view or raw row,
         ''' then an FRSTST01 row view or raw row, finally the base.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

            If parentRow Is Nothing Then
               Return New FRSTST01View(Me)
            ElseIf TypeOf parentRow Is FRSTView.FRSTRowView Then
               Return New FRSTST01View(CType(parentRow, FRSTView.FRSTRowView), parentRelation)
            ElseIf TypeOf parentRow Is FRSTView.FRSTTable.FRSTRow Then
               Return New FRSTST01View(CType(parentRow, FRSTView.FRSTTable.FRSTRow), parentRelation)

            ElseIf TypeOf parentRow Is FRSTST01RowView Then
               Return New FRSTST01View(CType(parentRow, FRSTST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is FRSTST01Table.FRSTST01Row Then
               Return New FRSTST01View(CType(parentRow, FRSTST01Table.FRSTST01Row), parentRelation)

            Else
               Return MyBase.CreateView(parentRelation, parentRow)
            End If

         End Function

         Public Overrides Function NewRow() As Data.ModelRowBase

            Return MyBase.InitRow(New FRSTST01Row(Me))

         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(FRSTST01Row)
            End Get
         End Property

         Public Class FRSTST01Row

            Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTST01View.FRSTST01Table.FRSTST01Row

            Public Sub New(ByVal table As FRSTST01Table)

               MyBase.New(table)

            End Sub

         End Class

      End Class

      Public Class FRSTST01RowView

         Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTST01View.FRSTST01RowView

         ''' <summary>
         ''' Wraps one FRSTST01Row inside its FRSTST01View container.
         ''' </summary>
         Public Sub New(ByVal container As FRSTST01View, ByVal innerRow As FRSTST01View.FRSTST01Table.FRSTST01Row)
            MyBase.New(container, innerRow)
         End Sub

      End Class

   End Class

End Namespace
