Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Imports System.Linq.Expressions


Imports ColumnInfosDump
Imports PO7DataClassLibrary.BaseTypes.P6.CSCI

Imports ETWLogging

Namespace BaseTypes.P6.RENNETO

    Partial Public Class RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RENNETORowView
            Inherits ObroFen.Data.ModelRowView

#Region "RENNETOView properties"

            ''' <summary>
            ''' RENNETORowView holds none of these values in its own fields. Each property finds its
            ''' column through the owning view on every access, so a row must be attached to an
            ''' RENNETOView before any property is read or written. If _container is Nothing,
            ''' DirectCast passes Nothing through and the member access throws
            ''' NullReferenceException. If _container is another view type, DirectCast throws
            ''' InvalidCastException.
            ''' </summary>
            <System.ComponentModel.DisplayName("FOERDERAKTE_VALUE6")> Public Property FOERDERAKTE_VALUE6 As String
                Get
                    ' The outer cast reaches the typed column accessor on the view. The inner cast
                    ' must use the same type argument as the property, because ModelColumn(Of
                    ' String) and ModelColumn(Of Double) are distinct types and DirectCast does
                    ' not convert between them.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUE6Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The setter resolves the column the same way as the getter, so the same
                    ' attachment rule applies. The property keeps no backing field, so the value
                    ' lives only in the view's column.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUE6Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The caption does not match the property name. The bare field caption sits on the
            ''' _VALUEDB property, and the _VALUE properties below carry the _DESC caption.
            ''' PropertyDescriptor.DisplayName reports the caption, not the property name. Renaming
            ''' a property leaves its caption as it is, and changing a caption changes what any
            ''' lookup by caption finds.
            ''' </summary>
            <System.ComponentModel.DisplayName("FOERDERAKTE")> Public Property FOERDERAKTE_VALUEDB As String
                Get
                    ' The getter and setter both name FOERDERAKTE_VALUEDBColumn, and they must
                    ' keep naming the same column member. If only one of them were edited, a value
                    ' written through this property would no longer be the value read back from
                    ' it.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The square brackets mark Set as an identifier, meaning the row's own method,
                    ' and keep it apart from the Set keyword that opens this accessor block. [Get]
                    ' in every getter works the same way.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' For FIC, INFOCONDPARAM and QMODE the caption and the property name are the same
            ''' string, so a search by either one finds this property. In each group, only the
            ''' _VALUE and _VALUEDB members are found under a caption that differs from their name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FOERDERAKTE_VALUEFIC")> Public Property FOERDERAKTE_VALUEFIC As String
                Get
                    ' Each read evaluates both DirectCasts and the view's column member again. The
                    ' row caches no column, so reading many rows in a loop repeats this lookup for
                    ' every row and every property.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The column argument is built before Set is entered. If either cast throws,
                    ' Set is never called, and this column keeps its old value in the row.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Bound controls that generate columns from property descriptors, such as a
            ''' DataGridView with AutoGenerateColumns, use this caption as the header text rather
            ''' than the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FOERDERAKTE_VALUEINFOCONDPARAM")> Public Property FOERDERAKTE_VALUEINFOCONDPARAM As String
                Get
                    ' If the view's FOERDERAKTE_VALUEINFOCONDPARAMColumn member returns Nothing,
                    ' DirectCast passes Nothing on to Get instead of failing at this line.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The value reaches Set exactly as the caller passed it. This setter does no
                    ' check for Nothing, empty or long strings, and does no trimming.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FOERDERAKTE_VALUEQMODE")> Public Property FOERDERAKTE_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' No Try block surrounds the call, so an exception from the casts or from Set
                    ' reaches the caller of this property unchanged.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FOERDERAKTE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' From here the fields follow one layout. _VALUE is captioned with the _DESC name,
            ''' _VALUEDB with the bare field name, and FIC, INFOCONDPARAM and QMODE with their own
            ''' property names. A property added to a group should keep that caption pairing so
            ''' lookups by caption stay consistent.
            ''' </summary>
            <System.ComponentModel.DisplayName("FWSL_DESC")> Public Property FWSL_VALUE As String
                Get
                    ' Worked case: a lookup by the caption FWSL_DESC finds this property,
                    ' FWSL_VALUE. A lookup by the property name FWSL_DESC does not, because that
                    ' string appears here only as a caption.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' This setter's own code writes FWSL_VALUEColumn and nothing else. The
                    ' FWSL_VALUEDBColumn member used by the next property is not touched here.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The bare field caption again sits on _VALUEDB, not on _VALUE. Code that asks for a
            ''' column by its DisplayName receives this property.
            ''' </summary>
            <System.ComponentModel.DisplayName("FWSL")> Public Property FWSL_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Inside every group the order is _VALUE, then any numbered members, then _VALUEDB,
            ''' FIC, INFOCONDPARAM and QMODE. Putting new members in the matching slot keeps the
            ''' groups easy to compare line by line.
            ''' </summary>
            <System.ComponentModel.DisplayName("FWSL_VALUEFIC")> Public Property FWSL_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' These accessors take no lock. This code does nothing to coordinate two
                    ' threads that write this property on the same row.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FWSL_VALUEINFOCONDPARAM")> Public Property FWSL_VALUEINFOCONDPARAM As String
                Get
                    ' Reflection does not guarantee declaration order. Code that lists these
                    ' properties through Type.GetProperties or a property descriptor collection
                    ' must not depend on the order written here.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FWSL_VALUEQMODE")> Public Property FWSL_VALUEQMODE As String
                Get
                    ' Every getter is a single expression with no local state. Reading a property
                    ' twice performs the cast chain twice and returns whatever the column holds at
                    ' each moment.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).FWSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The same _DESC caption on _VALUE and bare caption on _VALUEDB as in the groups
            ''' above.
            ''' </summary>
            <System.ComponentModel.DisplayName("GEBONR_DESC")> Public Property GEBONR_VALUE As String
                Get
                    ' Worked case: a grid that generates its columns from these rows shows the
                    ' header GEBONR_DESC for this property and GEBONR for GEBONR_VALUEDB.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' DisplayName takes a constant string, so this attribute cannot compute a caption at
            ''' run time. A new caption needs a rebuild.
            ''' </summary>
            <System.ComponentModel.DisplayName("GEBONR")> Public Property GEBONR_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GEBONR_VALUEFIC")> Public Property GEBONR_VALUEFIC As String
                Get
                    ' Whatever Get returns, whether Nothing, an empty string or text, this getter
                    ' hands it back as it is. It does not turn one of these into another.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The setter's own code raises no change notification. Whether bound controls
                    ' learn of the change depends on Set.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GEBONR_VALUEINFOCONDPARAM")> Public Property GEBONR_VALUEINFOCONDPARAM As String
                Get
                    ' The Of String argument fixes the return type of Get, so the value comes back
                    ' typed as String and this getter needs no late-bound conversion.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GEBONR_VALUEQMODE")> Public Property GEBONR_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).GEBONR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same caption layout as the groups above: _DESC on _VALUE, the bare name on _VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("KOSTENSTELLE_DESC")> Public Property KOSTENSTELLE_VALUE As String
                Get
                    ' DirectCast, unlike CType, calls no conversion operator. The view's
                    ' KOSTENSTELLE_VALUEColumn must therefore hold an object whose run-time type
                    ' is ModelColumn(Of String) or derives from it.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KOSTENSTELLE")> Public Property KOSTENSTELLE_VALUEDB As String
                Get
                    ' The _VALUEDB getter reads only its own column. It does not fall back to
                    ' KOSTENSTELLE_VALUEColumn when its own column holds nothing.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KOSTENSTELLE_VALUEFIC")> Public Property KOSTENSTELLE_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KOSTENSTELLE_VALUEINFOCONDPARAM")> Public Property KOSTENSTELLE_VALUEINFOCONDPARAM As String
                Get
                    ' The column member is written out by name, not built from the property name
                    ' at run time. A misspelt Column member therefore fails when the code is
                    ' compiled, not when it runs.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KOSTENSTELLE_VALUEQMODE")> Public Property KOSTENSTELLE_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).KOSTENSTELLE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same caption layout: _DESC on _VALUE, the bare name on _VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("RGAUSGNR_DESC")> Public Property RGAUSGNR_VALUE As String
                Get
                    ' Worked case for this group: the caption RGAUSGNR_DESC leads to
                    ' RGAUSGNR_VALUE, RGAUSGNR leads to RGAUSGNR_VALUEDB, and each of the other
                    ' three captions leads to the property with the same name.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Because _container is read on every call, the setter writes into whatever
                    ' view the row refers to at that moment. It keeps no view reference of its
                    ' own.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RGAUSGNR")> Public Property RGAUSGNR_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RGAUSGNR_VALUEFIC")> Public Property RGAUSGNR_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RGAUSGNR_VALUEINFOCONDPARAM")> Public Property RGAUSGNR_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RGAUSGNR_VALUEQMODE")> Public Property RGAUSGNR_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).RGAUSGNR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The STATUS group adds the numbered properties VALUE1 to VALUE5, each captioned with
            ''' its own name. Their types are not all the same, so check each one before copying a
            ''' getter or setter between them.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUS_DESC")> Public Property STATUS_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The numbered members carry their own names as captions. STATUS_VALUE1 is therefore
            ''' found by name and by caption alike, unlike STATUS_VALUE, whose caption is
            ''' STATUS_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUS_VALUE1")> Public Property STATUS_VALUE1 As String
                Get
                    ' Each numbered property reads its own numbered Column member. STATUS_VALUE1
                    ' never reads STATUS_VALUEColumn, so the unnumbered value and the numbered
                    ' values sit in separate columns.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUS_VALUE2")> Public Property STATUS_VALUE2 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUS_VALUE3")> Public Property STATUS_VALUE3 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE3Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' This is the only Double property in the view. The property type, the Get and Set
            ''' type arguments and the ModelColumn(Of Double) cast must change together, or the cast
            ''' cannot succeed. Double is a value type, so this getter can never return Nothing. A
            ''' caller cannot tell an empty column from a stored 0 through this property.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUS_VALUE4")> Public Property STATUS_VALUE4 As Double
                Get
                    ' Get(Of Double) returns a Double by value. A caller that changes the returned
                    ' number changes only its own copy, never the column, so any change has to be
                    ' written back through the setter.
                    Return Me.[Get](Of Double)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE4Column, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    ' Assigning Nothing to this property in Visual Basic passes 0.0, so the setter
                    ' cannot be used to clear the column.
                    Me.[Set](Of Double)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE4Column, ModelColumn(Of Double)), value)
                End Set
            End Property
            ''' <summary>
            ''' The type returns to String here. If STATUS_VALUE4's body were pasted in unchanged,
            ''' it would cast STATUS_VALUE5Column to ModelColumn(Of Double), and that cast would
            ''' throw if the column is a ModelColumn(Of String).
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUS_VALUE5")> Public Property STATUS_VALUE5 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE5Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUE5Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The bare STATUS caption is on _VALUEDB. STATUS_VALUE, with the STATUS_DESC caption,
            ''' is a separate column.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUS")> Public Property STATUS_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUS_VALUEFIC")> Public Property STATUS_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUS_VALUEINFOCONDPARAM")> Public Property STATUS_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUS_VALUEQMODE")> Public Property STATUS_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).STATUS_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same caption layout: _DESC on _VALUE, the bare name on _VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_DESC")> Public Property UZ_VALUE As String
                Get
                    ' Worked case: the captions UZ_DESC and UZ lead to UZ_VALUE and UZ_VALUEDB.
                    ' The string UZ_VALUE is a property name here but no caption, so a search by
                    ' caption for it finds neither property.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ")> Public Property UZ_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ_VALUEFIC")> Public Property UZ_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ_VALUEINFOCONDPARAM")> Public Property UZ_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ_VALUEQMODE")> Public Property UZ_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).UZ_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same caption layout: _DESC on _VALUE, the bare name on _VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("VAKTE_DESC")> Public Property VAKTE_VALUE As String
                Get
                    ' The caption plays no part in finding the column, because the getter names
                    ' VAKTE_VALUEColumn directly. Changing the caption therefore leaves this read
                    ' unchanged.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VAKTE")> Public Property VAKTE_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VAKTE_VALUEFIC")> Public Property VAKTE_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VAKTE_VALUEINFOCONDPARAM")> Public Property VAKTE_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VAKTE_VALUEQMODE")> Public Property VAKTE_VALUEQMODE As String
                Get
                    ' The getters have no side effects in their own code. They do not mark the row
                    ' or the view as changed and do not write any column.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).VAKTE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The WBELASTENUID group has one extra numbered property, VALUE1, which carries its
            ''' own name as its caption, not the _DESC one.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTENUID_DESC")> Public Property WBELASTENUID_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 and _VALUE are separate columns under different captions. Writing one leaves
            ''' the other unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTENUID_VALUE1")> Public Property WBELASTENUID_VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTENUID")> Public Property WBELASTENUID_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTENUID_VALUEFIC")> Public Property WBELASTENUID_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTENUID_VALUEINFOCONDPARAM")> Public Property WBELASTENUID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTENUID_VALUEQMODE")> Public Property WBELASTENUID_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTENUID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' WBELASTETUID repeats the WBELASTENUID layout, including the extra VALUE1 property.
            ''' The two names differ by a single letter, so check the column name when editing
            ''' either group.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTETUID_DESC")> Public Property WBELASTETUID_VALUE As String
                Get
                    ' In every accessor of this group, the letter after WBELASTE must be T, both
                    ' in the property name and in the column member it names.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' This VALUE1 belongs to WBELASTETUID and resolves its own column, not
            ''' WBELASTENUID_VALUE1Column.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTETUID_VALUE1")> Public Property WBELASTETUID_VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Worked case: the caption WBELASTETUID leads to this property, while WBELASTENUID
            ''' leads to WBELASTENUID_VALUEDB in the group above.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTETUID")> Public Property WBELASTETUID_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTETUID_VALUEFIC")> Public Property WBELASTETUID_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTETUID_VALUEINFOCONDPARAM")> Public Property WBELASTETUID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTETUID_VALUEQMODE")> Public Property WBELASTETUID_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELASTETUID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same caption layout: _DESC on _VALUE, the bare name on _VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELSTSL_DESC")> Public Property WBELSTSL_VALUE As String
                Get
                    ' As in the other groups, only WBELSTSL_VALUEColumn is read here. The caption
                    ' WBELSTSL_DESC is used only by code that works through property descriptors.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELSTSL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELSTSL_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELSTSL")> Public Property WBELSTSL_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELSTSL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELSTSL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELSTSL_VALUEFIC")> Public Property WBELSTSL_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELSTSL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELSTSL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELSTSL_VALUEINFOCONDPARAM")> Public Property WBELSTSL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELSTSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Like every setter here, this one returns nothing to show whether Set
                    ' accepted the value. A caller can check the result only by reading the
                    ' property back.
                    Me.[Set](Of String)(DirectCast(DirectCast(_container, RENNETOView).WBELSTSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

#End Region ' RENNETOView properties

        End Class ' RENNETORowView

    End Class ' RENNETOView

End Namespace ' PO7DataClassLibrary.BaseTypes.P6.RENNETO
