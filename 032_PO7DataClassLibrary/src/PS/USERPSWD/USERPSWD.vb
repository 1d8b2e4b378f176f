' Adds GUI support and password-confirmation rules on top of the generated USERPSWD document,
' view, table and row classes, plus the CNSTPROFILEBER detail set. The document creates a
' USERPSWDView as its main row container, the view's table builds the child tables, and main row
' views carry an extra in-memory confirmation field. ConfirmPasswords checks each changed password
' against its confirmation on the main row and on every USERPSWDST06 child row. Load adds an age
' text to USERPSWDST07 rows before the base load. ToDataSet drops the CHANGEPASSWORD table when no
' new password was typed.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Validation
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports PatConstants

Namespace PS.USERPSWD

   <ObroFen.ComponentModel.ModelDocument("PS.USERPSWD")>
   Public Class USERPSWDDocument
      Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDDocument
      Implements IGUIDataEnvironment

      ''' <summary>
      ''' Set by the field initializer, which in VB runs before the constructor body below sets the
      ''' apartment state. The Dispatcher property returns this stored value.
      ''' </summary>
      Private _Dispatcher As System.Windows.Threading.Dispatcher = GetDispatcher()

      Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
         Return New Specialized.ModelDocument.GUIMetadataEnvironment(Me)
      End Function

      Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
         Return New USERPSWDView(Me)
      End Function

      Public ReadOnly Property Dispatcher As Windows.Threading.Dispatcher Implements IDataEnvironment.Dispatcher
         Get
            Return _Dispatcher
         End Get
      End Property

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' Requests a single-threaded apartment, the threading model WPF UI objects require.
      ''' </summary>
      Public Sub New()
         ApartmentState = Threading.ApartmentState.STA
      End Sub

      ''' <summary>
      ''' For each password whose confirmation does not match, adds an error result and sets a
      ''' message on the password column. A password is checked only when it differs from its
      ''' Original row version or a confirmation was entered. Example: an unchanged password with an
      ''' empty confirmation is skipped and its message cleared, while a new password 'abc' with
      ''' confirmation 'abd' adds an error.
      ''' </summary>
      Protected Overrides Sub ConfirmPasswords(validationResults As List(Of ValidationResultStruct))
         Dim mainRow As USERPSWDView.USERPSWDRowView = CType(MainView.MainRow, USERPSWDView.USERPSWDRowView)
         Dim passwordColumn As ModelColumn(Of Char()) = CType(MainView, USERPSWDView).CHANGEPASSWORD_PASSWORD1Column
         Dim password As String = New String(mainRow.CHANGEPASSWORD_PASSWORD1)
         ' The Original version is the value as loaded or last accepted, so comparing against it
         ' tells whether the password was edited.
         Dim oriPassword As String = New String(CType(mainRow.Get(passwordColumn, DataRowVersion.Original), Char()))
         Dim confPassword As String = mainRow.CHANGEPASSWORD_CONFIRMPASSWORD
         Dim childView As USERPSWDST06View
         ' VB string comparison treats Nothing as an empty string, so an unset confirmation counts
         ' as not entered here and as empty in the comparison below.
         If password <> oriPassword OrElse Not String.IsNullOrEmpty(confPassword) Then
            If password <> confPassword Then
               Dim validationResult As ValidationResultStruct
               validationResult = New ValidationResultStruct(enumMessageType.Error, "Die Passwörter stimmen nicht überein", MainView.MainRow.RowIdentifier, CType(MainView, USERPSWDView).CHANGEPASSWORD_PASSWORD1Column)
               validationResults.Add(validationResult)
               mainRow.ValidationMessage(passwordColumn) = "Die Passwörter stimmen nicht überein"
               ' Jumps past the line that clears the message, so the error text just set stays on
               ' the column. The child rows are checked either way.
               GoTo HasPasswords
            End If
         End If
         mainRow.ValidationMessage(passwordColumn) = String.Empty

