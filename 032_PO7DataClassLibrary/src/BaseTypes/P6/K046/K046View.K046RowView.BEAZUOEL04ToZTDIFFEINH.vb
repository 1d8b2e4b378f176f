' Exposes one row of a K046View as 45 string properties, grouped into nine families (BEAZUOEL04 to
' ZTDIFFEINH, in alphabetical order) of five suffixes each: _VALUE, _VALUEDB, _VALUEFIC,
' _VALUEINFOCONDPARAM and _VALUEQMODE. No property keeps a value of its own. Each getter and
' setter casts the row's _container to K046View, picks the matching column object from it, and
' passes that column to the inherited [Get] or [Set]. The row must therefore be attached to a
' K046View before any property is used. The DisplayName attributes supply the captions that
' TypeDescriptor-based tools show.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K046

    Partial Public Class K046View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class K046RowView : Inherits ModelRowView

            ''' <summary>
            ''' Primary key BEAZUOEL04_VALUE
            ''' </summary>		
            <DisplayName("BEAZUOEL04_DESC")>
            Public Property BEAZUOEL04_VALUE As String
                Get
                    ' A read takes three steps. CType turns _container into K046View, the view's
                    ' BEAZUOEL04_VALUEColumn property yields the column object, and the inherited
                    ' [Get] returns the value stored for that column. CType on a reference type
                    ' throws InvalidCastException when _container holds some other type. When
                    ' _container is Nothing, CType gives Nothing, and reading the column property
                    ' then raises NullReferenceException before [Get] is ever called.
                    Return [Get](CType(Me._container, K046View).BEAZUOEL04_VALUEColumn)
                End Get
                Set(value As String)
                    ' A write mirrors the read: the same cast and the same column, then [Set] with
                    ' the incoming string. Nothing, an empty string or a repeated value is passed
                    ' on unchanged, because this setter does no checking of its own. Any
                    ' validation, conversion or change notification is left to [Set].
                    [Set](CType(Me._container, K046View).BEAZUOEL04_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key BEAZUOEL04_VALUEDB
            ''' </summary>		
            <DisplayName("BEAZUOEL04")>
            Public Property BEAZUOEL04_VALUEDB As String
                Get
                    ' The caption here is the bare family name, while BEAZUOEL04_VALUE above shows
                    ' "BEAZUOEL04_DESC", and the other three suffixes show their own property
                    ' names. In a grid, the column headed "BEAZUOEL04" is therefore this _VALUEDB
                    ' property, not _VALUE. Binding by property name is unaffected, since
                    ' DisplayNameAttribute only changes the caption reported through
                    ' TypeDescriptor.
                    Return [Get](CType(Me._container, K046View).BEAZUOEL04_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' _VALUE and _VALUEDB are backed by two distinct columns on the view. Setting
                    ' one here leaves the other untouched, so code that expects the two to agree
                    ' has to write both.
                    [Set](CType(Me._container, K046View).BEAZUOEL04_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key BEAZUOEL04_VALUEFIC
            ''' </summary>		
            <DisplayName("BEAZUOEL04_VALUEFIC")>
            Public Property BEAZUOEL04_VALUEFIC As String
                Get
                    ' Every accessor in this class names its column once in the getter and again
                    ' in the setter. Both must refer to the same K046View member, or a read would
                    ' return a different column from the one just written.
                    Return [Get](CType(Me._container, K046View).BEAZUOEL04_VALUEFICColumn)
                End Get
                Set(value As String)
                    ' The searchable _VALUEFIC value has its own column, so writing it does not
                    ' change _VALUE or _VALUEDB of the same family.
                    [Set](CType(Me._container, K046View).BEAZUOEL04_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter BEAZUOEL04_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("BEAZUOEL04_VALUEINFOCONDPARAM")>
            Public Property BEAZUOEL04_VALUEINFOCONDPARAM As String
                Get
                    ' The container is fetched and cast on each access rather than kept in the
                    ' row. The accessor therefore always works against whatever _container holds
                    ' at that moment.
                    Return [Get](CType(Me._container, K046View).BEAZUOEL04_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' The condition-parameter text is stored exactly as given. This accessor
                    ' neither parses it nor checks it against the other BEAZUOEL04 columns.
                    [Set](CType(Me._container, K046View).BEAZUOEL04_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode BEAZUOEL04_VALUEQMODE
            ''' </summary>		
            <DisplayName("BEAZUOEL04_VALUEQMODE")>
            Public Property BEAZUOEL04_VALUEQMODE As String
                Get
                    ' Worked trace: reading row.BEAZUOEL04_VALUEQMODE casts _container to
                    ' K046View, takes its BEAZUOEL04_VALUEQMODEColumn and returns [Get] of that
                    ' column. Assigning row.BEAZUOEL04_VALUEQMODE = "x" takes the same column and
                    ' calls [Set] with it and "x".
                    Return [Get](CType(Me._container, K046View).BEAZUOEL04_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).BEAZUOEL04_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary key FRINST_VALUE
            ''' </summary>		
            <DisplayName("FRINST_DESC")>
            Public Property FRINST_VALUE As String
                Get
                    ' FRINST repeats the five-suffix layout of BEAZUOEL04 exactly. A new family
                    ' needs five properties here and five matching members on K046View named after
                    ' the family plus each suffix and "Column". The build fails if such a member
                    ' does not exist, because each accessor refers to it by name.
                    Return [Get](CType(Me._container, K046View).FRINST_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).FRINST_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key FRINST_VALUEDB
            ''' </summary>		
            <DisplayName("FRINST")>
            Public Property FRINST_VALUEDB As String
                Get
                    ' The caption "FRINST" again marks the _VALUEDB member, while the FRINST_VALUE
                    ' property above is shown as "FRINST_DESC".
                    Return [Get](CType(Me._container, K046View).FRINST_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).FRINST_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key FRINST_VALUEFIC
            ''' </summary>		
            <DisplayName("FRINST_VALUEFIC")>
            Public Property FRINST_VALUEFIC As String
                Get
                    ' Every property is typed String, so callers read and supply text for all five
                    ' suffixes. This getter yields whatever [Get] returns for the FRINST_VALUEFIC
                    ' column.
                    Return [Get](CType(Me._container, K046View).FRINST_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).FRINST_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter FRINST_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("FRINST_VALUEINFOCONDPARAM")>
            Public Property FRINST_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(Me._container, K046View).FRINST_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' The setter forwards to [Set] at once, so whatever [Set] does for this column
                    ' happens during the assignment itself.
                    [Set](CType(Me._container, K046View).FRINST_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode FRINST_VALUEQMODE
            ''' </summary>		
            <DisplayName("FRINST_VALUEQMODE")>
            Public Property FRINST_VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, K046View).FRINST_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' The last FRINST member uses the same cast-then-column path; only the column
                    ' name differs from the four accessors above it.
                    [Set](CType(Me._container, K046View).FRINST_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary key KATEG_VALUE
            ''' </summary>		
            <DisplayName("KATEG_DESC")>
            Public Property KATEG_VALUE As String
                Get
                    ' KATEG follows the same pattern. The families are declared in alphabetical
                    ' order, so a new family can be placed by name without disturbing the existing
                    ' ones.
                    Return [Get](CType(Me._container, K046View).KATEG_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).KATEG_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key KATEG_VALUEDB
            ''' </summary>		
            <DisplayName("KATEG")>
            Public Property KATEG_VALUEDB As String
                Get
                    ' The caption "KATEG" belongs to KATEG_VALUEDB, and "KATEG_DESC" belongs to
                    ' KATEG_VALUE. Keep this pairing when adding a family, so captions stay
                    ' consistent across the view.
                    Return [Get](CType(Me._container, K046View).KATEG_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).KATEG_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key KATEG_VALUEFIC
            ''' </summary>		
            <DisplayName("KATEG_VALUEFIC")>
            Public Property KATEG_VALUEFIC As String
                Get
                    ' Each read returns the current content of the KATEG_VALUEFIC column. No value
                    ' is cached in the row between calls.
                    Return [Get](CType(Me._container, K046View).KATEG_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).KATEG_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter KATEG_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("KATEG_VALUEINFOCONDPARAM")>
            Public Property KATEG_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(Me._container, K046View).KATEG_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).KATEG_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode KATEG_VALUEQMODE
            ''' </summary>		
            <DisplayName("KATEG_VALUEQMODE")>
            Public Property KATEG_VALUEQMODE As String
                Get
                    ' Like the other _VALUEQMODE members, this one reads its own column and has no
                    ' link to the mode members of other families.
                    Return [Get](CType(Me._container, K046View).KATEG_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).KATEG_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary key NAMIZID1_VALUE
            ''' </summary>		
            <DisplayName("NAMIZID1_DESC")>
            Public Property NAMIZID1_VALUE As String
                Get
                    ' The three NAMIZID families differ only by the digit in their names, and each
                    ' has its own five columns on K046View. A copy-and-paste edit that left
                    ' NAMIZID1 inside a NAMIZID2 accessor would still compile and would silently
                    ' read or write the wrong column.
                    Return [Get](CType(Me._container, K046View).NAMIZID1_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID1_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key NAMIZID1_VALUEDB
            ''' </summary>		
            <DisplayName("NAMIZID1")>
            Public Property NAMIZID1_VALUEDB As String
                Get
                    ' The caption "NAMIZID1" marks this _VALUEDB member; NAMIZID1_VALUE above is
                    ' shown as "NAMIZID1_DESC".
                    Return [Get](CType(Me._container, K046View).NAMIZID1_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID1_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key NAMIZID1_VALUEFIC
            ''' </summary>		
            <DisplayName("NAMIZID1_VALUEFIC")>
            Public Property NAMIZID1_VALUEFIC As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID1_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID1_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter NAMIZID1_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("NAMIZID1_VALUEINFOCONDPARAM")>
            Public Property NAMIZID1_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID1_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' If _container is not a K046View, this setter throws on the cast before [Set]
                    ' runs, so the column is left unchanged.
                    [Set](CType(Me._container, K046View).NAMIZID1_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode NAMIZID1_VALUEQMODE
            ''' </summary>		
            <DisplayName("NAMIZID1_VALUEQMODE")>
            Public Property NAMIZID1_VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID1_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID1_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary key NAMIZID2_VALUE
            ''' </summary>		
            <DisplayName("NAMIZID2_DESC")>
            Public Property NAMIZID2_VALUE As String
                Get
                    ' The second NAMIZID family has the same five suffixes. Check that both the
                    ' getter and the setter here name a NAMIZID2 column, not a NAMIZID1 one.
                    Return [Get](CType(Me._container, K046View).NAMIZID2_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID2_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key NAMIZID2_VALUEDB
            ''' </summary>		
            <DisplayName("NAMIZID2")>
            Public Property NAMIZID2_VALUEDB As String
                Get
                    ' The caption "NAMIZID2" is given to the DB member, matching the bare-name
                    ' convention of every other family.
                    Return [Get](CType(Me._container, K046View).NAMIZID2_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID2_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key NAMIZID2_VALUEFIC
            ''' </summary>		
            <DisplayName("NAMIZID2_VALUEFIC")>
            Public Property NAMIZID2_VALUEFIC As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID2_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID2_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter NAMIZID2_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("NAMIZID2_VALUEINFOCONDPARAM")>
            Public Property NAMIZID2_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID2_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' Worked trace: row.NAMIZID2_VALUEINFOCONDPARAM = Nothing reaches [Set] as the
                    ' NAMIZID2_VALUEINFOCONDPARAMColumn plus Nothing. What is then stored is
                    ' decided by [Set], not by this accessor.
                    [Set](CType(Me._container, K046View).NAMIZID2_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode NAMIZID2_VALUEQMODE
            ''' </summary>		
            <DisplayName("NAMIZID2_VALUEQMODE")>
            Public Property NAMIZID2_VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID2_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID2_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary key NAMIZID3_VALUE
            ''' </summary>		
            <DisplayName("NAMIZID3_DESC")>
            Public Property NAMIZID3_VALUE As String
                Get
                    ' Third NAMIZID family. The digit in the property name, the caption and both
                    ' column references must all read 3.
                    Return [Get](CType(Me._container, K046View).NAMIZID3_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID3_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key NAMIZID3_VALUEDB
            ''' </summary>		
            <DisplayName("NAMIZID3")>
            Public Property NAMIZID3_VALUEDB As String
                Get
                    ' The caption "NAMIZID3" marks NAMIZID3_VALUEDB, and "NAMIZID3_DESC" marks
                    ' NAMIZID3_VALUE.
                    Return [Get](CType(Me._container, K046View).NAMIZID3_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID3_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key NAMIZID3_VALUEFIC
            ''' </summary>		
            <DisplayName("NAMIZID3_VALUEFIC")>
            Public Property NAMIZID3_VALUEFIC As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID3_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID3_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter NAMIZID3_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("NAMIZID3_VALUEINFOCONDPARAM")>
            Public Property NAMIZID3_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID3_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).NAMIZID3_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode NAMIZID3_VALUEQMODE
            ''' </summary>		
            <DisplayName("NAMIZID3_VALUEQMODE")>
            Public Property NAMIZID3_VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, K046View).NAMIZID3_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' This is the last accessor of the NAMIZID group; TXID starts the next family
                    ' with the same layout.
                    [Set](CType(Me._container, K046View).NAMIZID3_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary key TXID_VALUE
            ''' </summary>		
            <DisplayName("TXID_DESC")>
            Public Property TXID_VALUE As String
                Get
                    ' TXID uses the same five suffixes. Its _VALUE property is captioned
                    ' "TXID_DESC", not "TXID_VALUE", so search by property name, not by caption,
                    ' when tracing grid columns back to code.
                    Return [Get](CType(Me._container, K046View).TXID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).TXID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key TXID_VALUEDB
            ''' </summary>		
            <DisplayName("TXID")>
            Public Property TXID_VALUEDB As String
                Get
                    ' The caption "TXID" marks the _VALUEDB member, following the same rule as the
                    ' other families.
                    Return [Get](CType(Me._container, K046View).TXID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).TXID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key TXID_VALUEFIC
            ''' </summary>		
            <DisplayName("TXID_VALUEFIC")>
            Public Property TXID_VALUEFIC As String
                Get
                    Return [Get](CType(Me._container, K046View).TXID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).TXID_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter TXID_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("TXID_VALUEINFOCONDPARAM")>
            Public Property TXID_VALUEINFOCONDPARAM As String
                Get
                    ' Reading any member works the same way, so the first failure caused by a bad
                    ' container shows up on whichever property is touched first.
                    Return [Get](CType(Me._container, K046View).TXID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).TXID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode TXID_VALUEQMODE
            ''' </summary>		
            <DisplayName("TXID_VALUEQMODE")>
            Public Property TXID_VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, K046View).TXID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).TXID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary key WOFLID_VALUE
            ''' </summary>		
            <DisplayName("WOFLID_DESC")>
            Public Property WOFLID_VALUE As String
                Get
                    ' WOFLID is another five-member family with the same cast-column-delegate
                    ' path. Only the column names differ.
                    Return [Get](CType(Me._container, K046View).WOFLID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).WOFLID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key WOFLID_VALUEDB
            ''' </summary>		
            <DisplayName("WOFLID")>
            Public Property WOFLID_VALUEDB As String
                Get
                    ' The caption "WOFLID" is given to the DB member; WOFLID_VALUE is shown as
                    ' "WOFLID_DESC".
                    Return [Get](CType(Me._container, K046View).WOFLID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).WOFLID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key WOFLID_VALUEFIC
            ''' </summary>		
            <DisplayName("WOFLID_VALUEFIC")>
            Public Property WOFLID_VALUEFIC As String
                Get
                    Return [Get](CType(Me._container, K046View).WOFLID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).WOFLID_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter WOFLID_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("WOFLID_VALUEINFOCONDPARAM")>
            Public Property WOFLID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(Me._container, K046View).WOFLID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' The string is forwarded to [Set] unchanged; length, format and allowed
                    ' values are not checked here.
                    [Set](CType(Me._container, K046View).WOFLID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode WOFLID_VALUEQMODE
            ''' </summary>		
            <DisplayName("WOFLID_VALUEQMODE")>
            Public Property WOFLID_VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, K046View).WOFLID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).WOFLID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary key ZTDIFFEINH_VALUE
            ''' </summary>		
            <DisplayName("ZTDIFFEINH_DESC")>
            Public Property ZTDIFFEINH_VALUE As String
                Get
                    ' ZTDIFFEINH is the last family alphabetically, and its five members close the
                    ' class. New families named after it belong below this group.
                    Return [Get](CType(Me._container, K046View).ZTDIFFEINH_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).ZTDIFFEINH_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary DB key ZTDIFFEINH_VALUEDB
            ''' </summary>		
            <DisplayName("ZTDIFFEINH")>
            Public Property ZTDIFFEINH_VALUEDB As String
                Get
                    ' The caption "ZTDIFFEINH" marks ZTDIFFEINH_VALUEDB, completing the pattern in
                    ' which every family's bare name captions its DB member.
                    Return [Get](CType(Me._container, K046View).ZTDIFFEINH_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).ZTDIFFEINH_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary searchable FIC key ZTDIFFEINH_VALUEFIC
            ''' </summary>		
            <DisplayName("ZTDIFFEINH_VALUEFIC")>
            Public Property ZTDIFFEINH_VALUEFIC As String
                Get
                    Return [Get](CType(Me._container, K046View).ZTDIFFEINH_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).ZTDIFFEINH_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary info condition parameter ZTDIFFEINH_VALUEINFOCONDPARAM
            ''' </summary>		
            <DisplayName("ZTDIFFEINH_VALUEINFOCONDPARAM")>
            Public Property ZTDIFFEINH_VALUEINFOCONDPARAM As String
                Get
                    ' The getter reads the ZTDIFFEINH_VALUEINFOCONDPARAM column directly, with no
                    ' fallback to the _VALUE or _VALUEDB members of this family.
                    Return [Get](CType(Me._container, K046View).ZTDIFFEINH_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, K046View).ZTDIFFEINH_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Primary queries mode ZTDIFFEINH_VALUEQMODE
            ''' </summary>		
            <DisplayName("ZTDIFFEINH_VALUEQMODE")>
            Public Property ZTDIFFEINH_VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, K046View).ZTDIFFEINH_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' This is the final setter in the class. Like the other 44 properties, it
                    ' calls [Set] on one column of the K046View that owns the row and returns
                    ' nothing.
                    [Set](CType(Me._container, K046View).ZTDIFFEINH_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
