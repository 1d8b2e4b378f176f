Imports MELVANIA.Documents.Pdf.Forms

Namespace Pdf.Forms
	''' <summary>
	''' Keeps a local list of fields in step with the document. Derived classes supply the
	''' document-side read, add, remove and clear.
	''' </summary>
	Public MustInherit Class FieldCollection(Of TField As IField, TDocument As IForm)
		Implements ICollection(Of IField)

#Region "Constructors"
		Protected ReadOnly Items As ICollection(Of IField)
		Protected ReadOnly Document As TDocument

		''' <summary>
		''' ReadFields runs inside the base constructor. A derived class's field initialisers and
		''' constructor body have not run yet when it is called.
		''' </summary>
		Protected Sub New(document As TDocument)
			Me.Document = document
			Me.Items = New ObjectModel.Collection(Of IField)
			Me.ReadFields()
		End Sub
#End Region

#Region "Public Methods"
		Public Sub SetIsReadOnly(isReadOnly As Boolean)
			' Every item is cast to TField. An item of another IField type throws
			' InvalidCastException.
			For Each field As TField In Me.Items
				field.IsReadOnly = isReadOnly
			Next field
		End Sub

		''' <summary>
		''' Note that this method overload does not work.
		''' Signature Fields use isSigned parameter, support of not signed fields should be added to ReadFields and this method.
		''' </summary>
		Private Function GetSignatureFieldsCore() As IEnumerable(Of ISignatureField)
			Return Me.Items.OfType(Of ISignatureField)()
		End Function

		Public Function GetSignatureFields() As IReadOnlyCollection(Of ISignatureField)
			' Returns a snapshot. Fields added or removed later are not reflected in it.
			Return Me.GetSignatureFieldsCore.ToList.AsReadOnly
		End Function
		Public Function GetSignatureFields(isSigned As Boolean) As IReadOnlyCollection(Of ISignatureField)
			Return Me.GetSignatureFieldsCore.Where(Function(x) Not x.IsSigned()).ToList.AsReadOnly
		End Function

#End Region

#Region "ICollection<IField> Interface"

		Public ReadOnly Property Count As Integer Implements ICollection(Of IField).Count
			Get
				Return Me.Items.Count
			End Get
		End Property

		Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of IField).IsReadOnly
			Get
				Return Me.Items.IsReadOnly
			End Get
		End Property

		Public Sub Add(item As IField) Implements ICollection(Of IField).Add
			' The local list changes first, then the document hook runs. If the hook throws, the
			' item stays in the local list.
			Me.Items.Add(item)
			Me.AddItem(item)
		End Sub

		Public Overridable Function Remove(item As IField) As Boolean Implements ICollection(Of IField).Remove
			' The result comes from the local list only. RemoveItem runs even when the item was
			' not found, and its result is not used.
			Remove = Me.Items.Remove(item)
			Me.RemoveItem(item)
		End Function

		Public Overridable Sub Clear() Implements ICollection(Of IField).Clear
			' The local list is emptied before the document is told to clear.
			Me.Items.Clear()
			Me.ClearItems()
		End Sub

		Public Function Contains(item As IField) As Boolean Implements ICollection(Of IField).Contains
			Contains = Me.Items.Contains(item)
		End Function

		Public Sub CopyTo(array() As IField, arrayIndex As Integer) Implements ICollection(Of IField).CopyTo
			Me.Items.CopyTo(array, arrayIndex)
		End Sub

		Public Function GetEnumerator() As IEnumerator(Of IField) Implements ICollection(Of IField).GetEnumerator
			Return Me.Items.GetEnumerator
		End Function

		Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Items.GetEnumerator
		End Function

#End Region


#Region "Private Methods"
		Protected MustOverride Sub ReadFields()
		Protected MustOverride Sub AddItem(item As TField)
		Protected MustOverride Function RemoveItem(item As TField) As Boolean
		Protected MustOverride Sub ClearItems()
#End Region
	End Class
End Namespace