HasPasswords:
         ' Gets the detail view for the USERPSWD_USERPSWDST06 relation. Each of its rows has its
         ' own password and confirmation and goes through the same test as the main row.
         childView = CType(MainView.MainRow.DetailView("USERPSWD_USERPSWDST06"), USERPSWDST06View)
         For Each childRowView As USERPSWDST06View.USERPSWDST06RowView In childView.Rows
            password = New String(childRowView.USERPSWDST06_PASSWORD)
            oriPassword = New String(CType(childRowView.Get(childView.USERPSWDST06_PASSWORDColumn, DataRowVersion.Original), Char()))
            confPassword = childRowView.USERPSWDST06_CONFIRMPASSWORD
            If password <> oriPassword OrElse Not String.IsNullOrEmpty(confPassword) Then
               If password <> confPassword Then
                  Dim validationResult As ValidationResultStruct
                  validationResult = New ValidationResultStruct(enumMessageType.Error, "Die Passwörter von " & childRowView.USERPSWDST06_SERVER & " " & childRowView.USERPSWDST06_PATH &
                                                                      " des Users " & childRowView.USERPSWDST06_USERNAME & " stimmen nicht überein", childRowView.RowIdentifier, childView.USERPSWDST06_PASSWORDColumn)
                  validationResults.Add(validationResult)
                  childRowView.ValidationMessage(childView.USERPSWDST06_PASSWORDColumn) = "Die Passwörter stimmen nicht überein"
                  ' Skips the clearing step so this row keeps its error text. One failing row does
                  ' not stop the remaining rows from being checked.
                  Continue For
               End If
            End If
            childRowView.ValidationMessage(childView.USERPSWDST06_PASSWORDColumn) = String.Empty
         Next
      End Sub

      ''' <summary>
      ''' Fills a LAZYTIME text column on USERPSWDST07 from each row's HISTDATE, adding the column
      ''' first if the incoming table lacks it. The tests run in order, and later matches overwrite
      ''' earlier ones. Example: a date of today gives Heute, one day back Gestern, two Vorgestern,
      ''' 3 to 6 back the German weekday name, 7 to 13 back vor einer Woche, and 14 or more älter
      ''' als zwei Wochen. A future date matches nothing and keeps the empty text.
      ''' </summary>
      Public Overrides Sub Load(ds As DataSet, ParamArray tableOrder() As String)
         If ds.Tables.Contains("USERPSWDST07") Then
            If Not ds.Tables("USERPSWDST07").Columns.Contains("LAZYTIME") Then
               ds.Tables("USERPSWDST07").Columns.Add(New DataColumn("LAZYTIME", GetType(String)))
            End If
            For Each row As DataRow In ds.Tables("USERPSWDST07").Rows
               Dim histDate As Date = CDate(row("HISTDATE"))
               Dim lazinessTime As String = ""
               Dim today As Date = Now
               If histDate.Date = today.Date Then
                  lazinessTime = "Heute"
               ElseIf histDate.AddDays(1).Date = today.Date Then
                  lazinessTime = "Gestern"
               ElseIf histDate.AddDays(2).Date = today.Date Then
                  lazinessTime = "Vorgestern"
               End If
               ' The today variable is reused here as scratch. Each pass moves one more day past
               ' the history date, and a pass landing on the current date names the history date's
               ' weekday.
               For i As Integer = 3 To 6
                  today = histDate.AddDays(i)
                  If today.Date = Now.Date Then
                     lazinessTime = New Globalization.CultureInfo("de").DateTimeFormat.GetDayName(histDate.DayOfWeek)
                  End If
               Next
               today = histDate.Date.AddDays(7)
               ' Uses <= so every date at least seven days back matches. The fourteen-day test
               ' that follows can still replace the text.
               If today.Date <= Now.Date Then
                  lazinessTime = "vor einer Woche"
               End If
               today = histDate.Date.AddDays(14)
               If today.Date <= Now.Date Then
                  lazinessTime = "älter als zwei Wochen"
               End If
               row.Item("LAZYTIME") = lazinessTime
            Next
         End If
         ' Runs after LAZYTIME is added and filled, so the base load sees the column already in
         ' the dataset.
         MyBase.Load(ds, tableOrder)
      End Sub

      ''' <summary>
      ''' When the main row's new-password field is blank after trimming, removes the CHANGEPASSWORD
      ''' table from the returned dataset. Its parent relations and constraints are cleared first,
      ''' because DataTableCollection.Remove refuses a table that still takes part in them.
      ''' </summary>
      Public Overrides Function ToDataSet(Optional allTables As Boolean = False) As System.Data.DataSet
         Dim ds As System.Data.DataSet = MyBase.ToDataSet(allTables)
         If String.IsNullOrEmpty(New String(CType(MainView.MainRow, USERPSWDView.USERPSWDRowView).CHANGEPASSWORD_PASSWORD1).Trim()) Then
            If ds IsNot Nothing AndAlso ds.Tables.Contains("CHANGEPASSWORD") Then
               ds.Tables("CHANGEPASSWORD").ParentRelations.Clear()
               ds.Tables("CHANGEPASSWORD").Constraints.Clear()
               ds.Tables.Remove("CHANGEPASSWORD")
            End If
         End If
         Return ds
      End Function

   End Class

   Public Class USERPSWDView
      Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView

