' Exposes the columns of a BV_ADRSBERView as String properties on each of its row views, so
' callers can read and write a row's cells by name instead of by column object. Each property
' looks up its column at call time from the row's _container, which must be the owning
' BV_ADRSBERView, and passes that column to the ModelRowView base Get(Of String) or Set(Of
' String), so storage and change handling stay in the base class. The DisplayName attributes set
' the labels that component-model consumers such as property grids and data binding show, and
' several of them differ from the property names.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BV_ADRSBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' ADRSPOSTARTBER has only this QMODE property here, while ADRSRABER, ADRSSZBER and
            ''' RT_ADRSKRZNAMEIDSBER each get five: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
            ''' VALUEQMODE.
            ''' </summary>
            <DisplayName("ADRSPOSTARTBER_VALUEQMODE")>
            Public Property ADRSPOSTARTBER_VALUEQMODE() As String
                Get
                    ' CType throws InvalidCastException if the row's container is some other view,
                    ' and a Nothing container fails with NullReferenceException on the column
                    ' access, so a row is only usable while attached to a BV_ADRSBERView;
                    ' DirectCast then requires the column object to really be a ModelColumn(Of
                    ' String).
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    ' Value goes to the base Set unchanged; any validation, conversion or
                    ' notification happens there, not in this property.
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The label ends in _DESC although the property and column end in _VALUE, so anything
            ''' that binds or searches by display name must use ADRSRABER_DESC.
            ''' </summary>
            <DisplayName("ADRSRABER_DESC")>
            Public Property ADRSRABER_VALUE() As String
                Get
                    ' The column is fetched from the container on every access rather than cached,
                    ' so the row always uses whatever column object the view currently holds.
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB property is labelled with the bare prefix ADRSRABER, so the plain name
            ''' shown to users maps to this column, not to ADRSRABER_VALUE.
            ''' </summary>
            <DisplayName("ADRSRABER")>
            Public Property ADRSRABER_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("ADRSRABER_VALUEFIC")>
            Public Property ADRSRABER_VALUEFIC() As String
                Get
                    ' Like the QMODE and INFOCONDPARAM properties, VALUEFIC keeps its label
                    ' identical to its property name.
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("ADRSRABER_VALUEINFOCONDPARAM")>
            Public Property ADRSRABER_VALUEINFOCONDPARAM() As String
                Get
                    ' The getter returns whatever the base Get(Of String) yields for this column;
                    ' no default is substituted here for a missing value.
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("ADRSRABER_VALUEQMODE")>
            Public Property ADRSRABER_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSRABER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' Same labelling as the ADRSRABER group: the _VALUE property is shown as
            ''' ADRSSZBER_DESC.
            ''' </summary>
            <DisplayName("ADRSSZBER_DESC")>
            Public Property ADRSSZBER_VALUE() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The bare label ADRSSZBER belongs to the VALUEDB column here too.
            ''' </summary>
            <DisplayName("ADRSSZBER")>
            Public Property ADRSSZBER_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("ADRSSZBER_VALUEFIC")>
            Public Property ADRSSZBER_VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    ' Setting one member of a group does not touch its sibling columns; keeping
                    ' VALUE, VALUEDB and the other variants consistent is left to callers or the
                    ' base class.
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("ADRSSZBER_VALUEINFOCONDPARAM")>
            Public Property ADRSSZBER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("ADRSSZBER_VALUEQMODE")>
            Public Property ADRSSZBER_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).ADRSSZBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The RT_ group follows the same mapping, with the _VALUE property labelled
            ''' RT_ADRSKRZNAMEIDSBER_DESC.
            ''' </summary>
            <DisplayName("RT_ADRSKRZNAMEIDSBER_DESC")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUE() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB carries the bare label RT_ADRSKRZNAMEIDSBER, matching the other two groups.
            ''' </summary>
            <DisplayName("RT_ADRSKRZNAMEIDSBER")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEFIC")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM() As String
                Get
                    ' Renaming a column property on BV_ADRSBERView means updating the matching
                    ' getter and setter here, because both name it directly.
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEQMODE")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    ' Each setter uses the same column expression as its getter, so a value
                    ' written through a property is read back through that same property.
                    MyBase.Set(Of String)(DirectCast(CType(Me._container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
