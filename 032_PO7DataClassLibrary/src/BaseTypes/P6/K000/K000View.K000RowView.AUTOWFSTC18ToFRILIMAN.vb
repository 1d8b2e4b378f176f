' Gives each row of a K000View one typed read/write property per column, for the columns whose
' display names run alphabetically from AUTOWFSTC18 to FRILIMAN. Every getter casts the row's
' _container to K000View, takes the matching column object from it and passes that column to the
' inherited generic [Get]. Every setter does the same but calls [Set] with the new value. The row
' holds no values or column objects of its own in this code, so the container's column properties
' are the shared state that all these accessors depend on. The container must already be a
' K000View before any property is read or written.
Namespace BaseTypes.P6.K000
Partial Public Class K000View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class K000RowView
        Inherits ObroFen.Data.ModelRowView


        ''' <summary>
        ''' The DisplayName attribute gives the name that TypeDescriptor-based consumers such as
        ''' PropertyGrid show in place of the property name. Here it is the property name without
        ''' its five-character K000_ prefix, so K000_AUTOWFSTC18 appears as AUTOWFSTC18. Nothing
        ''' links the attribute to the property name at run time, so a rename must update both.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUTOWFSTC18")>
        Public Property K000_AUTOWFSTC18 As Integer
            Get
                ' CType on the reference in _container throws InvalidCastException when the
                ' container is some other type. When the container is Nothing, CType yields
                ' Nothing and the member access that follows throws NullReferenceException. The
                ' column is found on the container by the property name plus the suffix Column,
                ' and it is looked up again on every call instead of being kept in the row.
                Return [Get](Of Integer)(CType(_container, K000View).K000_AUTOWFSTC18Column)
            End Get
            Set(value As Integer)
                ' The setter must name the same column as the getter above it. If the two drift
                ' apart after an edit, a value written through this property is read back from a
                ' different column. The Integer type argument matches the property's As clause and
                ' the setter parameter.
                [Set](Of Integer)(CType(_container, K000View).K000_AUTOWFSTC18Column, value)
            End Set
        End Property
        ''' <summary>
        ''' The AUTOWFST properties differ only by their suffix, and each block repeats that suffix
        ''' four times: in the attribute, the property name, the getter's column and the setter's
        ''' column. When a block is copied to add a column, all four places must change, or two
        ''' properties end up sharing one column.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUTOWFSTC21")>
        Public Property K000_AUTOWFSTC21 As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_AUTOWFSTC21Column)
            End Get
            Set(value As Integer)
                ' Integer is a value type, so assigning Nothing to this property reaches the
                ' setter as 0, which is what VB converts Nothing to for Integer. [Set] therefore
                ' never receives Nothing through an Integer property.
                [Set](Of Integer)(CType(_container, K000View).K000_AUTOWFSTC21Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("AUTOWFSTDOVE")>
        Public Property K000_AUTOWFSTDOVE As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_AUTOWFSTDOVEColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_AUTOWFSTDOVEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("AUTOWFSTFRST")>
        Public Property K000_AUTOWFSTFRST As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_AUTOWFSTFRSTColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_AUTOWFSTFRSTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' BEZUGSGRID is the first String in this run. Because String is a reference type,
        ''' assigning Nothing here passes Nothing on to [Set](Of String), unlike the Integer and
        ''' Date properties. An empty string and Nothing are therefore distinct inputs, and what the
        ''' column ends up holding for each is decided inside [Set].
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZUGSGRID")>
        Public Property K000_BEZUGSGRID As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_BEZUGSGRIDColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_BEZUGSGRIDColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The type changes from block to block here, as from String back to Integer. The As clause
        ''' and the two type arguments have to be read for each property rather than assumed from
        ''' its neighbours.
        ''' </summary>
        <System.ComponentModel.DisplayName("BRENGL")>
        Public Property K000_BRENGL As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_BRENGLColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_BRENGLColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("C11C12")>
        Public Property K000_C11C12 As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_C11C12Column)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_C11C12Column, value)
            End Set
        End Property
        ''' <summary>
        ''' C11C12FKT shares its stem with the Integer property K000_C11C12 above it, but it is a
        ''' String bound to its own column. Changing the type or column of one leaves the other
        ''' untouched.
        ''' </summary>
        <System.ComponentModel.DisplayName("C11C12FKT")>
        Public Property K000_C11C12FKT As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_C11C12FKTColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_C11C12FKTColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("C12CUOP")>
        Public Property K000_C12CUOP As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_C12CUOPColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_C12CUOPColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VB identifiers may contain letters such as Ä, so K000_DATUMÄN1 and the container's
        ''' K000_DATUMÄN1Column compile as written. The display name keeps the same spelling. The
        ''' file's encoding has to preserve Ä, or the property and the container's column no longer
        ''' match by name.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN1")>
        Public Property K000_DATUMÄN1 As Date
            Get
                Return [Get](Of Date)(CType(_container, K000View).K000_DATUMÄN1Column)
            End Get
            Set(value As Date)
                ' Date is a value type, so assigning Nothing here passes #1/1/0001 12:00:00 AM#,
                ' which is Date.MinValue, to [Set] rather than an empty value. Whether [Set]
                ' treats that as empty is decided there.
                [Set](Of Date)(CType(_container, K000View).K000_DATUMÄN1Column, value)
            End Set
        End Property
        ''' <summary>
        ''' DATUMÄN2 repeats the DATUMÄN1 pattern against its own column. The digit is the only
        ''' difference, so it is the part most easily left unchanged when a block is copied.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN2")>
        Public Property K000_DATUMÄN2 As Date
            Get
                Return [Get](Of Date)(CType(_container, K000View).K000_DATUMÄN2Column)
            End Get
            Set(value As Date)
                [Set](Of Date)(CType(_container, K000View).K000_DATUMÄN2Column, value)
            End Set
        End Property
        ''' <summary>
        ''' DATUMÄN3 follows the same pattern. Getter and setter both use K000_DATUMÄN3Column with
        ''' Date as the type argument.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN3")>
        Public Property K000_DATUMÄN3 As Date
            Get
                Return [Get](Of Date)(CType(_container, K000View).K000_DATUMÄN3Column)
            End Get
            Set(value As Date)
                [Set](Of Date)(CType(_container, K000View).K000_DATUMÄN3Column, value)
            End Set
        End Property
        ''' <summary>
        ''' DATUMZU is the last of the four Date properties in this run. The same
        ''' Nothing-to-Date.MinValue conversion applies on assignment.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMZU")>
        Public Property K000_DATUMZU As Date
            Get
                Return [Get](Of Date)(CType(_container, K000View).K000_DATUMZUColumn)
            End Get
            Set(value As Date)
                [Set](Of Date)(CType(_container, K000View).K000_DATUMZUColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DEBKTOOBL")>
        Public Property K000_DEBKTOOBL As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DEBKTOOBLColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DEBKTOOBLColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The display name again equals the property name with K000_ removed. The property name
        ''' has 28 characters; minus the 5-character prefix, that leaves the 23-character
        ''' DISPLAYRESULTSDAYFILTER.
        ''' </summary>
        <System.ComponentModel.DisplayName("DISPLAYRESULTSDAYFILTER")>
        Public Property K000_DISPLAYRESULTSDAYFILTER As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DISPLAYRESULTSDAYFILTERColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DISPLAYRESULTSDAYFILTERColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOCFILEMITUZ")>
        Public Property K000_DOCFILEMITUZ As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DOCFILEMITUZColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DOCFILEMITUZColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOCNAMECHANGEFILENAME")>
        Public Property K000_DOCNAMECHANGEFILENAME As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DOCNAMECHANGEFILENAMEColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DOCNAMECHANGEFILENAMEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOMEARTGRAF")>
        Public Property K000_DOMEARTGRAF As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_DOMEARTGRAFColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_DOMEARTGRAFColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOVEBSTEXTEMA")>
        Public Property K000_DOVEBSTEXTEMA As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_DOVEBSTEXTEMAColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_DOVEBSTEXTEMAColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOVEKEINSTANDORT")>
        Public Property K000_DOVEKEINSTANDORT As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DOVEKEINSTANDORTColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DOVEKEINSTANDORTColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOVEWFST")>
        Public Property K000_DOVEWFST As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_DOVEWFSTColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_DOVEWFSTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The four DRUTER properties are separate Integer columns. Each getter and setter names
        ''' only its own column, so this code never reads or writes one DRUTER value through
        ''' another.
        ''' </summary>
        <System.ComponentModel.DisplayName("DRUTERDIR")>
        Public Property K000_DRUTERDIR As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DRUTERDIRColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DRUTERDIRColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DRUTERDRU")>
        Public Property K000_DRUTERDRU As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DRUTERDRUColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DRUTERDRUColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DRUTERONL")>
        Public Property K000_DRUTERONL As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DRUTERONLColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DRUTERONLColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DRUTERPRO")>
        Public Property K000_DRUTERPRO As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DRUTERPROColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DRUTERPROColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DT2ADT")>
        Public Property K000_DT2ADT As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DT2ADTColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DT2ADTColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DTABANKKTONRNOPRUEF")>
        Public Property K000_DTABANKKTONRNOPRUEF As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_DTABANKKTONRNOPRUEFColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_DTABANKKTONRNOPRUEFColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' ECMLLPORT is the only Double in this run. Its As clause, its Get type argument and its
        ''' Set type argument are all Double. An Integer assigned to it widens implicitly, and a
        ''' caller that needs an Integer back must convert the Double itself.
        ''' </summary>
        <System.ComponentModel.DisplayName("ECMLLPORT")>
        Public Property K000_ECMLLPORT As Double
            Get
                Return [Get](Of Double)(CType(_container, K000View).K000_ECMLLPORTColumn)
            End Get
            Set(value As Double)
                ' Assigning Nothing here reaches [Set] as 0.0, the value VB converts Nothing to
                ' for Double.
                [Set](Of Double)(CType(_container, K000View).K000_ECMLLPORTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The ECMLL properties after ECMLLPORT are all Strings. Bulk edits to this group must
        ''' leave the port block's Double typing intact, or its getter and setter no longer agree
        ''' with the other two places.
        ''' </summary>
        <System.ComponentModel.DisplayName("ECMLLPROT")>
        Public Property K000_ECMLLPROT As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_ECMLLPROTColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_ECMLLPROTColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ECMLLPSWD")>
        Public Property K000_ECMLLPSWD As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_ECMLLPSWDColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_ECMLLPSWDColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ECMLLSCRI")>
        Public Property K000_ECMLLSCRI As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_ECMLLSCRIColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_ECMLLSCRIColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ECMLLSERV")>
        Public Property K000_ECMLLSERV As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_ECMLLSERVColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_ECMLLSERVColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ECMLLUSER")>
        Public Property K000_ECMLLUSER As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_ECMLLUSERColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_ECMLLUSERColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The digits in EINDKENNZK095 belong to the name as written. They appear unchanged in the
        ''' display name and in the container's column property, which adds only the suffix Column.
        ''' </summary>
        <System.ComponentModel.DisplayName("EINDKENNZK095")>
        Public Property K000_EINDKENNZK095 As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_EINDKENNZK095Column)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_EINDKENNZK095Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EMAILBPP")>
        Public Property K000_EMAILBPP As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_EMAILBPPColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_EMAILBPPColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ERFAKFAM")>
        Public Property K000_ERFAKFAM As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_ERFAKFAMColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_ERFAKFAMColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ERIMITRG")>
        Public Property K000_ERIMITRG As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_ERIMITRGColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_ERIMITRGColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ERLKE")>
        Public Property K000_ERLKE As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_ERLKEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_ERLKEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ERMLIEFERANT")>
        Public Property K000_ERMLIEFERANT As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_ERMLIEFERANTColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_ERMLIEFERANTColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ERMUMSPRO")>
        Public Property K000_ERMUMSPRO As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_ERMUMSPROColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_ERMUMSPROColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' EUSTEUERID is a String, while EUSTEUERIDOBL and EUSTEUERIDOPT below it are Integer. The
        ''' three accessors are independent, and none reads or writes another's column.
        ''' </summary>
        <System.ComponentModel.DisplayName("EUSTEUERID")>
        Public Property K000_EUSTEUERID As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_EUSTEUERIDColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_EUSTEUERIDColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EUSTEUERIDOBL")>
        Public Property K000_EUSTEUERIDOBL As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_EUSTEUERIDOBLColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_EUSTEUERIDOBLColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EUSTEUERIDOPT")>
        Public Property K000_EUSTEUERIDOPT As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_EUSTEUERIDOPTColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_EUSTEUERIDOPTColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EXTDOCNOTOPEN")>
        Public Property K000_EXTDOCNOTOPEN As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_EXTDOCNOTOPENColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_EXTDOCNOTOPENColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EXTDOCREADONLY")>
        Public Property K000_EXTDOCREADONLY As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_EXTDOCREADONLYColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_EXTDOCREADONLYColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FIRANBEA")>
        Public Property K000_FIRANBEA As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FIRANBEAColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FIRANBEAColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FLGSUPSAVEDLG")>
        Public Property K000_FLGSUPSAVEDLG As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FLGSUPSAVEDLGColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FLGSUPSAVEDLGColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' From FOBRAMT through FOBRWVZ every property is a String, so each can pass Nothing
        ''' through to [Set]. The group's order follows the alphabetical order of display names used
        ''' across this file.
        ''' </summary>
        <System.ComponentModel.DisplayName("FOBRAMT")>
        Public Property K000_FOBRAMT As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRAMTColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRAMTColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FOBRANM")>
        Public Property K000_FOBRANM As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRANMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRANMColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FOBRBUC")>
        Public Property K000_FOBRBUC As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRBUCColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRBUCColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FOBRKTX")>
        Public Property K000_FOBRKTX As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRKTXColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRKTXColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FOBRKTXADRS")>
        Public Property K000_FOBRKTXADRS As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRKTXADRSColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRKTXADRSColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FOBRREIN")>
        Public Property K000_FOBRREIN As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRREINColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRREINColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FOBRSRG")>
        Public Property K000_FOBRSRG As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRSRGColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRSRGColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FOBRVTR")>
        Public Property K000_FOBRVTR As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRVTRColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRVTRColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FOBRWVZ")>
        Public Property K000_FOBRWVZ As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FOBRWVZColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FOBRWVZColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FRIANLFRA")>
        Public Property K000_FRIANLFRA As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FRIANLFRAColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FRIANLFRAColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FRIANZVGL")>
        Public Property K000_FRIANZVGL As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FRIANZVGLColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FRIANZVGLColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FRICOPYFIRMA")>
        Public Property K000_FRICOPYFIRMA As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FRICOPYFIRMAColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FRICOPYFIRMAColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FRIENDANZ")>
        Public Property K000_FRIENDANZ As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FRIENDANZColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FRIENDANZColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' FRIERLKEWEI is the one String among the Integer FRI properties. Its As clause, its Get
        ''' type argument and its Set type argument all say String, and all three must change
        ''' together if its type changes.
        ''' </summary>
        <System.ComponentModel.DisplayName("FRIERLKEWEI")>
        Public Property K000_FRIERLKEWEI As String
            Get
                Return [Get](Of String)(CType(_container, K000View).K000_FRIERLKEWEIColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, K000View).K000_FRIERLKEWEIColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FRIERLZUL")>
        Public Property K000_FRIERLZUL As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FRIERLZULColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FRIERLZULColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FRIERMUZANM")>
        Public Property K000_FRIERMUZANM As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FRIERMUZANMColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FRIERMUZANMColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FRIKEINLISTREI")>
        Public Property K000_FRIKEINLISTREI As Integer
            Get
                Return [Get](Of Integer)(CType(_container, K000View).K000_FRIKEINLISTREIColumn)
            End Get
            Set(value As Integer)
                [Set](Of Integer)(CType(_container, K000View).K000_FRIKEINLISTREIColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' FRILIMAN is the last display name in this alphabetical run. A column whose name sorts
        ''' within AUTOWFSTC18 to FRILIMAN fits this file, using the same attribute, getter and
        ''' setter pattern.
        ''' </summary>
        <System.ComponentModel.DisplayName("FRILIMAN")>
        Public Property K000_FRILIMAN As Integer
            Get
                ' As with every getter above, a row whose _container is not a K000View fails here
                ' on first access instead of returning a default value.
                Return [Get](Of Integer)(CType(_container, K000View).K000_FRILIMANColumn)
            End Get
            Set(value As Integer)
                ' The setter writes only K000_FRILIMANColumn, the same column the getter reads.
                ' This keeps the read-after-write pairing that holds for every property in this
                ' run.
                [Set](Of Integer)(CType(_container, K000View).K000_FRILIMANColumn, value)
            End Set
        End Property



    End Class

End Class
End Namespace
