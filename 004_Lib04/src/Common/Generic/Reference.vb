' Mutable holder for a target of type T that can hand out a list of candidate targets through an
' owner. GetTargetList asks the owner when one is set and otherwise returns a new empty list.
' Because the class implements the same provider interface, one Reference can serve as owner of
' another and pass the request along the chain.
Namespace Common.Generic
    Public Class Reference(Of T)
        Implements Lib04.Interfaces.IReferenceTargetProvider(Of T)

#Region "private variables"
        Private _owner As Lib04.Interfaces.IReferenceTargetProvider(Of T)
        Private _target As T
#End Region

#Region "constructors"
        Public Sub New(target As T)
            MyBase.New
            Me._target = target
        End Sub
#End Region

#Region "public properties"
        <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property Owner() As Lib04.Interfaces.IReferenceTargetProvider(Of T)
            Get
                Return Me._owner
            End Get
            Set(value As Lib04.Interfaces.IReferenceTargetProvider(Of T))
                Me._owner = value
            End Set
        End Property

        Public Overridable Property Target() As T
            Get
                Return Me._target
            End Get
            Set(value As T)
                Me._target = value
            End Set
        End Property

        ''' <summary>
        ''' Each conversion builds a new Reference with no owner, so its GetTargetList is empty
        ''' until Owner is set.
        ''' </summary>
        Public Shared Widening Operator CType(value As T) As Reference(Of T)
            Return New Reference(Of T)(value)
        End Operator

        Public Shared Widening Operator CType(value As Reference(Of T)) As T
            ' A Nothing reference converts to the default of T rather than throwing.
            If value Is Nothing Then Return Nothing
            Return value.Target
        End Operator
#End Region

#Region "public methods"
        Public Function GetTargetList() As List(Of T) Implements Lib04.Interfaces.IReferenceTargetProvider(Of T).GetTargetList
            If Me._owner Is Nothing Then
                Return New List(Of T)
            Else
                Return Me._owner.GetTargetList
            End If
        End Function
#End Region
    End Class
End Namespace
