' Document, view, table and row classes for VZDF, with two fixed option lists on its row views.
' The document builds its main row container as a VZDFView, which creates a new VZDFTable bound to
' the document. When asked for child tables, that table constructs three more tables with itself
' as parent. Row views expose key/label collections built on first read and reused afterwards.
Imports ObroFen.Data.Specialized
Imports System.Windows.Threading
Imports System.Collections.ObjectModel
Imports ObroFen.Data
Imports ObroFen.Annotations

Namespace P6.VZDF

	''' <summary>
	''' The document is tagged with the key "P6.VZDF" and also implements the GUI data environment
	''' interface through its Dispatcher property.
	''' </summary>
	<ObroFen.ComponentModel.ModelDocument("P6.VZDF")>
	Public Class VZDFDocument
		Inherits BaseTypes.P6.VZDF.VZDFDocument
		Implements Specialized.Interfaces.IGUIDataEnvironment

		''' <summary>
		''' The metadata environment is a GUI variant wrapping this document.
		''' </summary>
		Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
			Return New Specialized.ModelDocument.GUIMetadataEnvironment(Me)
		End Function

		''' <summary>
		''' Each call builds a fresh view, and through it a fresh VZDFTable bound to this document.
		''' </summary>
		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New VZDFView(Me)
		End Function

		''' <summary>
		''' Captured once per document as a field initializer, so Dispatcher returns the same object
		''' for the document's whole lifetime.
		''' </summary>
		Private _Dispatcher As Dispatcher = Specialized.ModelDocument.GetDispatcher()
		Public ReadOnly Property Dispatcher As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
			Get
				Return _Dispatcher
			End Get
		End Property

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
	End Class
	Public Class VZDFView
		Inherits BaseTypes.P6.VZDF.VZDFView
		''' <summary>
		''' Chains through MyClass.New so this class's own table constructor is used, never an
		''' override.
		''' </summary>
		Public Sub New(ByVal document As VZDFDocument)
			MyClass.New(New VZDFTable(document))
		End Sub
		Public Sub New(ByVal parentRow As VZDFRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As VZDFTable.VZDFRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal mt As VZDFTable)
			MyBase.New(mt)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ModelRowBase
			Return New VZDFRowView(Me, innerRow)
		End Function
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(VZDFRowView)
			End Get
		End Property
		Public Class VZDFTable
			Inherits BaseTypes.P6.VZDF.VZDFView.VZDFTable
			Public Sub New(ByVal document As VZDFDocument)
				MyBase.New(document)
			End Sub
			Protected Sub New()
				MyBase.New
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New VZDFTable)
			End Function
			''' <summary>
			''' Each child table is constructed with this table as its parent table; the locals are
			''' not read again.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim kennwortberTable As New KENNWORTBERView.KENNWORTBERTable(Me)
				Dim userdatenIdTable As New VZDFView.USERDATAENIDBERTable(Me)
				Dim userdatZuIdTable As New VZDFView.USERDATZUIDBERTable(Me)
			End Sub
			''' <summary>
			''' Unlike the STAK tables, both arguments are ignored and the result is always a view
			''' over this whole table.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				Return New VZDFView(Me)
			End Function
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return MyBase.InitRow(New VZDFRow(Me))
			End Function
			Public Class VZDFRow
				Inherits BaseTypes.P6.VZDF.VZDFView.VZDFTable.VZDFRow
				Public Sub New(ByVal table As VZDFTable)
					MyBase.New(table)
				End Sub
			End Class

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(VZDFRow)
				End Get
			End Property
		End Class
		Public Class VZDFRowView
			Inherits BaseTypes.P6.VZDF.VZDFView.VZDFRowView

			Public Sub New(ByVal container As VZDFView, ByVal innerRow As VZDFTable.VZDFRow)
				MyBase.New(container, innerRow)
			End Sub

			''' <summary>
			''' Lazily filled backing field; the list is built on the first read of the property.
			''' </summary>
			Private _vzdf_Eingabeformat As ObservableCollection(Of GÜLINTIDItem)
			Public ReadOnly Property VZDF_Eingabeformat As ObservableCollection(Of GÜLINTIDItem)
				Get
					' Built once and then reused, so repeated reads return the same collection
					' instance. Display order is list order, not key order: key 18 comes third.
					If _vzdf_Eingabeformat Is Nothing Then
						_vzdf_Eingabeformat = New ObservableCollection(Of GÜLINTIDItem) From {
							New GÜLINTIDItem(0, "Normal"),
							New GÜLINTIDItem(1, "UpCase"),
							New GÜLINTIDItem(18, "Datum"),
							New GÜLINTIDItem(2, "[0-9]"),
							New GÜLINTIDItem(34, "[0-9]|[,]"),
							New GÜLINTIDItem(10, "[0-9]|[,.]"),
							New GÜLINTIDItem(6, "[0-9]|[-]"),
							New GÜLINTIDItem(38, "[0-9]|[-,]"),
							New GÜLINTIDItem(14, "[0-9]|[-,.]")
						}
					End If
					Return _vzdf_Eingabeformat
				End Get
			End Property

			''' <summary>
			''' Same lazy pattern as the input-format list, with keys 0, 1 and 2 in order.
			''' </summary>
			Private _vzdf_Ausrichtung As ObservableCollection(Of GÜLINTIDItem)
			Public ReadOnly Property VZDF_Ausrichtung As ObservableCollection(Of GÜLINTIDItem)
				Get
					If _vzdf_Ausrichtung Is Nothing Then
						_vzdf_Ausrichtung = New ObservableCollection(Of GÜLINTIDItem) From {
							New GÜLINTIDItem(0, "Links"),
							New GÜLINTIDItem(1, "Rechts"),
							New GÜLINTIDItem(2, "Zentriert")
						}
					End If
					Return _vzdf_Ausrichtung
				End Get
			End Property

			''' <summary>
			''' Fixed key/label pair; both values are set in the constructor and cannot change
			''' afterwards.
			''' </summary>
			Public Class GÜLINTIDItem
				Private _pkey As Integer
				''' <summary>
				''' The empty default is overwritten by the constructor, so a Nothing label passed
				''' in stays Nothing.
				''' </summary>
				Private _bezeichnung As String = String.Empty
				Public Sub New(pkey As Integer, bezeichnung As String)
					_pkey = pkey
					_bezeichnung = bezeichnung
				End Sub
				Public ReadOnly Property PKEY As Integer
					Get
						Return _pkey
					End Get
				End Property
				Public ReadOnly Property BEZEICHNUNG As String
					Get
						Return _bezeichnung
					End Get
				End Property
			End Class
		End Class
	End Class
End Namespace