#Region "ctor"
      Public Sub New(document As USERPSWDDocument)
         Me.New(New USERPSWDTable(document))
      End Sub
      Public Sub New(mt As USERPSWDTable)
         MyBase.New(mt)
      End Sub
      Public Sub New(parentRow As USERPSWDRowView, relation As ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(parentRow As USERPSWDTable.USERPSWDRow, relation As ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
#End Region

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
         Return New USERPSWDRowView(Me, DirectCast(innerRow, USERPSWDTable.USERPSWDRow))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
         Get
            Return GetType(USERPSWDRowView)
         End Get
      End Property

#Region "ModelTable"
      Public Class USERPSWDTable
         Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView.USERPSWDTable

         Protected Sub New()
         End Sub

         Public Sub New(document As USERPSWDDocument)
            MyBase.New(document)
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERPSWDTable())
         End Function

         ''' <summary>
         ''' Builds the child tables with this table as parent: the USERPSWDST tables, the
         ''' BER-suffixed detail tables, and ADRSID, STANDORT and CHANGEPASSWORD from the base
         ''' types. ConfirmPasswords later reads the ST06 set, and Load prepares data for the ST07
         ''' set.
         ''' </summary>
         Protected Overrides Sub CreateChildTables()
				Dim userpswdst01Table As New USERPSWDST01View.USERPSWDST01Table(Me)
				Dim userpswdst02Table As New USERPSWDST02View.USERPSWDST02Table(Me)
				Dim userpswdst03Table As New USERPSWDST03View.USERPSWDST03Table(Me)
				Dim userpswdst04Table As New USERPSWDST04View.USERPSWDST04Table(Me)
				Dim userpswdst06Table As New USERPSWDST06View.USERPSWDST06Table(Me)
				Dim userpswdst07Table As New USERPSWDST07View.USERPSWDST07Table(Me)
				Dim userpswdst08Table As New USERPSWDST08View.USERPSWDST08Table(Me)
				Dim userpswdst09Table As New USERPSWDST09View.USERPSWDST09Table(Me)
				Dim userpswdst10Table As New USERPSWDST10View.USERPSWDST10Table(Me)
				Dim userpswdst11Table As New USERPSWDST11View.USERPSWDST11Table(Me)
				Dim userpswdst12Table As New USERPSWDST12View.USERPSWDST12Table(Me)


				Dim cnstprofileberTable As New CNSTPROFILEBERView.CNSTPROFILEBERTable(Me)
				Dim exclcnstprofileberTable As New EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable(Me)
				Dim fnctprofileidberTable As New FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable(Me)
				Dim userdataenidberTable As New USERPSWDView.USERDATAENIDBERTable(Me)
				Dim userdatzuidberTable As New USERPSWDView.USERDATZUIDBERTable(Me)
				Dim rt_searchableberTable As New RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable(Me)

				Dim adrsidTable As New PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView.ADRSIDTable(Me)
				Dim standortTable As New PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView.STANDORTTable(Me)
            Dim changepasswordTable As New PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView.CHANGEPASSWORDTable(Me)

         End Sub

         ''' <summary>
         ''' Ignores both arguments and returns a top-level view over this table.
         ''' </summary>
         Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New USERPSWDView(Me)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERPSWDRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(USERPSWDRow)
            End Get
         End Property

         Public Class USERPSWDRow
            Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView.USERPSWDTable.USERPSWDRow

            Public Sub New(table As USERPSWDTable)
               MyBase.New(table)
            End Sub

         End Class

      End Class
#End Region

      Public Class USERPSWDRowView
         Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView.USERPSWDRowView

#Region "ctor"
         Public Sub New(container As USERPSWDView, innerRow As USERPSWDTable.USERPSWDRow)
            MyBase.New(container, innerRow)
         End Sub
#End Region

         ''' <summary>
         ''' Holds the typed confirmation in this row view, not in the inner row, so it has no
         ''' Original version to compare against.
         ''' </summary>
         Private _CHANGEPASSWORD_CONFIRMPASSWORD As String
         ''' <summary>
         ''' Whenever USERPSWD_PWRUNOUTDAYS changes, resets USERPSWD_PWRUNOUTSTART to the current
         ''' time. If that assignment raises its own notification, the different property name keeps
         ''' this branch from running again.
         ''' </summary>
         Protected Overrides Sub OnPropertyChanged(e As PropertyChangedEventArgs)
            MyBase.OnPropertyChanged(e)
            If e.PropertyName.Equals("USERPSWD_PWRUNOUTDAYS") Then
               Me.USERPSWD_PWRUNOUTSTART = Now
            End If
         End Sub

         Public Property CHANGEPASSWORD_CONFIRMPASSWORD As String
            Get
               Return _CHANGEPASSWORD_CONFIRMPASSWORD
            End Get
            Set(value As String)
               ' Nothing and an empty string compare equal in VB, so clearing an unset value
               ' raises no notification. Otherwise the old and new values go to OnPropertyChanged.
               If value <> _CHANGEPASSWORD_CONFIRMPASSWORD Then
                  Dim oldValue As String = _CHANGEPASSWORD_CONFIRMPASSWORD
                  _CHANGEPASSWORD_CONFIRMPASSWORD = value
                  Me.OnPropertyChanged("CHANGEPASSWORD_CONFIRMPASSWORD", oldValue, value)
               End If
            End Set
         End Property

      End Class

   End Class

	Public Class CNSTPROFILEBERView
      Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.CNSTPROFILEBERView

      Public Sub New(mt As CNSTPROFILEBERTable)
			MyBase.New(mt)
		End Sub
		''' <summary>
		''' The parent-row constructors tie the view to a USERPSWD row or to another CNSTPROFILEBER
		''' row through the given relation.
		''' </summary>
		Public Sub New(parentRow As USERPSWDView.USERPSWDRowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(parentRow As CNSTPROFILEBERRowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(parentRow As CNSTPROFILEBERTable.CNSTPROFILEBERRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' Wraps the table row in a CNSTPROFILEBERRowView. A row from any other table makes the cast
      ''' throw.
      ''' </summary>
      Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New CNSTPROFILEBERRowView(Me, DirectCast(innerRow, CNSTPROFILEBERTable.CNSTPROFILEBERRow))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(CNSTPROFILEBERRowView)
			End Get
		End Property

#Region "ModelTable"
		Public Class CNSTPROFILEBERTable
			Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.CNSTPROFILEBERView.CNSTPROFILEBERTable

			Protected Sub New()
			End Sub

			Public Sub New(parentTable As USERPSWDView.USERPSWDTable)
				MyBase.New(parentTable)
			End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CNSTPROFILEBERTable())
         End Function

         ''' <summary>
         ''' Uses the same dispatch as PATHBER. Nothing gives a whole-table view. A USERPSWD row
         ''' view or row ties the view to that row, and a CNSTPROFILEBER row view or row nests it
         ''' under another profile row. Any other type goes to the base.
         ''' </summary>
         Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New CNSTPROFILEBERView(Me)
				ElseIf TypeOf (parentRow) Is USERPSWDView.USERPSWDRowView Then
					Return New CNSTPROFILEBERView(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
				ElseIf TypeOf (parentRow) Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
					Return New CNSTPROFILEBERView(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
				ElseIf TypeOf (parentRow) Is CNSTPROFILEBERView.CNSTPROFILEBERRowView Then
					Return New CNSTPROFILEBERView(DirectCast(parentRow, CNSTPROFILEBERView.CNSTPROFILEBERRowView), parentRelation)
				ElseIf TypeOf (parentRow) Is CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow Then
					Return New CNSTPROFILEBERView(DirectCast(parentRow, CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New CNSTPROFILEBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(CNSTPROFILEBERRow)
				End Get
			End Property

			Public Class CNSTPROFILEBERRow
				Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow

				Public Sub New(table As CNSTPROFILEBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class
#End Region

		Public Class CNSTPROFILEBERRowView
			Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.CNSTPROFILEBERView.CNSTPROFILEBERRowView

#Region "ctor"
			Public Sub New(container As CNSTPROFILEBERView, innerRow As CNSTPROFILEBERTable.CNSTPROFILEBERRow)
				MyBase.New(container, innerRow)
			End Sub
#End Region

		End Class

	End Class

End Namespace
