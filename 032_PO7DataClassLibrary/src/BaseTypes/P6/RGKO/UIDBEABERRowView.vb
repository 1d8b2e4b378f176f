' Exposes one row of a UIDBEABERView as typed String properties, each bound to one of the view's
' column objects. Every getter and setter casts the row's container to UIDBEABERView, takes the
' matching column that the view built in CreateColumns around a UIDBEABERTable column, and passes
' it to the base Get or Set. The properties therefore work only after the owning view has run
' CreateColumns, and a container of any other type makes the CType fail. The DisplayName
' attributes supply the labels shown for the properties, and several of them differ from the
' property names.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGKO
Partial Public Class UIDBEABERView
    Partial Public Class UIDBEABERRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The label shown for this property is UIDBEABER_DESC, not its own name, so display code
        ''' sees a different name from code that uses the property.
        ''' </summary>
        <DisplayName("UIDBEABER_DESC")>
        Public Property UIDBEABER_VALUE() As String
            Get
                ' The view column is of type ModelColumn(Of String, String) and is cast down to
                ' the ModelColumn(Of String) form that the base Get(Of String) takes; the view's
                ' field stays Nothing until CreateColumns has run.
                Return MyBase.Get(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes go through the same view column as reads, so the value lands in the
                ' UIDBEABERTable VALUE column that the view column wraps.
                MyBase.Set(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("VALUEFIC")>
        Public Property UIDBEABER_VALUEFIC() As String
            Get
                Return MyBase.Get(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")>
        Public Property UIDBEABER_VALUEQMODE() As String
            Get
                Return MyBase.Get(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property UIDBEABER_VALUEINFOCONDPARAM() As String
            Get
                Return MyBase.Get(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The property is labelled UIDBEABER, while the underlying table column is VALUEDB.
        ''' </summary>
        <DisplayName("UIDBEABER")>
        Public Property UIDBEABER_VALUEDB() As String
            Get
                Return MyBase.Get(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the last of the six view-backed properties; PKEY, REFPKEY and IDX have no
        ''' counterpart here.
        ''' </summary>
        <DisplayName("VALUE1")>
        Public Property UIDBEABER_VALUE1() As String
            Get
                Return MyBase.Get(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(Of String)(CType(CType(MyBase._container, UIDBEABERView).UIDBEABER_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class
End Class
End Namespace
