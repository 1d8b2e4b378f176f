' Defines a data view over XDOC data that holds 92 typed column handles and can be built two ways:
' over a whole table, or as a child view under a parent row. Building from an XDOCDocument wraps
' the document in a new XDOCTable and then runs the table constructor, so both top-level paths
' reach the base ModelView with the same "XDOC" name and a table. The two child constructors
' instead hand a parent row and a ModelRelation to the base. The column fields are only declared
' here, and none of these constructors assigns them. With Option Strict On, every narrowing
' conversion between these column types and plain values must be written out explicitly.
Option Explicit On
Option Infer Off
Option Strict On


Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.XDOC

#Region "View and ListView"

   Partial Public Class XDOCView
      Inherits ObroFen.Data.Specialized.ModelView

#Region "Member Variables - Columns"

      ''' <summary>
      ''' The first 15 fields share the XDOC_ prefix, and both type arguments of each ModelColumn
      ''' are the same type: String for most, Date for three columns and Short for two.
      ''' </summary>
      Protected _XDOC_ALTIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _XDOC_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _XDOC_CONTAINERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      ''' <summary>
      ''' One of three Date columns, with DSDATE and STATEDATE; under Option Strict, a String cannot
      ''' be assigned to a value of this column without an explicit conversion.
      ''' </summary>
      Protected _XDOC_DOCDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Protected _XDOC_DSCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _XDOC_DSDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Protected _XDOC_FORMLETTERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _XDOC_ORIGINALFILENAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      ''' <summary>
      ''' One of two Short columns, with SHOWFILENAMETYPE; an Integer needs an explicit conversion
      ''' such as CShort, and a value outside -32768 to 32767 raises an overflow when converted.
      ''' </summary>
      Protected _XDOC_PATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
      Protected _XDOC_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _XDOC_RESOURCENAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _XDOC_SHOWFILENAMETEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _XDOC_SHOWFILENAMETYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
      Protected _XDOC_SPRSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _XDOC_STATEDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      ''' <summary>
      ''' Every field from here on is a String column, grouped by prefix; ten groups hold exactly
      ''' the five suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, and three
      ''' groups hold more.
      ''' </summary>
      Protected _CATEGORY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _CATEGORY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _CATEGORY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _CATEGORY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _CATEGORY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      ''' <summary>
      ''' DATASOURCE adds numbered columns VALUE1 through VALUE5 between VALUE and VALUEDB, so it
      ''' has ten fields instead of five.
      ''' </summary>
      Protected _DATASOURCE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DATASOURCE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DOCTYPE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DOCTYPE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DOCTYPE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DOCTYPE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _DOCTYPE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAN_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAN_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAN_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAN_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAN_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _LAND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      ''' <summary>
      ''' ORIGIN follows the same layout as DATASOURCE, with ten fields including VALUE1 through
      ''' VALUE5.
      ''' </summary>
      Protected _ORIGIN_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _ORIGIN_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PASSAGES_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PASSAGES_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PASSAGES_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PASSAGES_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PASSAGES_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      ''' <summary>
      ''' PATTERNPKEY has only VALUE1 and VALUE2, for seven fields in all, so code that walks the
      ''' numbered suffixes cannot assume five for every group.
      ''' </summary>
      Protected _PATTERNPKEY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PATTERNPKEY_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PATTERNPKEY_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PATTERNPKEY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PATTERNPKEY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PATTERNPKEY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _PATTERNPKEY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      ''' <summary>
      ''' S564PKEY returns to the plain five-suffix layout, as do all remaining groups through
      ''' STORAGE.
      ''' </summary>
      Protected _S564PKEY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _S564PKEY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _S564PKEY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _S564PKEY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _S564PKEY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _SCOPE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _SCOPE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _SCOPE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _SCOPE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _SCOPE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATEUSER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATEUSER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATEUSER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATEUSER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STATEUSER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STORAGE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STORAGE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STORAGE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STORAGE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Protected _STORAGE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

      ''' <summary>
      ''' Builds a top-level view from a document by wrapping it in a fresh XDOCTable; each call
      ''' creates a new table, so two views built from the same document never share one table
      ''' instance.
      ''' </summary>
      Public Sub New(document As XDOCDocument)
         ' MyClass.New chains to the table overload of this class, so any setup placed there also
         ' runs for document-based views, exactly once.
         MyClass.New(New XDOCView.XDOCTable(document))
      End Sub

      ''' <summary>
      ''' Top-level view over an existing table; use this overload when several views should sit on
      ''' one table rather than each getting its own.
      ''' </summary>
      Public Sub New(mt As XDOCView.XDOCTable)
         ' The literal "XDOC" is passed to the base in all three base calls; changing it here
         ' without changing the child constructors would make the paths pass different values to
         ' ModelView.
         MyBase.New("XDOC", mt)

      End Sub

      ''' <summary>
      ''' Child view under a parent XDOCRowView; the parent row and the relation go to ModelView
      ''' unchanged, so which rows this view covers is decided by the base and the relation, not
      ''' here.
      ''' </summary>
      Public Sub New(parentRow As XDOCView.XDOCRowView, relation As ModelRelation)
         MyBase.New("XDOC", parentRow, relation)

      End Sub

      ''' <summary>
      ''' Same as the row-view overload, but for a plain XDOCTable.XDOCRow; overload resolution
      ''' picks between them by the parent's static type, and passing a bare Nothing as the parent
      ''' would be ambiguous between the two.
      ''' </summary>
      Public Sub New(parentRow As XDOCView.XDOCTable.XDOCRow, relation As ModelRelation)
         MyBase.New("XDOC", parentRow, relation)

      End Sub

   End Class

#End Region

End Namespace
