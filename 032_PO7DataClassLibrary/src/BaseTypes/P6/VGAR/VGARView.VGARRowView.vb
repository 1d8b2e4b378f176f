' Exposes one row of a VGARView as typed properties, each a thin pass-through to a column object
' owned by the enclosing view. Every getter and setter casts the row's _container to VGARView,
' picks the matching column property and hands it to the inherited generic [Get] or [Set]. The row
' therefore keeps no values of its own in these accessors, and all storage behaviour comes from
' ModelRowView and the column. Most properties come in five-column groups per field (VALUE,
' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE). BETERM and DENNEVGART add numbered VALUE
' columns, and the VGAR_ properties each map a single column. The DisplayName attributes set the
' labels that TypeDescriptor-based UI such as property grids shows, and these labels do not always
' equal the property name.
Imports PO7DataClassLibrary.P7DataInfos
Imports PO7DataClassLibrary.OrphanManagement
Imports PO7DataClassLibrary.DataBaseModel.P6
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Model
Imports ObroFen.Data.Specialized
Imports StringHlp.StringFunctions
Imports StringHlp.Comparators
Imports StrHlp = StringHlp.StringFunctions
Imports PatConstants.PatConstants
Imports PO7DataClassLibrary.ViewSupport.DefaultContraints
Imports PO7DataClassLibrary.ViewSupport.ColDefaultValueContainers
Imports PO7DataClassLibrary.BaseTypes.Translators.P6
Imports LogInt = PO7DataClassLibrary.LoggingInterfaces
Imports LogIntLib = ETWLogging.LoggingInterfaces

Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class VGARRowView
            Inherits ObroFen.Data.ModelRowView

            ' VGAR_USERÄN1-Property
            <System.ComponentModel.DisplayName("USERÄN1")>
            Public Property VGAR_USERÄN1 As String
                Get
                    ' The container is cast with DirectCast on every call. A row whose _container
                    ' is some other ModelView type fails here with InvalidCastException. A row
                    ' whose _container is Nothing casts to Nothing and then fails with
                    ' NullReferenceException when the column property is read.
                    Return [Get](Of String)(DirectCast(_container, VGARView).VGAR_USERÄN1Column)
                End Get
                Set(value As String)
                    ' The setter names the same column object as the getter, and that pairing is
                    ' what lets a value written here be read back through VGAR_USERÄN1. The
                    ' property adds no checks of its own, so whatever [Set] does with Nothing or
                    ' long strings applies unchanged.
                    [Set](Of String)(DirectCast(_container, VGARView).VGAR_USERÄN1Column, value)
                End Set
            End Property


            ' VGAR_USERÄN2-Property
            <System.ComponentModel.DisplayName("USERÄN2")>
            Public Property VGAR_USERÄN2 As String
                Get
                    ' Only the column differs from USERÄN1. Copying one of these blocks for a new
                    ' column means renaming four things together: the property, the DisplayName,
                    ' the getter's column and the setter's column. Missing one makes reads and
                    ' writes hit different cells.
                    Return [Get](Of String)(DirectCast(_container, VGARView).VGAR_USERÄN2Column)
                End Get
                Set(value As String)
                    ' Writes go straight to VGAR_USERÄN2Column on the container. Nothing here
                    ' updates the neighbouring USERÄN1 or USERÄN3 columns, so each of the three
                    ' can hold an independent value.
                    [Set](Of String)(DirectCast(_container, VGARView).VGAR_USERÄN2Column, value)
                End Set
            End Property


            ' VGAR_USERÄN3-Property
            <System.ComponentModel.DisplayName("USERÄN3")>
            Public Property VGAR_USERÄN3 As String
                Get
                    ' The column is fetched from the view on each read rather than cached in the
                    ' row. A row therefore always reads through whatever VGAR_USERÄN3Column the
                    ' current container returns at that moment.
                    Return [Get](Of String)(DirectCast(_container, VGARView).VGAR_USERÄN3Column)
                End Get
                Set(value As String)
                    ' The value passes through untouched. An empty string and Nothing both reach
                    ' [Set] as given, and whether they end up equal is up to [Set] and the column.
                    [Set](Of String)(DirectCast(_container, VGARView).VGAR_USERÄN3Column, value)
                End Set
            End Property


            ' VGAR_USERZU-Property
            <System.ComponentModel.DisplayName("USERZU")>
            Public Property VGAR_USERZU As String
                Get
                    ' USERZU keeps the same shape as the USERÄN properties: a String read through
                    ' the generic [Get] with the column taken from the cast container.
                    Return [Get](Of String)(DirectCast(_container, VGARView).VGAR_USERZUColumn)
                End Get
                Set(value As String)
                    ' Assigning row.VGAR_USERZU = "X" becomes [Set](Of
                    ' String)(view.VGAR_USERZUColumn, "X"), where view is the row's container cast
                    ' to VGARView.
                    [Set](Of String)(DirectCast(_container, VGARView).VGAR_USERZUColumn, value)
                End Set
            End Property


            ' VGAR_UZPRÄFIX-Property
            <System.ComponentModel.DisplayName("UZPRÄFIX")>
            Public Property VGAR_UZPRÄFIX As String
                Get
                    ' UZPRÄFIX and UZSUFFIX are separate properties bound to separate columns.
                    ' Reading one never combines it with the other here; any joining of prefix and
                    ' suffix would have to happen in the caller.
                    Return [Get](Of String)(DirectCast(_container, VGARView).VGAR_UZPRÄFIXColumn)
                End Get
                Set(value As String)
                    ' The setter writes only to VGAR_UZPRÄFIXColumn. Neighbouring suffix columns
                    ' stay as they were.
                    [Set](Of String)(DirectCast(_container, VGARView).VGAR_UZPRÄFIXColumn, value)
                End Set
            End Property


            ' VGAR_UZSUFFIX-Property
            <System.ComponentModel.DisplayName("UZSUFFIX")>
            Public Property VGAR_UZSUFFIX As String
                Get
                    ' The column is reached through the same per-call DirectCast as every other
                    ' property here, so the cast rules noted for VGAR_USERÄN1 apply.
                    Return [Get](Of String)(DirectCast(_container, VGARView).VGAR_UZSUFFIXColumn)
                End Get
                Set(value As String)
                    ' Writing this property leaves VGAR_UZSUFFIXLD untouched, although both names
                    ' share the UZSUFFIX stem.
                    [Set](Of String)(DirectCast(_container, VGARView).VGAR_UZSUFFIXColumn, value)
                End Set
            End Property


            ' VGAR_UZSUFFIXLD-Property
            <System.ComponentModel.DisplayName("UZSUFFIXLD")>
            Public Property VGAR_UZSUFFIXLD As String
                Get
                    ' UZSUFFIXLD has its own column, VGAR_UZSUFFIXLDColumn. It is not derived from
                    ' UZSUFFIX in this accessor, and reading it returns whatever that column holds
                    ' for this row.
                    Return [Get](Of String)(DirectCast(_container, VGARView).VGAR_UZSUFFIXLDColumn)
                End Get
                Set(value As String)
                    ' Each setter touches exactly one column. Keeping UZSUFFIX and UZSUFFIXLD
                    ' consistent, if they must be, is left to callers of these two properties.
                    [Set](Of String)(DirectCast(_container, VGARView).VGAR_UZSUFFIXLDColumn, value)
                End Set
            End Property


            ' VGAR_VERPROBUNGAJ-Property
            <System.ComponentModel.DisplayName("VERPROBUNGAJ")>
            Public Property VGAR_VERPROBUNGAJ As Integer
                Get
                    ' This is the only property in this file typed Integer; all the others use
                    ' String. The type argument passed to [Get] must stay Integer to match the
                    ' property type, so changing the column's type means changing the property,
                    ' the getter and the setter together.
                    Return [Get](Of Integer)(DirectCast(_container, VGARView).VGAR_VERPROBUNGAJColumn)
                End Get
                Set(value As Integer)
                    ' Integer is a value type, so this setter can never pass Nothing. In Visual
                    ' Basic, row.VGAR_VERPROBUNGAJ = Nothing assigns 0, so the call becomes
                    ' [Set](Of Integer)(view.VGAR_VERPROBUNGAJColumn, 0).
                    [Set](Of Integer)(DirectCast(_container, VGARView).VGAR_VERPROBUNGAJColumn, value)
                End Set
            End Property


            ' AKTSTBLATT_DESC-Property
            <System.ComponentModel.DisplayName("AKTSTBLATT_DESC")>
            Public Property AKTSTBLATT_VALUE As String
                Get
                    ' The AKTSTBLATT group has five properties, and each is bound to its own
                    ' column. The property named AKTSTBLATT_VALUE carries the label
                    ' AKTSTBLATT_DESC, while AKTSTBLATT_VALUEDB below carries the bare label
                    ' AKTSTBLATT. UI and code therefore see different names for the same member.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writing AKTSTBLATT_VALUE updates only AKTSTBLATT_VALUEColumn. No accessor in
                    ' this group copies a value into another member of the group.
                    [Set](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEColumn, value)
                End Set
            End Property


            ' AKTSTBLATT-Property
            <System.ComponentModel.DisplayName("AKTSTBLATT")>
            Public Property AKTSTBLATT_VALUEDB As String
                Get
                    ' AKTSTBLATT_VALUEDB is the member shown in property grids under the plain
                    ' field label AKTSTBLATT. A lookup by display name therefore finds this
                    ' property, not AKTSTBLATT_VALUE.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' This writes only the VALUEDB column. Writing it leaves AKTSTBLATT_VALUE and
                    ' the FIC, INFOCONDPARAM and QMODE columns as they were.
                    [Set](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEDBColumn, value)
                End Set
            End Property


            ' AKTSTBLATT-Property
            <System.ComponentModel.DisplayName("AKTSTBLATT_VALUEFIC")>
            Public Property AKTSTBLATT_VALUEFIC As String
                Get
                    ' For the FIC, INFOCONDPARAM and QMODE members of each group, the DisplayName
                    ' equals the property name, so these three are labelled exactly as they are
                    ' named in code.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEFICColumn, value)
                End Set
            End Property


            ' AKTSTBLATT-Property
            <System.ComponentModel.DisplayName("AKTSTBLATT_VALUEINFOCONDPARAM")>
            Public Property AKTSTBLATT_VALUEINFOCONDPARAM As String
                Get
                    ' Like every String property here, the getter returns whatever [Get](Of
                    ' String) yields for AKTSTBLATT_VALUEINFOCONDPARAMColumn, with no trimming or
                    ' conversion in between.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' AKTSTBLATT-Property
            <System.ComponentModel.DisplayName("AKTSTBLATT_VALUEQMODE")>
            Public Property AKTSTBLATT_VALUEQMODE As String
                Get
                    ' QMODE closes the five-column AKTSTBLATT group. Every group below repeats the
                    ' same order and the same label rules: VALUE, VALUEDB, VALUEFIC,
                    ' VALUEINFOCONDPARAM, VALUEQMODE.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' Writes go to AKTSTBLATT_VALUEQMODEColumn alone.
                    [Set](Of String)(DirectCast(_container, VGARView).AKTSTBLATT_VALUEQMODEColumn, value)
                End Set
            End Property


            ' AKTYGRU_DESC-Property
            <System.ComponentModel.DisplayName("AKTYGRU_DESC")>
            Public Property AKTYGRU_VALUE As String
                Get
                    ' AKTYGRU follows the AKTSTBLATT layout: AKTYGRU_VALUE is labelled
                    ' AKTYGRU_DESC, and AKTYGRU_VALUEDB is labelled AKTYGRU. Reading
                    ' row.AKTYGRU_VALUE casts the container and passes view.AKTYGRU_VALUEColumn to
                    ' [Get](Of String).
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEColumn, value)
                End Set
            End Property


            ' AKTYGRU-Property
            <System.ComponentModel.DisplayName("AKTYGRU")>
            Public Property AKTYGRU_VALUEDB As String
                Get
                    ' The DB member of the group carries the unsuffixed label AKTYGRU in UI bound
                    ' through DisplayName.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEDBColumn, value)
                End Set
            End Property


            ' AKTYGRU-Property
            <System.ComponentModel.DisplayName("AKTYGRU_VALUEFIC")>
            Public Property AKTYGRU_VALUEFIC As String
                Get
                    ' The FIC column is read independently of VALUE and VALUEDB. These accessors
                    ' do not derive one from another.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEFICColumn, value)
                End Set
            End Property


            ' AKTYGRU-Property
            <System.ComponentModel.DisplayName("AKTYGRU_VALUEINFOCONDPARAM")>
            Public Property AKTYGRU_VALUEINFOCONDPARAM As String
                Get
                    ' The INFOCONDPARAM column of AKTYGRU is read and written as a plain string
                    ' like the rest of the group.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' AKTYGRU-Property
            <System.ComponentModel.DisplayName("AKTYGRU_VALUEQMODE")>
            Public Property AKTYGRU_VALUEQMODE As String
                Get
                    ' Reading row.AKTYGRU_VALUEQMODE resolves to [Get](Of
                    ' String)(view.AKTYGRU_VALUEQMODEColumn) for this row.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AKTYGRU_VALUEQMODEColumn, value)
                End Set
            End Property


            ' ANSCHLPRG_DESC-Property
            <System.ComponentModel.DisplayName("ANSCHLPRG_DESC")>
            Public Property ANSCHLPRG_VALUE As String
                Get
                    ' ANSCHLPRG repeats the group layout: the _VALUE member is labelled
                    ' ANSCHLPRG_DESC. Code that binds by display name must use that label rather
                    ' than the property name.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEColumn, value)
                End Set
            End Property


            ' ANSCHLPRG-Property
            <System.ComponentModel.DisplayName("ANSCHLPRG")>
            Public Property ANSCHLPRG_VALUEDB As String
                Get
                    ' ANSCHLPRG_VALUEDB carries the bare label ANSCHLPRG, following the same
                    ' convention as the groups above.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Only ANSCHLPRG_VALUEDBColumn changes on this write.
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEDBColumn, value)
                End Set
            End Property


            ' ANSCHLPRG-Property
            <System.ComponentModel.DisplayName("ANSCHLPRG_VALUEFIC")>
            Public Property ANSCHLPRG_VALUEFIC As String
                Get
                    ' The FIC member is reached through the same cast and generic read as its
                    ' siblings, so a container of the wrong type fails here just as for
                    ' VGAR_USERÄN1.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEFICColumn, value)
                End Set
            End Property


            ' ANSCHLPRG-Property
            <System.ComponentModel.DisplayName("ANSCHLPRG_VALUEINFOCONDPARAM")>
            Public Property ANSCHLPRG_VALUEINFOCONDPARAM As String
                Get
                    ' The INFOCONDPARAM getter returns the column's value as a String,
                    ' unconverted.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' ANSCHLPRG-Property
            <System.ComponentModel.DisplayName("ANSCHLPRG_VALUEQMODE")>
            Public Property ANSCHLPRG_VALUEQMODE As String
                Get
                    ' This getter is bound to ANSCHLPRG_VALUEQMODEColumn and to no other column.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLPRG_VALUEQMODEColumn, value)
                End Set
            End Property


            ' ANSCHLUAKT_DESC-Property
            <System.ComponentModel.DisplayName("ANSCHLUAKT_DESC")>
            Public Property ANSCHLUAKT_VALUE As String
                Get
                    ' ANSCHLUAKT has the same five-column shape: VALUE is labelled ANSCHLUAKT_DESC
                    ' and VALUEDB is labelled ANSCHLUAKT. Each of the five accessors touches only
                    ' its own column.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEColumn, value)
                End Set
            End Property


            ' ANSCHLUAKT-Property
            <System.ComponentModel.DisplayName("ANSCHLUAKT")>
            Public Property ANSCHLUAKT_VALUEDB As String
                Get
                    ' The DB member is the one carrying the plain ANSCHLUAKT label.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEDBColumn, value)
                End Set
            End Property


            ' ANSCHLUAKT-Property
            <System.ComponentModel.DisplayName("ANSCHLUAKT_VALUEFIC")>
            Public Property ANSCHLUAKT_VALUEFIC As String
                Get
                    ' The ANSCHLUAKT FIC column is read as a plain String.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEFICColumn, value)
                End Set
            End Property


            ' ANSCHLUAKT-Property
            <System.ComponentModel.DisplayName("ANSCHLUAKT_VALUEINFOCONDPARAM")>
            Public Property ANSCHLUAKT_VALUEINFOCONDPARAM As String
                Get
                    ' Read and write both name ANSCHLUAKT_VALUEINFOCONDPARAMColumn, so a round
                    ' trip stays on one column.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' ANSCHLUAKT-Property
            <System.ComponentModel.DisplayName("ANSCHLUAKT_VALUEQMODE")>
            Public Property ANSCHLUAKT_VALUEQMODE As String
                Get
                    ' QMODE for ANSCHLUAKT is read through the cast container like every other
                    ' member of the group.
                    Return [Get](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).ANSCHLUAKT_VALUEQMODEColumn, value)
                End Set
            End Property


            ' AUSLFAKT_DESC-Property
            <System.ComponentModel.DisplayName("AUSLFAKT_DESC")>
            Public Property AUSLFAKT_VALUE As String
                Get
                    ' AUSLFAKT continues the pattern: AUSLFAKT_VALUE is labelled AUSLFAKT_DESC.
                    ' Even though the field is a factor by name, it is typed String here, so no
                    ' numeric parsing happens in this accessor.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEColumn, value)
                End Set
            End Property


            ' AUSLFAKT-Property
            <System.ComponentModel.DisplayName("AUSLFAKT")>
            Public Property AUSLFAKT_VALUEDB As String
                Get
                    ' AUSLFAKT_VALUEDB is also a String property; any numeric meaning has to be
                    ' handled by callers.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Setting "1,5" and "1.5" passes two different strings to [Set]. This accessor
                    ' does not normalise them.
                    [Set](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEDBColumn, value)
                End Set
            End Property


            ' AUSLFAKT-Property
            <System.ComponentModel.DisplayName("AUSLFAKT_VALUEFIC")>
            Public Property AUSLFAKT_VALUEFIC As String
                Get
                    ' The AUSLFAKT FIC column is read as a plain String.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEFICColumn, value)
                End Set
            End Property


            ' AUSLFAKT-Property
            <System.ComponentModel.DisplayName("AUSLFAKT_VALUEINFOCONDPARAM")>
            Public Property AUSLFAKT_VALUEINFOCONDPARAM As String
                Get
                    ' The INFOCONDPARAM column of AUSLFAKT is read and written as a plain String,
                    ' like the INFOCONDPARAM members of the other groups.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' AUSLFAKT-Property
            <System.ComponentModel.DisplayName("AUSLFAKT_VALUEQMODE")>
            Public Property AUSLFAKT_VALUEQMODE As String
                Get
                    ' The QMODE column of AUSLFAKT is read through the same per-call cast as every
                    ' property here.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSLFAKT_VALUEQMODEColumn, value)
                End Set
            End Property


            ' AUSWGR_DESC-Property
            <System.ComponentModel.DisplayName("AUSWGR_DESC")>
            Public Property AUSWGR_VALUE As String
                Get
                    ' AUSWGR uses the same five-column layout, with AUSWGR_VALUE labelled
                    ' AUSWGR_DESC.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEColumn, value)
                End Set
            End Property


            ' AUSWGR-Property
            <System.ComponentModel.DisplayName("AUSWGR")>
            Public Property AUSWGR_VALUEDB As String
                Get
                    ' AUSWGR_VALUEDB carries the plain AUSWGR label.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEDBColumn, value)
                End Set
            End Property


            ' AUSWGR-Property
            <System.ComponentModel.DisplayName("AUSWGR_VALUEFIC")>
            Public Property AUSWGR_VALUEFIC As String
                Get
                    ' The FIC member is read independently of VALUEDB.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEFICColumn, value)
                End Set
            End Property


            ' AUSWGR-Property
            <System.ComponentModel.DisplayName("AUSWGR_VALUEINFOCONDPARAM")>
            Public Property AUSWGR_VALUEINFOCONDPARAM As String
                Get
                    ' The INFOCONDPARAM member of AUSWGR follows the same pattern as the other
                    ' groups.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' AUSWGR-Property
            <System.ComponentModel.DisplayName("AUSWGR_VALUEQMODE")>
            Public Property AUSWGR_VALUEQMODE As String
                Get
                    ' This getter reads only AUSWGR_VALUEQMODEColumn.
                    Return [Get](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).AUSWGR_VALUEQMODEColumn, value)
                End Set
            End Property


            ' BETERM_DESC-Property
            <System.ComponentModel.DisplayName("BETERM_DESC")>
            Public Property BETERM_VALUE As String
                Get
                    ' BETERM extends the group with four numbered String columns, BETERM_VALUE1 to
                    ' BETERM_VALUE4, declared between VALUE and VALUEDB. BETERM_VALUE is still
                    ' labelled BETERM_DESC.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUEColumn, value)
                End Set
            End Property


            ' BETERM_VALUE1-Property
            <System.ComponentModel.DisplayName("BETERM_VALUE1")>
            Public Property BETERM_VALUE1 As String
                Get
                    ' BETERM_VALUE1 is labelled with its own property name and has its own column.
                    ' It is not computed from BETERM_VALUE here.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUE1Column)
                End Get
                Set(value As String)
                    ' Writing BETERM_VALUE1 leaves BETERM_VALUE and the other numbered columns
                    ' unchanged.
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUE1Column, value)
                End Set
            End Property


            ' BETERM_VALUE2-Property
            <System.ComponentModel.DisplayName("BETERM_VALUE2")>
            Public Property BETERM_VALUE2 As String
                Get
                    ' Reading row.BETERM_VALUE2 passes view.BETERM_VALUE2Column to [Get](Of
                    ' String); only the column differs from VALUE1.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUE2Column, value)
                End Set
            End Property


            ' BETERM_VALUE3-Property
            <System.ComponentModel.DisplayName("BETERM_VALUE3")>
            Public Property BETERM_VALUE3 As String
                Get
                    ' BETERM_VALUE3 follows VALUE1 and VALUE2: a separate column read as a String.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUE3Column, value)
                End Set
            End Property


            ' BETERM_VALUE4-Property
            <System.ComponentModel.DisplayName("BETERM_VALUE4")>
            Public Property BETERM_VALUE4 As String
                Get
                    ' BETERM_VALUE4 is the last numbered column of the BETERM group.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUE4Column)
                End Get
                Set(value As String)
                    ' This write is limited to BETERM_VALUE4Column.
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUE4Column, value)
                End Set
            End Property


            ' BETERM-Property
            <System.ComponentModel.DisplayName("BETERM")>
            Public Property BETERM_VALUEDB As String
                Get
                    ' After the numbered columns, BETERM resumes the standard group layout: the DB
                    ' member carries the bare BETERM label.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUEDBColumn, value)
                End Set
            End Property


            ' BETERM-Property
            <System.ComponentModel.DisplayName("BETERM_VALUEFIC")>
            Public Property BETERM_VALUEFIC As String
                Get
                    ' The FIC column of BETERM is read as a plain String.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUEFICColumn, value)
                End Set
            End Property


            ' BETERM-Property
            <System.ComponentModel.DisplayName("BETERM_VALUEINFOCONDPARAM")>
            Public Property BETERM_VALUEINFOCONDPARAM As String
                Get
                    ' The INFOCONDPARAM member of BETERM follows the group convention.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' BETERM-Property
            <System.ComponentModel.DisplayName("BETERM_VALUEQMODE")>
            Public Property BETERM_VALUEQMODE As String
                Get
                    ' QMODE closes the BETERM group.
                    Return [Get](Of String)(DirectCast(_container, VGARView).BETERM_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).BETERM_VALUEQMODEColumn, value)
                End Set
            End Property


            ' DATEVKOSTST_DESC-Property
            <System.ComponentModel.DisplayName("DATEVKOSTST_DESC")>
            Public Property DATEVKOSTST_VALUE As String
                Get
                    ' DATEVKOSTST uses the five-column layout, with DATEVKOSTST_VALUE labelled
                    ' DATEVKOSTST_DESC.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEColumn, value)
                End Set
            End Property


            ' DATEVKOSTST-Property
            <System.ComponentModel.DisplayName("DATEVKOSTST")>
            Public Property DATEVKOSTST_VALUEDB As String
                Get
                    ' The DB member carries the plain DATEVKOSTST label.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEDBColumn, value)
                End Set
            End Property


            ' DATEVKOSTST-Property
            <System.ComponentModel.DisplayName("DATEVKOSTST_VALUEFIC")>
            Public Property DATEVKOSTST_VALUEFIC As String
                Get
                    ' The FIC column is read with no conversion.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEFICColumn, value)
                End Set
            End Property


            ' DATEVKOSTST-Property
            <System.ComponentModel.DisplayName("DATEVKOSTST_VALUEINFOCONDPARAM")>
            Public Property DATEVKOSTST_VALUEINFOCONDPARAM As String
                Get
                    ' The INFOCONDPARAM getter reads only its own column.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' DATEVKOSTST-Property
            <System.ComponentModel.DisplayName("DATEVKOSTST_VALUEQMODE")>
            Public Property DATEVKOSTST_VALUEQMODE As String
                Get
                    ' The QMODE column of DATEVKOSTST is read as a plain String.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DATEVKOSTST_VALUEQMODEColumn, value)
                End Set
            End Property


            ' DENNEVGART_DESC-Property
            <System.ComponentModel.DisplayName("DENNEVGART_DESC")>
            Public Property DENNEVGART_VALUE As String
                Get
                    ' DENNEVGART adds three numbered columns, VALUE1 to VALUE3, one fewer than
                    ' BETERM. DENNEVGART_VALUE is still labelled DENNEVGART_DESC.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEColumn, value)
                End Set
            End Property


            ' DENNEVGART_VALUE1-Property
            <System.ComponentModel.DisplayName("DENNEVGART_VALUE1")>
            Public Property DENNEVGART_VALUE1 As String
                Get
                    ' DENNEVGART_VALUE1 reads its own column, independent of DENNEVGART_VALUE.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUE1Column, value)
                End Set
            End Property


            ' DENNEVGART_VALUE2-Property
            <System.ComponentModel.DisplayName("DENNEVGART_VALUE2")>
            Public Property DENNEVGART_VALUE2 As String
                Get
                    ' DENNEVGART_VALUE2 is a separate String column under its own label.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUE2Column, value)
                End Set
            End Property


            ' DENNEVGART_VALUE3-Property
            <System.ComponentModel.DisplayName("DENNEVGART_VALUE3")>
            Public Property DENNEVGART_VALUE3 As String
                Get
                    ' DENNEVGART_VALUE3 is the last numbered member; after it the group returns to
                    ' the DB, FIC, INFOCONDPARAM and QMODE columns.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUE3Column, value)
                End Set
            End Property


            ' DENNEVGART-Property
            <System.ComponentModel.DisplayName("DENNEVGART")>
            Public Property DENNEVGART_VALUEDB As String
                Get
                    ' The DB member carries the plain DENNEVGART label.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEDBColumn, value)
                End Set
            End Property


            ' DENNEVGART-Property
            <System.ComponentModel.DisplayName("DENNEVGART_VALUEFIC")>
            Public Property DENNEVGART_VALUEFIC As String
                Get
                    ' The FIC column of DENNEVGART is read as a plain String.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEFICColumn, value)
                End Set
            End Property


            ' DENNEVGART-Property
            <System.ComponentModel.DisplayName("DENNEVGART_VALUEINFOCONDPARAM")>
            Public Property DENNEVGART_VALUEINFOCONDPARAM As String
                Get
                    ' The INFOCONDPARAM member of DENNEVGART follows the group convention.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ' DENNEVGART-Property
            <System.ComponentModel.DisplayName("DENNEVGART_VALUEQMODE")>
            Public Property DENNEVGART_VALUEQMODE As String
                Get
                    ' This getter reads only DENNEVGART_VALUEQMODEColumn.
                    Return [Get](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VGARView).DENNEVGART_VALUEQMODEColumn, value)
                End Set
            End Property


            ' FOBR_DESC-Property
            <System.ComponentModel.DisplayName("FOBR_DESC")>
            Public Property FOBR_VALUE As String
                Get
                    ' In this class only FOBR_VALUE is declared for FOBR, labelled FOBR_DESC like
                    ' the other _VALUE members. It is read through the same cast container.
                    Return [Get](Of String)(DirectCast(_container, VGARView).FOBR_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writing FOBR_VALUE updates only FOBR_VALUEColumn on the container.
                    [Set](Of String)(DirectCast(_container, VGARView).FOBR_VALUEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
