#Region "Imports"

Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

#End Region

Namespace BaseTypes.PS.CMIS


Partial Public Class CMISST01View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class CMISST01RowView
        Inherits ModelRowView


        ''' <summary>
        ''' Bindable row of CMISST01View. Each property casts _container to CMISST01View, so the row
        ''' view must belong to one, and reads or writes through the matching view column.
        ''' DisplayName is what a property descriptor reports to data binding, so bound grids show
        ''' these names rather than the prefixed property names.
        ''' </summary>
        <System.ComponentModel.DisplayName("CMISPROPERTYNAME")> _
        Public Property CMISST01_CMISPROPERTYNAME() As String
            Get
                ' The view column is declared as ModelColumn(Of String, String) but is passed on
                ' as ModelColumn(Of String). That CType must succeed at runtime in both Get and
                ' Set, or the access throws.
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_CMISPROPERTYNAMEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                ' Visual Basic names are case-insensitive, so value here is the setter's Value
                ' parameter. The cast of _container runs on every write. If _container holds
                ' Nothing, the CType yields Nothing and reading the column member throws
                ' NullReferenceException. If _container holds a view of another type, the cast
                ' throws InvalidCastException.
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_CMISPROPERTYNAMEColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        ''' <summary>
        ''' The display name drops the CMISST01_ prefix that the property name carries. A lookup by
        ''' display name must use LFLDPARAMS, while binding or reflection by member name must use
        ''' CMISST01_LFLDPARAMS.
        ''' </summary>
        <System.ComponentModel.DisplayName("LFLDPARAMS")> _
        Public Property CMISST01_LFLDPARAMS() As String
            Get
                ' The row view caches no column. Each read casts _container again and reads
                ' CMISST01_LFLDPARAMSColumn from the view, so the getter uses whatever column
                ' object the view holds at the moment of the call.
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_LFLDPARAMSColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                ' The setter does no trimming, length check or null check. Nothing and an empty
                ' string both go to Me.Set unchanged.
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_LFLDPARAMSColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        ''' <summary>
        ''' Int32 columns follow the same pattern, cast to ModelColumn(Of Int32). A bound editor
        ''' must supply a value that converts to Int32.
        ''' </summary>
        <System.ComponentModel.DisplayName("POPULATEAS")> _
        Public Property CMISST01_POPULATEAS() As Int32
            Get
                ' The inner CType fixes the column type that Me.Get receives, so the getter
                ' returns Int32 with no conversion written here. If the view column's runtime type
                ' is not a ModelColumn(Of Int32), this cast throws on every read.
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_POPULATEASColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal Value As Int32)
                ' Under Option Strict On, only an Int32 or a widening type reaches this setter
                ' without an explicit conversion. A caller holding a Long or a String must convert
                ' it first.
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_POPULATEASColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property


        ''' <summary>
        ''' POPULATEAS, CARDINALITY, INTERNALVALUETYPE, EXTERNALVALUETYPE and UPDATABILITY are the
        ''' five Int32 properties of this row view. Every other property here is a String.
        ''' </summary>
        <System.ComponentModel.DisplayName("CARDINALITY")> _
        Public Property CMISST01_CARDINALITY() As Int32
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_CARDINALITYColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal Value As Int32)
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_CARDINALITYColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("INTERNALVALUETYPE")> _
        Public Property CMISST01_INTERNALVALUETYPE() As Int32
            Get
                ' This Int32 getter does the same double cast as the others. The outer CType must
                ' agree with the column's real element type, or the read fails at runtime rather
                ' than at compile time.
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_INTERNALVALUETYPEColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal Value As Int32)
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_INTERNALVALUETYPEColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("EXTERNALVALUETYPE")> _
        Public Property CMISST01_EXTERNALVALUETYPE() As Int32
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_EXTERNALVALUETYPEColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal Value As Int32)
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_EXTERNALVALUETYPEColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property


        ''' <summary>
        ''' String and Int32 properties differ only in the type argument of the cast. To add a
        ''' column by copying a property, change the column name in both Get and Set, because each
        ''' accessor names its column on its own.
        ''' </summary>
        <System.ComponentModel.DisplayName("CONVERTERIDENTIFIER")> _
        Public Property CMISST01_CONVERTERIDENTIFIER() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_CONVERTERIDENTIFIERColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_CONVERTERIDENTIFIERColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("SUBTABLEINDICES")> _
        Public Property CMISST01_SUBTABLEINDICES() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_SUBTABLEINDICESColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                ' Get and Set must cast to the same ModelColumn type. Otherwise the two halves of
                ' the property would address one column through different typed views.
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_SUBTABLEINDICESColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        ''' <summary>
        ''' SEPARATOR accepts any string as given, including an empty or multi-character one. This
        ''' class applies no rule to its content.
        ''' </summary>
        <System.ComponentModel.DisplayName("SEPARATOR")> _
        Public Property CMISST01_SEPARATOR() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_SEPARATORColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_SEPARATORColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("UPDATABILITY")> _
        Public Property CMISST01_UPDATABILITY() As Int32
            Get
                ' The getter returns Int32, so code that compares UPDATABILITY with text must
                ' convert explicitly under Option Strict On.
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_UPDATABILITYColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal Value As Int32)
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_UPDATABILITYColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("DESCRIPTION")> _
        Public Property CMISST01_DESCRIPTION() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).CMISST01_DESCRIPTIONColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).CMISST01_DESCRIPTIONColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        ''' <summary>
        ''' Property name and display name differ here. Binding shows LFLDKEY_DESC, matching
        ''' CMISST01Row.LFLDKEY_DESC, which also reads VALUE. Code uses the name LFLDKEY_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("LFLDKEY_DESC")> _
        Public Property LFLDKEY_VALUE() As String
            Get
                ' The column comes from CMISST01View, not from LFLDKEYTable. The property name
                ' (LFLDKEY_VALUE), display name (LFLDKEY_DESC) and view column
                ' (LFLDKEY_VALUEColumn) are three separate strings that must change together in a
                ' rename.
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                ' This setter writes the single view column and nothing else. No other LFLDKEY_
                ' property of this class is updated as a side effect.
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not touched when the key changes through
        ''' CMISST01Row.LFLDKEY, so values set here survive a key change.
        ''' </summary>
        <System.ComponentModel.DisplayName("LFLDKEY_VALUEFIC")> _
        Public Property LFLDKEY_VALUEFIC() As String
            Get
                ' Every property in this class reads a CMISST01View column named as the property
                ' name plus Column. For example, LFLDKEY_VALUEFIC reads LFLDKEY_VALUEFICColumn. A
                ' new property must follow this pattern to find its column.
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUEQMODE")> _
        Public Property LFLDKEY_VALUEQMODE() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                ' Each setter here touches only its own column. Writing VALUEQMODE leaves VALUEFIC
                ' and VALUEINFOCONDPARAM unchanged.
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUEINFOCONDPARAM")> _
        Public Property LFLDKEY_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        ''' <summary>
        ''' Displayed as LFLDKEY, the name of the row property that reads VALUEDB. Writing here goes
        ''' to the view column and does not call CMISST01Row.LFLDKEY, which is the setter shown to
        ''' reset VALUE and VALUE1 to VALUE8.
        ''' </summary>
        <System.ComponentModel.DisplayName("LFLDKEY")> _
        Public Property LFLDKEY_VALUEDB() As String
            Get
                ' Display names are plain strings. A bound grid shows this column as LFLDKEY and
                ' LFLDKEY_VALUE as LFLDKEY_DESC, so header-based lookups must use those strings,
                ' not the property names.
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property


        ''' <summary>
        ''' VALUE1 to VALUE8 keep their column names as display names. These are the columns cleared
        ''' when the key changes through CMISST01Row.LFLDKEY, so edits made here are lost on such a
        ''' change.
        ''' </summary>
        <System.ComponentModel.DisplayName("LFLDKEY_VALUE1")> _
        Public Property LFLDKEY_VALUE1() As String
            Get
                ' VALUE1 to VALUE8 map in order to LFLDKEY_VALUE1Column through
                ' LFLDKEY_VALUE8Column. This class gives the numbering no meaning and treats all
                ' eight as plain strings.
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUE2")> _
        Public Property LFLDKEY_VALUE2() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUE3")> _
        Public Property LFLDKEY_VALUE3() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUE4")> _
        Public Property LFLDKEY_VALUE4() As String
            Get
                ' The getter shape matches the other seven numbered columns. The only per-property
                ' difference is the column member named inside the cast.
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUE4Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUE4Column, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUE5")> _
        Public Property LFLDKEY_VALUE5() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUE5Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUE5Column, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUE6")> _
        Public Property LFLDKEY_VALUE6() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUE6Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUE6Column, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUE7")> _
        Public Property LFLDKEY_VALUE7() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUE7Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUE7Column, ModelColumn(Of String)), value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("LFLDKEY_VALUE8")> _
        Public Property LFLDKEY_VALUE8() As String
            Get
                Return Me.Get(CType(CType(_container, CMISST01View).LFLDKEY_VALUE8Column, ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                ' As in the other setters, Value is the setter parameter. The string is stored as
                ' given, and Nothing is passed on unchanged.
                Me.Set(CType(CType(_container, CMISST01View).LFLDKEY_VALUE8Column, ModelColumn(Of String)), value)
            End Set
        End Property
    End Class
End Class
End Namespace
