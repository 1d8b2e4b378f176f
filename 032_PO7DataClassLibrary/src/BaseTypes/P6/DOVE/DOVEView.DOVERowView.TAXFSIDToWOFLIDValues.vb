' Exposes four groups of string fields on a row view (TAXFSID, VERFSTAND, VERZID and WOFLID) as
' typed properties. They read and write cells through the generic [Get] and [Set] accessors
' inherited from ModelRowView. Each group has the same five members, and each member is bound to
' exactly one column object taken from _container, so no property touches more than one column.
' The DisplayName attributes supply the labels that System.ComponentModel-based binding and grids
' show in place of the property names. No property holds state of its own; every value lives in
' the columns reached through _container.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Tools.PropertyEquivalence
Namespace BaseTypes.P6.DOVE
    Partial Public Class DOVEView : Inherits ObroFen.Data.Specialized.ModelView
#Region "Row"
        Partial Public Class DOVERowView : Inherits ObroFen.Data.ModelRowView

#Disable Warning BC42309

            ''' <summary>
            ''' In every group the plain _VALUE property carries the _DESC label, while the _VALUEDB
            ''' property below carries the bare field name. So a bound column titled TAXFSID shows
            ''' TAXFSID_VALUEDB, not TAXFSID_VALUE.
            ''' </summary>
            <DisplayName("TAXFSID_DESC")>
            Public Property TAXFSID_VALUE As String
                Get
                    ' The getter passes a column object rather than a column name string. Renaming
                    ' that member on _container therefore breaks compilation here instead of
                    ' failing at run time.
                    Return [Get](Of String)(_container.TAXFSID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' The value goes to [Set] unchanged, and this setter neither trims nor checks
                    ' it, so null or empty strings reach [Set] exactly as given.
                    [Set](Of String)(_container.TAXFSID_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' This property and TAXFSID_VALUE use separate columns. Setting one does nothing to
            ''' the other within this class, so code that changes one must update its partner itself
            ''' if they are meant to match.
            ''' </summary>
            <DisplayName("TAXFSID")>
            Public Property TAXFSID_VALUEDB As String
                Get
                    Return [Get](Of String)(_container.TAXFSID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.TAXFSID_VALUEDBColumn, value)
                End Set
            End Property



            ''' <summary>
            ''' Each of the last three members of a group uses its own property name as the
            ''' DisplayName, so these appear under their code names in bound views.
            ''' </summary>
            <DisplayName("TAXFSID_VALUEFIC")>
            Public Property TAXFSID_VALUEFIC As String
                Get
                    Return [Get](Of String)(_container.TAXFSID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.TAXFSID_VALUEFICColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The getter and setter follow the same one-column pattern as the members above, with
            ''' no conversion, since both the property and the generic argument are String.
            ''' </summary>
            <DisplayName("TAXFSID_VALUEINFOCONDPARAM")>
            Public Property TAXFSID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(_container.TAXFSID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.TAXFSID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("TAXFSID_VALUEQMODE")>
            Public Property TAXFSID_VALUEQMODE As String
                Get
                    ' Every group repeats this five-property layout. Adding a field means adding
                    ' five properties here and five matching column members on _container with the
                    ' same suffixes.
                    Return [Get](Of String)(_container.TAXFSID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.TAXFSID_VALUEQMODEColumn, value)
                End Set
            End Property

            '************************* Propriété

            <DisplayName("VERFSTAND_DESC")>
            Public Property VERFSTAND_VALUE As String
                Get
                    ' This group has the same layout as TAXFSID: the _VALUE property is labelled
                    ' VERFSTAND_DESC and reads its own column.
                    Return [Get](Of String)(_container.VERFSTAND_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.VERFSTAND_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The bare label VERFSTAND belongs to the _VALUEDB property, mirroring TAXFSID_VALUEDB
            ''' above.
            ''' </summary>
            <DisplayName("VERFSTAND")>
            Public Property VERFSTAND_VALUEDB As String
                Get
                    Return [Get](Of String)(_container.VERFSTAND_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.VERFSTAND_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("VERFSTAND_VALUEFIC")>
            Public Property VERFSTAND_VALUEFIC As String
                Get
                    Return [Get](Of String)(_container.VERFSTAND_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    ' Like the other setters, this one forwards the caller's string to [Set]
                    ' without checking it.
                    [Set](Of String)(_container.VERFSTAND_VALUEFICColumn, value)
                End Set
            End Property


            <DisplayName("VERFSTAND_VALUEINFOCONDPARAM")>
            Public Property VERFSTAND_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(_container.VERFSTAND_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.VERFSTAND_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The type argument to [Get] and [Set] must match the property type. Changing one to
            ''' another type means changing both the generic argument and the declared type.
            ''' </summary>
            <DisplayName("VERFSTAND_VALUEQMODE")>
            Public Property VERFSTAND_VALUEQMODE As String
                Get
                    Return [Get](Of String)(_container.VERFSTAND_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.VERFSTAND_VALUEQMODEColumn, value)
                End Set
            End Property

            '************************* Propriété

            <DisplayName("VERZID_DESC")>
            Public Property VERZID_VALUE As String
                Get
                    ' In the VERZID group, as in the others, the _VALUE property is shown as
                    ' VERZID_DESC.
                    Return [Get](Of String)(_container.VERZID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.VERZID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VERZID")>
            Public Property VERZID_VALUEDB As String
                Get
                    ' The getter reads VERZID_VALUEDBColumn, not VERZID_VALUEColumn, so the two
                    ' VERZID properties return whatever their separate columns hold.
                    Return [Get](Of String)(_container.VERZID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.VERZID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("VERZID_VALUEFIC")>
            Public Property VERZID_VALUEFIC As String
                Get
                    Return [Get](Of String)(_container.VERZID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.VERZID_VALUEFICColumn, value)
                End Set
            End Property


            <DisplayName("VERZID_VALUEINFOCONDPARAM")>
            Public Property VERZID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(_container.VERZID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    ' The setter writes only the INFOCONDPARAM column of this group and leaves the
                    ' other four VERZID columns untouched.
                    [Set](Of String)(_container.VERZID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("VERZID_VALUEQMODE")>
            Public Property VERZID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(_container.VERZID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.VERZID_VALUEQMODEColumn, value)
                End Set
            End Property

            '************************* Propriété

            <DisplayName("WOFLID_DESC")>
            Public Property WOFLID_VALUE As String
                Get
                    ' The WOFLID group closes the set, again with _VALUE labelled WOFLID_DESC and
                    ' _VALUEDB labelled WOFLID.
                    Return [Get](Of String)(_container.WOFLID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.WOFLID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("WOFLID")>
            Public Property WOFLID_VALUEDB As String
                Get
                    Return [Get](Of String)(_container.WOFLID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Each setter in this group targets a distinct column, so assigning the five
                    ' WOFLID properties in any order gives the same result.
                    [Set](Of String)(_container.WOFLID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("WOFLID_VALUEFIC")>
            Public Property WOFLID_VALUEFIC As String
                Get
                    Return [Get](Of String)(_container.WOFLID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.WOFLID_VALUEFICColumn, value)
                End Set
            End Property


            <DisplayName("WOFLID_VALUEINFOCONDPARAM")>
            Public Property WOFLID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(_container.WOFLID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(_container.WOFLID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("WOFLID_VALUEQMODE")>
            Public Property WOFLID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(_container.WOFLID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' This is the last member. Every property in this class is a String accessor,
                    ' so any parsing into other types happens outside these properties.
                    [Set](Of String)(_container.WOFLID_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class
#End Region
    End Class
End Namespace
