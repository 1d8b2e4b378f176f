' Exposes one row of a MANDATBERView as typed string properties, each reading or writing its value
' through the matching column of the owning view rather than through the table directly. Every
' accessor casts _container to MANDATBERView and hands that view column to the base Get or Set.
' The view column in turn wraps a MANDATBERTable column, so the view's CreateColumns must have run
' before any property is touched.
Imports System
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Attributes
Imports ObroFen.Validation
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.ADRSTable
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.MANDATBERView.MANDATBERTable

Namespace BaseTypes.P6.ADRS
    Partial Public Class MANDATBERView

        ''' <summary>
        ''' Only five of the table's eight columns appear here; PKEY, REFPKEY and IDX have no view
        ''' column and so no property on this row view.
        ''' </summary>
        Public Class MANDATBERRowView
            Inherits Data.ModelRowView


            ''' <summary>
            ''' DisplayName sets the label that grids and property editors built on
            ''' System.ComponentModel show, so this property appears as MANDATBER_DESC instead of
            ''' under its own name.
            ''' </summary>
            <DisplayName("MANDATBER_DESC")> _
            Public Property MANDATBER_VALUE As String
                Get
                    ' The cast throws InvalidCastException if this row view belongs to any
                    ' container other than a MANDATBERView.
                    Return MyBase.Get(CType(_container, MANDATBERView).MANDATBER_VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.[Set](CType(_container, MANDATBERView).MANDATBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")> _
            Public Property MANDATBER_VALUEFIC As String
                Get
                    Return MyBase.Get(CType(_container, MANDATBERView).MANDATBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.[Set](CType(_container, MANDATBERView).MANDATBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")> _
            Public Property MANDATBER_VALUEQMODE As String
                Get
                    Return MyBase.Get(CType(_container, MANDATBERView).MANDATBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.[Set](CType(_container, MANDATBERView).MANDATBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")> _
            Public Property MANDATBER_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(CType(_container, MANDATBERView).MANDATBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.[Set](CType(_container, MANDATBERView).MANDATBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("MANDATBER")> _
            Public Property MANDATBER_VALUEDB As String
                Get
                    Return MyBase.Get(CType(_container, MANDATBERView).MANDATBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.[Set](CType(_container, MANDATBERView).MANDATBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
