' Exposes each column of a DOVEView as a typed property on its row objects, so code and data
' binding can read and write a row through names such as DOVE_MAPID or BELEGART_VALUEDB instead of
' through column objects. Every accessor takes the same path: cast the inherited _container to
' DOVEView, fetch the matching column property from it, cast that column to ModelColumn(Of T), and
' hand it to the inherited [Get](Of T) or [Set](Of T), adding the value when writing. The row
' keeps no value of its own here, so storage and conversion are decided by ModelRowView. The
' DisplayName attribute supplies the label that TypeDescriptor-based consumers such as grids and
' property editors show.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "DOVERowView"

    Partial Public Class DOVERowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName comes from System.ComponentModel; grids and editors that read properties
        ''' through TypeDescriptor show "EMAILUNSENT", while code uses DOVE_EMAILUNSENT, so renaming
        ''' one leaves the other unchanged. For the DOVE_ properties the label is the property name
        ''' without the DOVE_ prefix.
        ''' </summary>
        <DisplayName("EMAILUNSENT")> Public Property DOVE_EMAILUNSENT As Integer
            Get
                ' The outer DirectCast requires _container to be a DOVEView at run time, or it
                ' throws InvalidCastException; if _container is Nothing, the cast yields Nothing
                ' and the member access throws NullReferenceException. The inner cast requires the
                ' column to be a ModelColumn(Of Integer). Get and Set are VB keywords, hence the
                ' brackets around the inherited generic methods.
                Return [Get](Of Integer)(DirectCast(DirectCast(_container, DOVEView).DOVE_EMAILUNSENTColumn, ModelColumn(Of Integer)))
            End Get
            Set(ByVal value As Integer)
                ' The setter passes the same column object as the getter, so a write lands under
                ' the column that the getter reads. Integer is a value type: assigning Nothing
                ' from VB code stores 0, never a null.
                [Set](Of Integer)(DirectCast(DirectCast(_container, DOVEView).DOVE_EMAILUNSENTColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' String properties such as this one accept Nothing as well as text; what [Set](Of String)
        ''' does with Nothing is decided by ModelRowView, not here.
        ''' </summary>
        <DisplayName("EMAILVON")> Public Property DOVE_EMAILVON As String
            Get
                ' The type argument, the cast target ModelColumn(Of String) and the property type
                ' must agree. Changing this property's type means changing all three in both
                ' accessors, together with the column's type on DOVEView.
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_EMAILVONColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_EMAILVONColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed like DOVE_EMAILUNSENT; these accessors differ only in the column they
        ''' fetch from the container.
        ''' </summary>
        <DisplayName("EMAMAKEDOVE")> Public Property DOVE_EMAMAKEDOVE As Integer
            Get
                ' The column is read from the container on every access instead of being cached in
                ' the row, so each call uses whatever column object DOVEView exposes at that
                ' moment.
                Return [Get](Of Integer)(DirectCast(DirectCast(_container, DOVEView).DOVE_EMAMAKEDOVEColumn, ModelColumn(Of Integer)))
            End Get
            Set(ByVal value As Integer)
                [Set](Of Integer)(DirectCast(DirectCast(_container, DOVEView).DOVE_EMAMAKEDOVEColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' Another Integer column; the label drops the DOVE_ prefix, so it is shown as "EMAPDF".
        ''' </summary>
        <DisplayName("EMAPDF")> Public Property DOVE_EMAPDF As Integer
            Get
                Return [Get](Of Integer)(DirectCast(DirectCast(_container, DOVEView).DOVE_EMAPDFColumn, ModelColumn(Of Integer)))
            End Get
            Set(ByVal value As Integer)
                [Set](Of Integer)(DirectCast(DirectCast(_container, DOVEView).DOVE_EMAPDFColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' A String column; the getter returns whatever [Get](Of String) yields for this column,
        ''' with no trimming or defaulting here.
        ''' </summary>
        <DisplayName("FORMBR")> Public Property DOVE_FORMBR As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_FORMBRColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_FORMBRColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as the other String columns; only DOVE_HERKUNFTColumn on DOVEView ties this
        ''' property to its data.
        ''' </summary>
        <DisplayName("HERKUNFT")> Public Property DOVE_HERKUNFT As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_HERKUNFTColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_HERKUNFTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Renaming DOVE_INARBHINColumn on DOVEView without updating both accessors here breaks
        ''' compilation, because the member is looked up by name.
        ''' </summary>
        <DisplayName("INARBHIN")> Public Property DOVE_INARBHIN As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_INARBHINColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_INARBHINColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DOVE_MAPABZDAT is a Date, a value type, so the getter always yields a Date and never
        ''' Nothing; how an absent stored value is represented is decided inside [Get](Of Date).
        ''' </summary>
        <DisplayName("MAPABZDAT")> Public Property DOVE_MAPABZDAT As Date
            Get
                ' The inner cast needs a ModelColumn(Of Date); a column of any other element type
                ' makes this line throw InvalidCastException on the first read.
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPABZDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                ' Assigning Nothing to a Date in VB passes Date's default value to [Set], not a
                ' null.
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPABZDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date-typed, with the same value-type rules as DOVE_MAPABZDAT.
        ''' </summary>
        <DisplayName("MAPCLOSEDAT")> Public Property DOVE_MAPCLOSEDAT As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPCLOSEDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPCLOSEDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date column; reads and writes both use DOVE_MAPEMPFDATColumn, so the two accessors must
        ''' name the same member.
        ''' </summary>
        <DisplayName("MAPEMPFDAT")> Public Property DOVE_MAPEMPFDAT As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPEMPFDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPEMPFDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date column following the shared cast-then-delegate pattern.
        ''' </summary>
        <DisplayName("MAPFREIDAT")> Public Property DOVE_MAPFREIDAT As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPFREIDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPFREIDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date column; the label is "MAPGESDAT", without the DOVE_ prefix.
        ''' </summary>
        <DisplayName("MAPGESDAT")> Public Property DOVE_MAPGESDAT As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPGESDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPGESDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; pairs by name with the Integer property DOVE_MAPHISTANZ below, but
        ''' nothing in this code keeps the two values consistent.
        ''' </summary>
        <DisplayName("MAPHIST")> Public Property DOVE_MAPHIST As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPHISTColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPHISTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Integer column; passing Nothing from VB code stores 0, as with the other Integer
        ''' properties.
        ''' </summary>
        <DisplayName("MAPHISTANZ")> Public Property DOVE_MAPHISTANZ As Integer
            Get
                Return [Get](Of Integer)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPHISTANZColumn, ModelColumn(Of Integer)))
            End Get
            Set(ByVal value As Integer)
                [Set](Of Integer)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPHISTANZColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; this accessor places no uniqueness or format rule on the value.
        ''' </summary>
        <DisplayName("MAPID")> Public Property DOVE_MAPID As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPIDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column read and written through DOVE_MAPKOMMColumn.
        ''' </summary>
        <DisplayName("MAPKOMM")> Public Property DOVE_MAPKOMM As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPKOMMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPKOMMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date column; value-type rules as for the other Date properties.
        ''' </summary>
        <DisplayName("MAPSENDDAT")> Public Property DOVE_MAPSENDDAT As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPSENDDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPSENDDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date-typed despite a name unlike the other Date columns; callers must pass a Date, not
        ''' text.
        ''' </summary>
        <DisplayName("MAPSENDERL")> Public Property DOVE_MAPSENDERL As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPSENDERLColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPSENDERLColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("MAPSKZ")> Public Property DOVE_MAPSKZ As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPSKZColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPSKZColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; the label is "MAPSTAPBEZ".
        ''' </summary>
        <DisplayName("MAPSTAPBEZ")> Public Property DOVE_MAPSTAPBEZ As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPSTAPBEZColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPSTAPBEZColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date column; pairs by name with DOVE_MAPZRKDATBIS, but no ordering between the two dates
        ''' is enforced here.
        ''' </summary>
        <DisplayName("MAPZRKDAT")> Public Property DOVE_MAPZRKDAT As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPZRKDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPZRKDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date column; any check that it is not earlier than DOVE_MAPZRKDAT has to happen outside
        ''' this accessor.
        ''' </summary>
        <DisplayName("MAPZRKDATBIS")> Public Property DOVE_MAPZRKDATBIS As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPZRKDATBISColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_MAPZRKDATBISColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("MASKBEZ")> Public Property DOVE_MASKBEZ As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MASKBEZColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MASKBEZColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; the value passes through unchanged to [Set](Of String).
        ''' </summary>
        <DisplayName("MESSAGEID")> Public Property DOVE_MESSAGEID As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MESSAGEIDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_MESSAGEIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; no path or name validation happens in this accessor.
        ''' </summary>
        <DisplayName("ORIGINALFILENAME")> Public Property DOVE_ORIGINALFILENAME As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_ORIGINALFILENAMEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_ORIGINALFILENAMEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column read through DOVE_PARAMColumn.
        ''' </summary>
        <DisplayName("PARAM")> Public Property DOVE_PARAM As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_PARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_PARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String-typed, so any key held here is handled as text; comparisons and parsing are left
        ''' to callers.
        ''' </summary>
        <DisplayName("PKEY")> Public Property DOVE_PKEY As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_PKEYColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("PROCESSINGCODE")> Public Property DOVE_PROCESSINGCODE As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_PROCESSINGCODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_PROCESSINGCODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; it is stored independently of DOVE_PKEY, and nothing here links the two.
        ''' </summary>
        <DisplayName("REINPKEY")> Public Property DOVE_REINPKEY As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_REINPKEYColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_REINPKEYColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; no set of allowed values is checked here.
        ''' </summary>
        <DisplayName("RICHTUNG")> Public Property DOVE_RICHTUNG As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_RICHTUNGColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_RICHTUNGColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date column; value-type rules as for the other Date properties.
        ''' </summary>
        <DisplayName("STATUSDAT")> Public Property DOVE_STATUSDAT As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_STATUSDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_STATUSDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column, written independently of DOVE_STATUSDAT; updating one does not touch the
        ''' other.
        ''' </summary>
        <DisplayName("STATUSUID")> Public Property DOVE_STATUSUID As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_STATUSUIDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_STATUSUIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("THREADID")> Public Property DOVE_THREADID As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_THREADIDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_THREADIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The identifier contains Ä, which VB allows; source files must keep an encoding that
        ''' preserves it, or the name no longer matches DOVE_TXTDATUMÄNColumn on DOVEView.
        ''' </summary>
        <DisplayName("TXTDATUMÄN")> Public Property DOVE_TXTDATUMÄN As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_TXTDATUMÄNColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_TXTDATUMÄNColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date column; the label is "TXTDATUMZU".
        ''' </summary>
        <DisplayName("TXTDATUMZU")> Public Property DOVE_TXTDATUMZU As Date
            Get
                Return [Get](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_TXTDATUMZUColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                [Set](Of Date)(DirectCast(DirectCast(_container, DOVEView).DOVE_TXTDATUMZUColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("UNIFLD")> Public Property DOVE_UNIFLD As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_UNIFLDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_UNIFLDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column read and written through DOVE_URSPIDColumn.
        ''' </summary>
        <DisplayName("URSPID")> Public Property DOVE_URSPID As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_URSPIDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_URSPIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Like DOVE_TXTDATUMÄN, this name and its column member contain Ä and must match character
        ''' for character.
        ''' </summary>
        <DisplayName("USERÄN1")> Public Property DOVE_USERÄN1 As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERÄN1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERÄN1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Second of three parallel String columns; each uses its own column object, so they are
        ''' stored independently.
        ''' </summary>
        <DisplayName("USERÄN2")> Public Property DOVE_USERÄN2 As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERÄN2Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERÄN2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Third of the parallel String columns; the same non-ASCII naming rule applies.
        ''' </summary>
        <DisplayName("USERÄN3")> Public Property DOVE_USERÄN3 As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERÄN3Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERÄN3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("USERUEBTRA")> Public Property DOVE_USERUEBTRA As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERUEBTRAColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERUEBTRAColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; the label is "USERZU".
        ''' </summary>
        <DisplayName("USERZU")> Public Property DOVE_USERZU As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERZUColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_USERZUColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; no file-system checks happen here.
        ''' </summary>
        <DisplayName("VERBDATEI")> Public Property DOVE_VERBDATEI As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_VERBDATEIColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_VERBDATEIColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("WOFLABS")> Public Property DOVE_WOFLABS As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_WOFLABSColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_WOFLABSColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the DOVE_ columns; from here on, properties belong to the BELEGART, BEREICH and
        ''' DOMEART groups.
        ''' </summary>
        <DisplayName("WORDINFO")> Public Property DOVE_WORDINFO As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_WORDINFOColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOVE_WORDINFOColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' In this group the label does not follow the property name: BELEGART_VALUE is shown as
        ''' "BELEGART_DESC", and BELEGART_VALUEDB further down as plain "BELEGART". Bindings that
        ''' match by display name therefore see different names than code does.
        ''' </summary>
        <DisplayName("BELEGART_DESC")> Public Property BELEGART_VALUE As String
            Get
                ' Same two-step cast as the DOVE_ properties, here against BELEGART_VALUEColumn.
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Only the BELEGART group has VALUE1 and VALUE2; BEREICH and DOMEART below lack them.
        ''' </summary>
        <DisplayName("BELEGART_VALUE1")> Public Property BELEGART_VALUE1 As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; its label matches the property name.
        ''' </summary>
        <DisplayName("BELEGART_VALUE2")> Public Property BELEGART_VALUE2 As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The property is BELEGART_VALUEDB, but its label is "BELEGART", the group name; code must
        ''' use the property name.
        ''' </summary>
        <DisplayName("BELEGART")> Public Property BELEGART_VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; its label matches the property name.
        ''' </summary>
        <DisplayName("BELEGART_VALUEFIC")> Public Property BELEGART_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("BELEGART_VALUEINFOCONDPARAM")> Public Property BELEGART_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the BELEGART columns; each group ends with its VALUEQMODE property.
        ''' </summary>
        <DisplayName("BELEGART_VALUEQMODE")> Public Property BELEGART_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BELEGART_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same label rule as BELEGART_VALUE: the property is named BEREICH_VALUE but is shown as
        ''' "BEREICH_DESC".
        ''' </summary>
        <DisplayName("BEREICH_DESC")> Public Property BEREICH_VALUE As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as plain "BEREICH", mirroring BELEGART_VALUEDB.
        ''' </summary>
        <DisplayName("BEREICH")> Public Property BEREICH_VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; its label matches the property name.
        ''' </summary>
        <DisplayName("BEREICH_VALUEFIC")> Public Property BEREICH_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("BEREICH_VALUEINFOCONDPARAM")> Public Property BEREICH_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Last BEREICH column, mirroring BELEGART_VALUEQMODE.
        ''' </summary>
        <DisplayName("BEREICH_VALUEQMODE")> Public Property BEREICH_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).BEREICH_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The third group repeats the layout: DOMEART_VALUE is shown as "DOMEART_DESC".
        ''' </summary>
        <DisplayName("DOMEART_DESC")> Public Property DOMEART_VALUE As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as plain "DOMEART"; the property name still carries the VALUEDB suffix.
        ''' </summary>
        <DisplayName("DOMEART")> Public Property DOMEART_VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column; its label matches the property name.
        ''' </summary>
        <DisplayName("DOMEART_VALUEFIC")> Public Property DOMEART_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column following the shared pattern.
        ''' </summary>
        <DisplayName("DOMEART_VALUEINFOCONDPARAM")> Public Property DOMEART_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Final property; like every accessor here, it throws InvalidCastException if _container
        ''' is not a DOVEView or if DOMEART_VALUEQMODEColumn is not a ModelColumn(Of String).
        ''' </summary>
        <DisplayName("DOMEART_VALUEQMODE")> Public Property DOMEART_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(DirectCast(_container, DOVEView).DOMEART_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

#End Region

End Class
End Namespace
