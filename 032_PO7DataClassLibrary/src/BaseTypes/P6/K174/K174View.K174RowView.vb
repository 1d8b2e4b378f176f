Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K174

    Partial Class K174View


        Partial Public Class K174RowView
            Inherits Data.ModelRowView

#Region "Columns"


            ''' <summary>
            ''' The captions drop the K174_ prefix of the property names.
            ''' </summary>
            <DisplayName("AFAKTOR")>
            Public Property K174_AFAKTOR As Integer
                Get
                    ' The row must belong to a K174View, or the cast throws.
                    Return (Me.Get(Of Integer)(CType(_container, K174View).K174_AFAKTORColumn))
                End Get
                Set(ByVal value As Integer)
                    ' The setter finds the column the same way as the getter: it looks it up on
                    ' the owning view at each call instead of keeping it in the row, so reads and
                    ' writes always address the same column of that view.
                    Me.Set(Of Integer)(CType(_container, K174View).K174_AFAKTORColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DisplayName comes from System.ComponentModel, so grids and property descriptors that
            ''' honour it show BEZEICHNUNG as the header instead of K174_BEZEICHNUNG.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property K174_BEZEICHNUNG As String
                Get
                    ' This uses the same cast as AFAKTOR, so a row whose _container is not a
                    ' K174View fails here before anything is read.
                    Return (Me.Get(Of String)(CType(_container, K174View).K174_BEZEICHNUNGColumn))
                End Get
                Set(ByVal value As String)
                    ' The string is passed to Set(Of String) as given, with no trimming, length
                    ' check or null handling in this property.
                    Me.Set(Of String)(CType(_container, K174View).K174_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DEFAULTAMOUNT and PROZEWANTEIL are the only Decimal columns of this row, so amounts
            ''' and shares keep exact base-10 digits.
            ''' </summary>
            <DisplayName("DEFAULTAMOUNT")>
            Public Property K174_DEFAULTAMOUNT As Decimal
                Get
                    ' The type argument of Get matches the property type. If the column's type
                    ' changes, both must change together.
                    Return (Me.Get(Of Decimal)(CType(_container, K174View).K174_DEFAULTAMOUNTColumn))
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(Of Decimal)(CType(_container, K174View).K174_DEFAULTAMOUNTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like AFAKTOR, this is an Integer column with no range check here, so zero or
            ''' negative factors reach the row unchanged.
            ''' </summary>
            <DisplayName("NFAKTOR")>
            Public Property K174_NFAKTOR As Integer
                Get
                    Return (Me.Get(Of Integer)(CType(_container, K174View).K174_NFAKTORColumn))
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, K174View).K174_NFAKTORColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' K174Row finds its child rows by REFPKEY equal to this key, so changing it detaches
            ''' the existing children from those lookups.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property K174_PKEY As String
                Get
                    ' This reads the key that K174Row compares with REFPKEY on child rows.
                    Return (Me.Get(Of String)(CType(_container, K174View).K174_PKEYColumn))
                End Get
                Set(ByVal value As String)
                    ' Nothing here checks the new key for uniqueness or rewrites REFPKEY on the
                    ' children. A caller that renames a key has to carry the children over itself.
                    Me.Set(Of String)(CType(_container, K174View).K174_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The stored decimal is exposed as is. This property does not scale it, so a share is
            ''' read back exactly as it was written.
            ''' </summary>
            <DisplayName("PROZEWANTEIL")>
            Public Property K174_PROZEWANTEIL As Decimal
                Get
                    Return (Me.Get(Of Decimal)(CType(_container, K174View).K174_PROZEWANTEILColumn))
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(Of Decimal)(CType(_container, K174View).K174_PROZEWANTEILColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' USAGE is an Integer column passed straight through, with no check on which values
            ''' are allowed.
            ''' </summary>
            <DisplayName("USAGE")>
            Public Property K174_USAGE As Integer
                Get
                    Return (Me.Get(Of Integer)(CType(_container, K174View).K174_USAGEColumn))
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, K174View).K174_USAGEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The captions are crossed with the property names. VALUE is shown as EWSTAFFEL_DESC
            ''' and VALUEDB as EWSTAFFEL, which matches K174Row.EWSTAFFEL_DESC and
            ''' K174Row.EWSTAFFEL.
            ''' </summary>
            <DisplayName("EWSTAFFEL_DESC")>
            Public Property EWSTAFFEL_VALUE As String
                Get
                    ' The caption is EWSTAFFEL_DESC, so anything that finds columns by caption
                    ' gets this property and not EWSTAFFEL_VALUEDB.
                    Return (Me.Get(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEColumn))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike K174Row.EWSTAFFEL, this setter writes only VALUEDB and leaves VALUE alone, so
            ''' the description can differ from the stored value.
            ''' </summary>
            <DisplayName("EWSTAFFEL")>
            Public Property EWSTAFFEL_VALUEDB As String
                Get
                    ' This reads the stored value that is shown under the EWSTAFFEL caption.
                    Return (Me.Get(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEDBColumn))
                End Get
                Set(ByVal value As String)
                    ' Neither EWSTAFFEL setter touches the other column. A caller that wants the
                    ' description to follow must also set EWSTAFFEL_VALUE.
                    Me.Set(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' These three EWSTAFFEL columns are only written through the view. K174Row has no
            ''' accessor that sets them.
            ''' </summary>
            <DisplayName("EWSTAFFEL_VALUEFIC")>
            Public Property EWSTAFFEL_VALUEFIC As String
                Get
                    ' From here on, the caption equals the property name, unlike the crossed VALUE
                    ' and VALUEDB pair above.
                    Return (Me.Get(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEFICColumn))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("EWSTAFFEL_VALUEINFOCONDPARAM")>
            Public Property EWSTAFFEL_VALUEINFOCONDPARAM As String
                Get
                    ' This is read and written only through this view's column, as the comment
                    ' above says, so K174Row code never sees a change made here through its own
                    ' accessors.
                    Return (Me.Get(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEINFOCONDPARAMColumn))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("EWSTAFFEL_VALUEQMODE")>
            Public Property EWSTAFFEL_VALUEQMODE As String
                Get
                    Return (Me.Get(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEQMODEColumn))
                End Get
                Set(ByVal value As String)
                    ' This is the last column accessor. Each one repeats the same cast-and-lookup
                    ' pattern, so a new column needs its matching Column member on K174View.
                    Me.Set(Of String)(CType(_container, K174View).EWSTAFFEL_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region ' Columns

        End Class

    End Class

End Namespace
