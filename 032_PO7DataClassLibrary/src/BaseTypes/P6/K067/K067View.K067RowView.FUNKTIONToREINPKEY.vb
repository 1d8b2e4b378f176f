' Gives one row of a K067View typed string access to the view's columns for the FUNKTION, KSTNR,
' RANGKE and REINPKEY groups. Every getter and setter fetches the matching column object from the
' container on each call, casts it to ModelColumn(Of String), and passes it to the inherited
' generic [Get] or [Set]. No fields are declared here, so each property goes through `_container`
' and the column it names. The DisplayName attributes set the label that
' System.ComponentModel-based binding shows, and for several properties that label differs from
' the property name.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K067

    Partial Public Class K067View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class K067RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Binding through TypeDescriptor shows the label FUNKTION rather than
            ''' FUNKTION_VALUEDB; KSTNR_VALUEDB, RANGKE_VALUEDB and REINPKEY_VALUEDB likewise carry
            ''' the bare group name as their label.
            ''' </summary>
            <DisplayName("FUNKTION")> _
            Public Property FUNKTION_VALUEDB As String
                Get
                    ' The outer DirectCast throws InvalidCastException if `_container` is any type
                    ' other than K067View, and a Nothing container fails with
                    ' NullReferenceException on the member access. The inner cast fixes the column
                    ' as ModelColumn(Of String) so it matches the type argument given to [Get].
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).FUNKTION_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The incoming value, Nothing included, is passed on unchanged; no check or
                    ' conversion happens in this setter, so any such handling rests with the
                    ' inherited [Set] and the column it is given.
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).FUNKTION_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Here the label repeats the property name, as it does for every FIC, INFOCONDPARAM
            ''' and QMODE property in this class.
            ''' </summary>
            <DisplayName("FUNKTION_VALUEFIC")> _
            Public Property FUNKTION_VALUEFIC As String
                Get
                    ' The column is read from the container's property on every access rather than
                    ' kept on the row, so the row always uses whatever column object the view
                    ' returns at that moment.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).FUNKTION_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).FUNKTION_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("FUNKTION_VALUEINFOCONDPARAM")> _
            Public Property FUNKTION_VALUEINFOCONDPARAM As String
                Get
                    ' Same lookup pattern as the other getters; only the column property named on
                    ' the view changes, so a new property can be added by copying this shape with
                    ' its own column.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).FUNKTION_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).FUNKTION_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("FUNKTION_VALUEQMODE")> _
            Public Property FUNKTION_VALUEQMODE As String
                Get
                    ' Returns the QMODE column's value for this row, with the same cast rules as
                    ' the FUNKTION_VALUEDB getter.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).FUNKTION_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).FUNKTION_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The plain VALUE property of a group is labeled with a _DESC suffix, here KSTNR_DESC;
            ''' RANGKE_VALUE and REINPKEY_VALUE follow the same rule, while the FUNKTION group has
            ''' no plain VALUE property.
            ''' </summary>
            <DisplayName("KSTNR_DESC")> _
            Public Property KSTNR_VALUE As String
                Get
                    ' Uses KSTNR_VALUEColumn, a different column property on the view from
                    ' KSTNR_VALUEDBColumn; nothing in this class links the two, so each is read
                    ' and written on its own.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Labeled KSTNR, so in a bound grid this property appears under the group's bare name,
            ''' while KSTNR_VALUE appears as KSTNR_DESC.
            ''' </summary>
            <DisplayName("KSTNR")> _
            Public Property KSTNR_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes only the column returned by KSTNR_VALUEDBColumn; the other KSTNR
                    ' properties are not touched by this setter.
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("KSTNR_VALUEFIC")> _
            Public Property KSTNR_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("KSTNR_VALUEINFOCONDPARAM")> _
            Public Property KSTNR_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the INFOCONDPARAM column of the KSTNR group, again through a cast that
                    ' fails at run time if the column is not a ModelColumn(Of String).
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("KSTNR_VALUEQMODE")> _
            Public Property KSTNR_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).KSTNR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same _DESC labeling as KSTNR_VALUE, giving RANGKE_DESC for the RANGKE_VALUE
            ''' property.
            ''' </summary>
            <DisplayName("RANGKE_DESC")> _
            Public Property RANGKE_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Labeled RANGKE, matching the bare-name rule for the VALUEDB property of each group.
            ''' </summary>
            <DisplayName("RANGKE")> _
            Public Property RANGKE_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RANGKE_VALUEFIC")> _
            Public Property RANGKE_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Stores the value through the RANGKE FIC column; like every setter here it
                    ' returns nothing and leaves any reaction to the change to [Set].
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RANGKE_VALUEINFOCONDPARAM")> _
            Public Property RANGKE_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RANGKE_VALUEQMODE")> _
            Public Property RANGKE_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).RANGKE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' REINPKEY_VALUE is labeled REINPKEY_DESC, following the same rule as the KSTNR and
            ''' RANGKE groups.
            ''' </summary>
            <DisplayName("REINPKEY_DESC")> _
            Public Property REINPKEY_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The REINPKEY group alone has numbered VALUE1 and VALUE2 properties, each tied to its
            ''' own column on the view.
            ''' </summary>
            <DisplayName("REINPKEY_VALUE1")> _
            Public Property REINPKEY_VALUE1 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("REINPKEY_VALUE2")> _
            Public Property REINPKEY_VALUE2 As String
                Get
                    ' Reads the column named by REINPKEY_VALUE2Column, independent of the VALUE1
                    ' column above.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Labeled REINPKEY, so the DB-suffixed property of this group also shows under the
            ''' bare group name.
            ''' </summary>
            <DisplayName("REINPKEY")> _
            Public Property REINPKEY_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("REINPKEY_VALUEFIC")> _
            Public Property REINPKEY_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("REINPKEY_VALUEINFOCONDPARAM")> _
            Public Property REINPKEY_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the INFOCONDPARAM column of the REINPKEY group with the same double
                    ' cast used throughout the class.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("REINPKEY_VALUEQMODE")> _
            Public Property REINPKEY_VALUEQMODE As String
                Get
                    ' Last accessor of the class; like the rest, it depends on `_container` being
                    ' a K067View whose REINPKEY_VALUEQMODEColumn is a ModelColumn(Of String).
                    Return [Get](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes the REINPKEY QMODE column for this row only; other rows of the same
                    ' view read the same column object but keep their own values through [Get] and
                    ' [Set].
                    [Set](Of String)(DirectCast(DirectCast(_container, K067View).REINPKEY_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
