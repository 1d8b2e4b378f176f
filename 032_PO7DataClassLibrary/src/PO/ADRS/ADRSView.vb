' Defines the root view, table, row and row-view types for an ADRSDocument, plus a mechanism that
' exposes each record's ADRSST03 child rows as named string properties. ADRSTable builds all its
' child tables in CreateChildTables and always yields an unscoped ADRSView. Each ADRSRowView owns
' one AdrsComponents collection that resolves names to AdrsComponentDescriptor objects. Each
' descriptor keeps an ADRSST03View over the record's rows, filtered to rows whose
' ADRSCOMPID_VALUEDB equals its name. Reads return the first matching row's
' ADRSST03_ADRSCOMPVALUE, writes create that row on demand, and value changes are re-raised from
' row view to descriptor to collection.
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports System.ComponentModel
Imports ObroFen.Collections.Generic

Namespace PO.ADRS
  Public Class ADRSView
    Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSView

    ''' <summary>
    ''' Wraps the document in a new ADRSTable and delegates to the table constructor.
    ''' </summary>
    Sub New(document As ADRSDocument)
      Me.New(New ADRSTable(document))
    End Sub

    Public Sub New(mt As ADRSTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As ADRSRowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSTable.ADRSRow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New ADRSRowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ADRSRowView)
      End Get
    End Property

    Public Class ADRSTable
      Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSView.ADRSTable

      ''' <summary>
      ''' Only Clone uses this, handing the empty table to InitClone.
      ''' </summary>
      Protected Sub New()

      End Sub

      Public Sub New(document As ADRSDocument)
        MyBase.New(document)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADRSTable)
      End Function

      ''' <summary>
      ''' Each child table takes this table as its parent in its constructor, and none of the locals
      ''' is read afterwards. The ADRSST03 table is the one AdrsComponents later reaches through the
      ''' relation named ADRS_ADRSST03.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim ADRSST09 = New ADRSST09View.ADRSST09Table(Me)
        Dim ADRSST06 = New ADRSST06View.ADRSST06Table(Me)
        Dim ADRSST07 = New ADRSST07View.ADRSST07Table(Me)
        Dim ADRSST08 = New ADRSST08View.ADRSST08Table(Me)
        Dim ADRSST03 = New ADRSST03View.ADRSST03Table(Me)
        Dim ADRSST04 = New ADRSST04View.ADRSST04Table(Me)
        Dim ADRSST01 = New ADRSST01View.ADRSST01Table(Me)
        Dim ADRSST05 = New ADRSST05View.ADRSST05Table(Me)
        Dim ADRSST02 = New ADRSST02View.ADRSST02Table(Me)
        Dim USERDATZUIDBER = New ADRSView.USERDATZUIDBERTable(Me)
        Dim USERDATAENIDBER = New ADRSView.USERDATAENIDBERTable(Me)
        Dim FEGRUBER = New FEGRUBERView.FEGRUBERTable(Me)
        Dim MUFUIDBER = New MUFUIDBERView.MUFUIDBERTable(Me)
        Dim LANDSL = New LANDSLTable(Me)
        Dim PERSART = New PERSARTTable(Me)
        Dim STATUS = New STATUSTable(Me)
        Dim SPRSL = New SPRSLTable(Me)
        Dim ANSVOR = New ANSVORTable(Me)
        Dim GESCHLECHT = New GESCHLECHTTable(Me)
        Dim BULA = New BULATable(Me)
        Dim BANREDE = New BANREDETable(Me)
        Dim BABREDE = New BABREDETable(Me)
        Dim NUMERUS = New NUMERUSTable(Me)
        Dim NATSL = New NATSLTable(Me)
        Dim AFBR = New AFBRTable(Me)
        Dim DEBWAEHRSL = New DEBWAEHRSLTable(Me)
        Dim KREWAEHRSL = New KREWAEHRSLTable(Me)
        Dim _RELA_RELA = New _RELA_RELAView._RELA_RELATable(Me)
        Dim _PAIN_PAIN = New _PAIN_PAINView._PAIN_PAINTable(Me)
      End Sub

      ''' <summary>
      ''' Both arguments are ignored, so every call returns a new unscoped ADRSView over this table,
      ''' even when a parent row is passed.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New ADRSView(Me)
      End Function


      ''' <summary>
      ''' The new ADRSRow is run through InitRow before being returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRSRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ADRSRow)
        End Get
      End Property

      Public Class ADRSRow
        Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSView.ADRSTable.ADRSRow

        Public Sub New(table As ADRSTable)
          MyBase.New(table)
        End Sub
      End Class
    End Class

    Public Class ADRSRowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSView.ADRSRowView

      ''' <summary>
      ''' Set in the constructor and replaced on every refresh, so it is never Nothing once the row
      ''' view exists.
      ''' </summary>
      Private _adrsComponents As AdrsComponents

      Sub New(container As ADRSView, innerRow As ADRSTable.ADRSRow)
        MyBase.New(container, innerRow)
        _adrsComponents = New AdrsComponents(Me)
      End Sub

      Public ReadOnly Property AdrsComponents As AdrsComponents
        Get
          Return _adrsComponents
        End Get
      End Property

      ''' <summary>
      ''' The component collection is disposed after the base row view; that in turn disposes the
      ''' filtered ADRSST03View held by each descriptor it created.
      ''' </summary>
      Protected Overrides Sub Dispose(disposing As Boolean)
        MyBase.Dispose(disposing)
        _adrsComponents.Dispose()
      End Sub

      ''' <summary>
      ''' A refresh can leave the existing descriptors holding views built before it, so a fresh
      ''' collection replaces the old one. The old instance stays in x until the change has been
      ''' announced with both old and new values, and is disposed only afterwards.
      ''' </summary>
      Protected Overrides Sub OnRefreshed()
        MyBase.OnRefreshed()
        Dim x = _adrsComponents
        _adrsComponents = New AdrsComponents(Me)
        OnPropertyChanged("AdrsComponents", x, _adrsComponents)
        x.Dispose()
      End Sub
    End Class

    ''' <summary>
    ''' One descriptor per component name, backed by the owner's ADRSST03 rows whose
    ''' ADRSCOMPID_VALUEDB matches that name. Only the first matching row is read or written.
    ''' </summary>
    Private Class AdrsComponentDescriptor
      Inherits PropertyDescriptor
      Implements INotifyPropertyChanged, IDisposable

      Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
      Private ReadOnly _mv As ADRSST03View
      Private WithEvents _mvRows As ModelRowViewCollection
      Private _rowView As ModelRowView
      ''' <summary>
      ''' A shared empty array is used as the attribute list of every descriptor.
      ''' </summary>
      Private Shared _attrs As Attribute() = New Attribute() {}

      ''' <summary>
      ''' For a name such as X, the filter becomes ADRSCOMPID_VALUEDB = 'X'. If a matching row
      ''' already exists, RowView attaches to it at once, so its value changes are reported from the
      ''' start.
      ''' </summary>
      Public Sub New(owner As ADRSRowView, relation As ModelRelation, adrsComponentName As String)
        MyBase.New(adrsComponentName, _attrs)
        _mv = New ADRSST03View(owner, relation)
        _mv.RowFilter(enumRowFilterVersion.Version_1) = "ADRSCOMPID_VALUEDB = '" & adrsComponentName & "'"
        _mvRows = _mv.Rows
        If _mvRows.Count > 0 Then RowView = _mvRows(0)
      End Sub

      ''' <summary>
      ''' The IsDisposed check keeps repeated calls from disposing the filtered view twice.
      ''' </summary>
      Public Sub Dispose() Implements IDisposable.Dispose
        If Not _mv.IsDisposed Then
          _mv.Dispose()
        End If
      End Sub

      Public Overrides Function CanResetValue(component As Object) As Boolean
        Return True
      End Function

      Public Overrides ReadOnly Property ComponentType As Type
        Get
          Return GetType(AdrsComponents)
        End Get
      End Property

      ''' <summary>
      ''' The component argument is ignored. The value is the first filtered row's
      ''' ADRSST03_ADRSCOMPVALUE, or Nothing while the name has no row.
      ''' </summary>
      Public Overrides Function GetValue(component As Object) As Object
        If _mvRows.Count = 0 Then Return Nothing
        Return _mvRows(0)("ADRSST03_ADRSCOMPVALUE")
      End Function

      ''' <summary>
      ''' The result follows the column's read-only flag in the filtered view, so it can change with
      ''' the view's column setup.
      ''' </summary>
      Public Overrides ReadOnly Property IsReadOnly As Boolean
        Get
          Return _mv.Columns.Column("ADRSST03_ADRSCOMPVALUE").IsReadOnly
        End Get
      End Property

      ''' <summary>
      ''' After any change to the filtered rows, such as AddNew in SetValue, deletions in ResetValue
      ''' or a reload, the subscription moves to the current first row. It is cleared when no row
      ''' remains.
      ''' </summary>
      Private Sub _mvRows_CollectionChanged(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs) Handles _mvRows.CollectionChanged
        RowView = If(_mvRows.Count = 0, Nothing, _mvRows(0))
      End Sub

      Public Overrides ReadOnly Property PropertyType As Type
        Get
          Return GetType(String)
        End Get
      End Property

      ''' <summary>
      ''' Detaches from the current row first, then keeps deleting index 0. The loop ends once
      ''' deletion has removed every matching row from _mvRows.
      ''' </summary>
      Public Overrides Sub ResetValue(component As Object)
        RowView = Nothing
        While _mvRows.Count > 0
          _mvRows(0).Delete()
        End While
      End Sub

      ''' <summary>
      ''' Moves the single subscription on ADRSST03_ADRSCOMPVALUE from the old row view to the new
      ''' one. It then announces a change under this descriptor's Name, because the effective value
      ''' may have changed. Assigning the current row again does nothing and raises no event.
      ''' </summary>
      Private WriteOnly Property RowView As ModelRowView
        Set(value As ModelRowView)
          If value Is _rowView Then Return
          If _rowView IsNot Nothing Then
            _rowView.RemoveHandler(AddressOf _rowView_PropertyChanged, "ADRSST03_ADRSCOMPVALUE")
          End If
          _rowView = value
          If value IsNot Nothing Then
            value.AddHandler(AddressOf _rowView_PropertyChanged, "ADRSST03_ADRSCOMPVALUE")
          End If
          RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(Name))
        End Set
      End Property

      ''' <summary>
      ''' Relays a change of the value column as a change named after the component.
      ''' </summary>
      Private Sub _rowView_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(Name))
      End Sub

      ''' <summary>
      ''' When there is no row and the value is Nothing or empty, the call does nothing, so clearing
      ''' an absent component adds no row. Otherwise a missing row is created with AddNew and given
      ''' Name as its ADRSCOMPID_VALUEDB, which makes it match the filter. The value is then
      ''' written. For example, SetValue(c, "") with no row does nothing, while SetValue(c, "A")
      ''' adds a row holding "A".
      ''' </summary>
      Public Overrides Sub SetValue(component As Object, value As Object)
        If _rowView IsNot Nothing OrElse Not String.IsNullOrEmpty(CType(value, String)) Then
          If _rowView Is Nothing Then
            Dim rv = CType(_mv.AddNew, ADRSST03View.ADRSST03RowView)
            rv.ADRSCOMPID_VALUEDB = Name
            RowView = rv
          End If
          If _rowView IsNot Nothing Then
            _rowView("ADRSST03_ADRSCOMPVALUE") = value
          End If
        End If
      End Sub

      ''' <summary>
      ''' Returning False reports the value as never needing serialization, whatever it holds.
      ''' </summary>
      Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
        Return False
      End Function
    End Class

    ''' <summary>
    ''' Presents one row's components both as a property collection and as its own type descriptor.
    ''' Callers asking it for properties get this same collection back, and it resolves names
    ''' through _properties.
    ''' </summary>
    Public Class AdrsComponents
      Inherits PropertyDescriptorCollection
      Implements ICustomTypeDescriptor, INotifyPropertyChanged, IDisposable

      Private _attributes As New AttributeCollection
      Private _componentName As String
      Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
      Private _owner As ADRSRowView
      ''' <summary>
      ''' Keyed by component name. The factory given in the constructor builds each descriptor over
      ''' the shared relation and forwards its PropertyChanged to this collection.
      ''' </summary>
      Private _properties As AllowNullDictionary(Of String, AdrsComponentDescriptor)
      Private _relation As ModelRelation

      ''' <summary>
      ''' The base collection starts empty. Descriptors come only from the _properties factory and
      ''' are reached through Find and Item.
      ''' </summary>
      Public Sub New(owner As ADRSRowView)
        MyBase.New(New PropertyDescriptor() {})
        _owner = owner
        ' The relation is looked up once, and every descriptor this collection creates shares it.
        _relation = owner.View.Relations("ADRS_ADRSST03")
        _properties = New AllowNullDictionary(Of String, AdrsComponentDescriptor)(Function(adrsComponentName As String)
                                                                                   Dim cd = New AdrsComponentDescriptor(_owner, _relation, adrsComponentName)
                                                                                   AddHandler cd.PropertyChanged, AddressOf OnPropertyChanged
                                                                                   Return cd
                                                                                 End Function)
      End Sub


      ''' <summary>
      ''' Disposes each descriptor held in _properties, and each of them disposes its filtered view.
      ''' </summary>
      Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In _properties.Values
          p.Dispose()
        Next
      End Sub


      Public Function GetAttributes() As AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
        Return _attributes
      End Function

      Public Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
        Return [GetType]().FullName
      End Function

      Public Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
        Return _componentName
      End Function

      Public Function GetConverter() As TypeConverter Implements ICustomTypeDescriptor.GetConverter
        Return Nothing
      End Function

      Public Function GetDefaultEvent() As EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
        Return Nothing
      End Function

      Public Function GetDefaultProperty() As PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
        Return Nothing
      End Function

      Public Function GetEditor(editorBaseType As Type) As Object Implements ICustomTypeDescriptor.GetEditor
        Return Nothing
      End Function

      Public Function GetEvents() As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
        Return GetEvents(Nothing)
      End Function

      Public Function GetEvents(attributes() As Attribute) As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
        Return Nothing
      End Function

      ''' <summary>
      ''' Both overloads return this collection and ignore any attribute filter.
      ''' </summary>
      Public Function GetProperties() As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
        Return GetProperties(Nothing)
      End Function


      Public Function GetProperties(attributes() As Attribute) As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
        Return Me
      End Function

      ''' <summary>
      ''' Each property's owner is this collection itself, which is the component GetValue and
      ''' SetValue receive; the descriptors do not use it.
      ''' </summary>
      Public Function GetPropertyOwner(pd As PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
        Return Me
      End Function

      ''' <summary>
      ''' Find and the name indexer both answer from _properties, and the ignoreCase flag plays no
      ''' part.
      ''' </summary>
      Public Overrides Function Find(name As String, ignoreCase As Boolean) As PropertyDescriptor
        Return _properties(name)
      End Function

      Public Overrides ReadOnly Property Item(name As String) As PropertyDescriptor
        Get
          Return _properties(name)
        End Get
      End Property

      ''' <summary>
      ''' Re-raises a descriptor's change with this collection as sender, keeping the component name
      ''' in e.
      ''' </summary>
      Private Sub OnPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
        RaiseEvent PropertyChanged(Me, e)
      End Sub
    End Class

  End Class

End Namespace
