Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Exceptions
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHGIIS
    Public Partial Class VIELZWIDBERView

        Partial Public Class VIELZWIDBERRowView
            Inherits ModelRowView

#Region "Prop\'s"


        ''' <summary>
        ''' DisplayName sets the caption shown for each property. The property names keep the
        ''' VIELZWIDBER_ prefix of the view column names.
        ''' </summary>
        <DisplayName("ID")> _
      Public Property VIELZWIDBER_ID() As String
            Get
                ' The accessors cast _container to VIELZWIDBERView and read the column fields that
                ' CreateColumns assigns.
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The caption is the property name without the VIELZWIDBER_ prefix, so VIELZWIDBER_IDFIC
        ''' shows as "IDFIC". Renaming the property leaves the caption unchanged; the attribute text
        ''' has to be edited separately.
        ''' </summary>
        <DisplayName("IDFIC")> _
      Public Property VIELZWIDBER_IDFIC() As String
            Get
                ' DirectCast does no conversion. If _container holds another type, the cast throws
                ' InvalidCastException. If it is Nothing, the cast yields Nothing and reading the
                ' column field throws NullReferenceException.
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
            End Get
            Set(value As String)
                ' The setter passes the same column field as the getter. A change to the column
                ' one accessor uses has to be made in both, or reads and writes would address
                ' different columns.
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) matches the VALUE group below
        ''' suffix by suffix.
        ''' </summary>
        <DisplayName("IDQMODE")> _
      Public Property VIELZWIDBER_IDQMODE() As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("IDINFOCONDPARAM")> _
      Public Property VIELZWIDBER_IDINFOCONDPARAM() As String
            Get
                ' The type argument String fixes what Get returns, and every property in this
                ' class passes String.
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("IDDB")> _
      Public Property VIELZWIDBER_IDDB() As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
            End Get
            Set(value As String)
                ' The setter writes through VIELZWIDBER_IDDBColumn, the same field the getter
                ' above reads.
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This caption is "VIELZWIDBER_DESC" and not "VALUE", so the grid label differs from the
        ''' column name.
        ''' </summary>
        <DisplayName("VIELZWIDBER_DESC")> _
      Public Property VIELZWIDBER_VALUE() As String
            Get
                ' Although the caption says DESC, the getter reads VIELZWIDBER_VALUEColumn. A grid
                ' column labelled VIELZWIDBER_DESC therefore shows this column's data.
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
            End Get
            Set(value As String)
                ' The setter writes VIELZWIDBER_VALUEColumn, so edits made under the DESC caption
                ' land in the VALUE column.
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEFIC")> _
      Public Property VIELZWIDBER_VALUEFIC() As String
            Get
                ' This getter follows the same cast-and-read pattern as the ID accessors, and the
                ' same cast failures apply.
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")> _
      Public Property VIELZWIDBER_VALUEQMODE() As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                ' The setter targets VIELZWIDBER_VALUEQMODEColumn, matching its getter.
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")> _
      Public Property VIELZWIDBER_VALUEINFOCONDPARAM() As String
            Get
                ' The getter reads VIELZWIDBER_VALUEINFOCONDPARAMColumn, and its caption is the
                ' property name without the prefix.
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This caption is "VIELZWIDBER" and not "VALUEDB". Code that finds properties by display
        ''' name will find this one under that caption.
        ''' </summary>
        <DisplayName("VIELZWIDBER")> _
      Public Property VIELZWIDBER_VALUEDB() As String
            Get
                ' Of the ten properties, only this one and VIELZWIDBER_VALUE have a caption that
                ' is not the property name minus the prefix.
                Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                ' The setter writes VIELZWIDBER_VALUEDBColumn. The caption affects only display
                ' and lookup by display name, not which column is written.
                Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region ' end of Props.


#Region "Ctors."

#End Region ' end of Ctors.


        End Class ' VIELZWIDBERRowView

    End Class ' VIELZWIDBERView

End Namespace
