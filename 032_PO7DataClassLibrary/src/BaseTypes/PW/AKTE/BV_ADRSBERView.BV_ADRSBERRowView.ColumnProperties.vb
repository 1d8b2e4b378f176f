' Exposes each column of the enclosing BV_ADRSBERView as a String property on its row view, so
' code and component-model consumers can read and write a row's cells by name. Every accessor
' converts the row's _container to BV_ADRSBERView, takes the matching column object from it, and
' passes that column to the inherited generic Get or Set of ModelRowView. The row keeps no cell
' values in its own fields, so it must belong to a BV_ADRSBERView before any property is used.
' ADRSRABER, ADRSSZBER and RT_ADRSKRZNAMEIDSBER each have five properties, with the suffixes
' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. ADRSPOSTARTBER has only its QMODE
' property.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class BV_ADRSBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' ADRSPOSTARTBER has only this one member, and its display name is the same as its
            ''' property name.
            ''' </summary>
            <DisplayName("ADRSPOSTARTBER_VALUEQMODE")>
            Public Property ADRSPOSTARTBER_VALUEQMODE As String
                Get
                    ' CType throws InvalidCastException if _container holds an object that is not
                    ' a BV_ADRSBERView. If _container is Nothing, the cast gives Nothing and
                    ' reading the column property throws NullReferenceException. The cast is done
                    ' again on every access, so the column always comes from the current
                    ' container.
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' The setter passes the same column and the new value to the inherited Set
                    ' without checking the value itself. Any handling of Nothing or of bad text is
                    ' left to Set.
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The property name and the display name differ here. ADRSRABER_VALUE shows as
            ''' "ADRSRABER_DESC", while ADRSRABER_VALUEDB below shows as the bare "ADRSRABER".
            ''' Binding by name must use the property name, but a UI label shows the DisplayName.
            ''' </summary>
            <DisplayName("ADRSRABER_DESC")>
            Public Property ADRSRABER_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' A column labelled "ADRSRABER" in a grid therefore reads and writes
            ''' ADRSRABER_VALUEDB, not ADRSRABER_VALUE. Keep this in mind when matching displayed
            ''' labels to properties.
            ''' </summary>
            <DisplayName("ADRSRABER")>
            Public Property ADRSRABER_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' For this property and the next two, the display name equals the property name, so
            ''' only the VALUE and VALUEDB members carry different labels.
            ''' </summary>
            <DisplayName("ADRSRABER_VALUEFIC")>
            Public Property ADRSRABER_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ADRSRABER_VALUEINFOCONDPARAM")>
            Public Property ADRSRABER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("ADRSRABER_VALUEQMODE")>
            Public Property ADRSRABER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSRABER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ADRSSZBER has the same five-property layout as ADRSRABER. VALUE is labelled with the
            ''' _DESC suffix, and VALUEDB is labelled with the bare field name.
            ''' </summary>
            <DisplayName("ADRSSZBER_DESC")>
            Public Property ADRSSZBER_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like the ADRSRABER pair, the "ADRSSZBER" label maps to the VALUEDB property.
            ''' </summary>
            <DisplayName("ADRSSZBER")>
            Public Property ADRSSZBER_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("ADRSSZBER_VALUEFIC")>
            Public Property ADRSSZBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ADRSSZBER_VALUEINFOCONDPARAM")>
            Public Property ADRSSZBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("ADRSSZBER_VALUEQMODE")>
            Public Property ADRSSZBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).ADRSSZBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RT_ADRSKRZNAMEIDSBER follows the same layout again. Each accessor names its column
            ''' property on BV_ADRSBERView directly. If a column there is renamed or removed, the
            ''' matching Get and Set calls here must change too, or the file will no longer compile.
            ''' </summary>
            <DisplayName("RT_ADRSKRZNAMEIDSBER_DESC")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the groups above, the bare name labels the VALUEDB property.
            ''' </summary>
            <DisplayName("RT_ADRSKRZNAMEIDSBER")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEFIC")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' To add a column, give BV_ADRSBERView a new column property and add a get/set pair
            ''' here in the same pattern: cast the container, pick the column, then call Get or Set.
            ''' A DisplayName is needed only if the label should differ from the property name.
            ''' </summary>
            <DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEQMODE")>
            Public Property RT_ADRSKRZNAMEIDSBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' Like every setter in this file, it writes through the container's column
                    ' object, so the change goes into the view's storage and not into a field of
                    ' this row object.
                    [Set](Of String)(CType(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
