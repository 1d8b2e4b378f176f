' Gives the row view of FRMOST02View three string properties, each reading and writing its value
' through a matching column object held by the containing view.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.FRMO

    Partial Public Class FRMOST02View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class FRMOST02RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName repeats the property name unchanged, so property grids and editors that
            ''' read it show the raw name.
            ''' </summary>
            <DisplayName("RELAFAML_DEFAULTIDBER_VALUEFIC")>
            Public Property RELAFAML_DEFAULTIDBER_VALUEFIC As String
                Get
                    ' DirectCast throws InvalidCastException unless _container is a FRMOST02View,
                    ' so this row must belong to that view before any property is used.
                    Return Me.Get(Of String)(DirectCast(_container, FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    ' The setter addresses the same column object as the getter, keeping reads and
                    ' writes of this property on one column.
                    Me.Set(Of String)(DirectCast(_container, FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAM")>
            Public Property RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("RELAFAML_DEFAULTIDBER_VALUEQMODE")>
            Public Property RELAFAML_DEFAULTIDBER_VALUEQMODE As String
                Get
                    ' Like the two properties above, this one differs only in the column it
                    ' addresses.
                    Return Me.Get(Of String)(DirectCast(_container, FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FRMOST02View).RELAFAML_DEFAULTIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
