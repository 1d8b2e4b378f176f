' Gives every row of a P5RENNETOView typed read and write properties, one for each column the view
' exposes: a single Date column and a long run of String columns. No property here stores a value.
' Each one finds its column object on the row's current container at the moment of access and
' passes it to the inherited ModelRowView Get or Set, which does the storage. Most String columns
' are grouped by a shared prefix, and a group such as ABRCD has properties ending in _VALUE,
' _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE. Option Strict On makes the compiler
' reject implicit narrowing and late binding, so each Get result must already convert to its
' property's type without narrowing.
Option Strict On
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Namespace BaseTypes.PW.RENNETO

    Partial Public Class P5RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5RENNETORowView
            Inherits ModelRowView

            ''' <summary>
            ''' Every property here reads and writes through the same chain. It casts the row's
            ''' _container to P5RENNETOView, casts that view's column to ModelColumn(Of T) for the
            ''' property's type, then calls the ModelRowView Get or Set. Both casts are DirectCast,
            ''' so they convert nothing. A container that is not a P5RENNETOView, or a column object
            ''' that is not a ModelColumn(Of T) of the matching type, throws InvalidCastException on
            ''' first access. A row whose _container is Nothing gets through the cast and then
            ''' throws NullReferenceException on the column lookup.
            ''' </summary>
            <System.ComponentModel.DisplayName("ZHLVERANLDT")>
            Public Property P5RENNETO_ZHLVERANLDT As Date
                Get
                    ' The container and column are looked up again on every read, not cached. A
                    ' row moved to another P5RENNETOView is served from that view's column on the
                    ' next access. A read costs two type checks.
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).P5RENNETO_ZHLVERANLDTColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    ' The nested casts are the first argument, so they are evaluated before Me.Set
                    ' is entered. If either cast throws, Set never runs and the row keeps its old
                    ' value. Date is a value type, so a caller assigning Nothing to this property
                    ' delivers the default Date, 1/1/0001 00:00:00, to Set rather than a null. The
                    ' Kind of the Date is passed through as is, with no time-zone conversion in
                    ' this accessor.
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).P5RENNETO_ZHLVERANLDTColumn, ModelColumn(Of Date)), value)
                End Set
            End Property
            ''' <summary>
            ''' The display name and the property name differ here. A property grid or other
            ''' TypeDescriptor-driven consumer labels ABRCD_VALUE as "ABRCD_DESC", while the bare
            ''' "ABRCD" label belongs to ABRCD_VALUEDB below. Code that picks a property by its
            ''' display name therefore lands on a different member than code that picks it by its
            ''' declared name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCD_DESC")>
            Public Property ABRCD_VALUE As String
                Get
                    ' Whatever Get yields, Nothing included, is returned unchanged. This layer
                    ' does no trimming, defaulting or conversion of the string.
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The value is forwarded to Set exactly as given, so Nothing or an empty
                    ' string reaches Set untouched. Any length or content rule has to come from
                    ' Set or from the column, because none is applied here.
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' In every group that has both members, X_VALUE is shown as X_DESC and X_VALUEDB is
            ''' shown as the bare prefix X. Relabelling one group alone breaks that symmetry in any
            ''' grid that lists several groups side by side.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCD")>
            Public Property ABRCD_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' A write to ABRCD_VALUEDB goes only through ABRCD_VALUEDBColumn. Nothing in
                    ' this accessor updates ABRCD_VALUE along with it.
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' From _VALUEFIC onward in each group, the display name equals the property name.
            ''' Renaming the property without also editing the attribute would split the grid label
            ''' from the member name again.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCD_VALUEFIC")>
            Public Property ABRCD_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The _VALUEINFOCONDPARAM and _VALUEQMODE members of a group go through different view
            ''' properties, and this layer does not link them. Any dependency between them would
            ''' have to live in the view or in Set.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCD_VALUEINFOCONDPARAM")>
            Public Property ABRCD_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Because the column is looked up again on every access, reading all five ABRCD
            ''' properties once for one row performs ten DirectCast checks and five container
            ''' dereferences. Over 200 rows that is 2,000 casts for this group alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCD_VALUEQMODE")>
            Public Property ABRCD_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ABRCD_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' ADRS repeats the ABRCD layout member for member and differs only in the view
            ''' properties it names. Each accessor names its column property directly, so adding a
            ''' group means adding matching column properties on P5RENNETOView. A name the view
            ''' lacks fails to compile.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRS_DESC")>
            Public Property ADRS_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRS")>
            Public Property ADRS_VALUEDB As String
                Get
                    ' DirectCast accepts a column whose runtime class derives from ModelColumn(Of
                    ' String), since it checks identity or inheritance only. A user-defined
                    ' conversion operator on the column class is never applied here, unlike with
                    ' CType.
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRS_VALUEFIC")>
            Public Property ADRS_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The accessors take no lock. When two threads write the same row at once,
                    ' which value wins depends entirely on Set and on the column.
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRS_VALUEINFOCONDPARAM")>
            Public Property ADRS_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRS_VALUEQMODE")>
            Public Property ADRS_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).ADRS_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' BEAID has one more member than the ABRCD layout: BEAID_VALUE1, declared after
            ''' BEAID_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEAID_DESC")>
            Public Property BEAID_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The empty parentheses after BEAID_VALUE1 have no effect in VB. The declaration is
            ''' the same parameterless property as one written without them.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEAID_VALUE1")>
            Public Property BEAID_VALUE1() As String
                Get
                    ' BEAID_VALUE1 reads through BEAID_VALUE1Column, not BEAID_VALUEColumn.
                    ' Editing one of the two properties therefore goes through a different view
                    ' property than the other.
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEAID")>
            Public Property BEAID_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Reflection by declared name, such as Type.GetProperty("BEAID_VALUEFIC"), ignores the
            ''' DisplayName attribute. Only descriptor-based consumers read it.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEAID_VALUEFIC")>
            Public Property BEAID_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEAID_VALUEINFOCONDPARAM")>
            Public Property BEAID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEAID_VALUEQMODE")>
            Public Property BEAID_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEAID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' BEZDATSEG has five properties, so reading each of them once per row calls Get five
            ''' times with two casts apiece. For 100 rows that is 500 Get calls and 1,000 casts in
            ''' this group.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZDATSEG_DESC")>
            Public Property BEZDATSEG_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEZDATSEG")>
            Public Property BEZDATSEG_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEZDATSEG_VALUEFIC")>
            Public Property BEZDATSEG_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEZDATSEG_VALUEINFOCONDPARAM")>
            Public Property BEZDATSEG_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEZDATSEG_VALUEQMODE")>
            Public Property BEZDATSEG_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BEZDATSEG_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' BUTYP follows the same five-member layout. Its display names come out as BUTYP_DESC,
            ''' BUTYP, BUTYP_VALUEFIC, BUTYP_VALUEINFOCONDPARAM and BUTYP_VALUEQMODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BUTYP_DESC")>
            Public Property BUTYP_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BUTYP")>
            Public Property BUTYP_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The parameter is As String, so the calling file's Option Strict setting
                    ' governs implicit conversion. Where Option Strict is Off, BUTYP_VALUEDB = 5
                    ' arrives here as the string "5". Where it is On, the same line does not
                    ' compile.
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BUTYP_VALUEFIC")>
            Public Property BUTYP_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BUTYP_VALUEINFOCONDPARAM")>
            Public Property BUTYP_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BUTYP_VALUEQMODE")>
            Public Property BUTYP_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).BUTYP_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' None of these accessors raises a property-change event or calls a notification
            ''' method itself. Any change notification has to come from the inherited Set.
            ''' </summary>
            <System.ComponentModel.DisplayName("FOERDERAKTE_DESC")>
            Public Property FOERDERAKTE_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FOERDERAKTE")>
            Public Property FOERDERAKTE_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FOERDERAKTE_VALUEFIC")>
            Public Property FOERDERAKTE_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FOERDERAKTE_VALUEINFOCONDPARAM")>
            Public Property FOERDERAKTE_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FOERDERAKTE_VALUEQMODE")>
            Public Property FOERDERAKTE_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).FOERDERAKTE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' A grid that builds its columns from property descriptors headers this group as
            ''' GEBONR_DESC, GEBONR, GEBONR_VALUEFIC, GEBONR_VALUEINFOCONDPARAM and
            ''' GEBONR_VALUEQMODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("GEBONR_DESC")>
            Public Property GEBONR_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GEBONR")>
            Public Property GEBONR_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GEBONR_VALUEFIC")>
            Public Property GEBONR_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GEBONR_VALUEINFOCONDPARAM")>
            Public Property GEBONR_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GEBONR_VALUEQMODE")>
            Public Property GEBONR_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).GEBONR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' A string-based binding to this property must use the declared name
            ''' "KOSTENSTELLE_VALUE". The display name "KOSTENSTELLE_DESC" is not a property name
            ''' and will not resolve as a data member.
            ''' </summary>
            <System.ComponentModel.DisplayName("KOSTENSTELLE_DESC")>
            Public Property KOSTENSTELLE_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KOSTENSTELLE")>
            Public Property KOSTENSTELLE_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KOSTENSTELLE_VALUEFIC")>
            Public Property KOSTENSTELLE_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KOSTENSTELLE_VALUEINFOCONDPARAM")>
            Public Property KOSTENSTELLE_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KOSTENSTELLE_VALUEQMODE")>
            Public Property KOSTENSTELLE_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).KOSTENSTELLE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The four RT_AKTE_ properties stand alone rather than in a _VALUE group. Each one's
            ''' display name equals its property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("RT_AKTE_ANMNR")>
            Public Property RT_AKTE_ANMNR As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).RT_AKTE_ANMNRColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).RT_AKTE_ANMNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RT_AKTE_LANDSL")>
            Public Property RT_AKTE_LANDSL As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).RT_AKTE_LANDSLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).RT_AKTE_LANDSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RT_AKTE_STATUSTX")>
            Public Property RT_AKTE_STATUSTX As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).RT_AKTE_STATUSTXColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).RT_AKTE_STATUSTXColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RT_AKTE_VGART")>
            Public Property RT_AKTE_VGART As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).RT_AKTE_VGARTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).RT_AKTE_VGARTColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ_DESC")>
            Public Property UZ_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The Get and Set of one property must name the same view column. Both
                    ' UZ_VALUEColumn and UZ_VALUEDBColumn are cast to ModelColumn(Of String), so
                    ' the compiler cannot catch a swap between them. After such a swap, a written
                    ' value would read back from a different column.
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ")>
            Public Property UZ_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ_VALUEFIC")>
            Public Property UZ_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ_VALUEINFOCONDPARAM")>
            Public Property UZ_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UZ_VALUEQMODE")>
            Public Property UZ_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).UZ_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' WBELASTENUID and WBELASTETUID differ by one letter. Each accessor must name its own
            ''' group's column property, and the compiler accepts either name inside the other
            ''' group's accessors.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTENUID_DESC")>
            Public Property WBELASTENUID_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' As with BEAID, this group adds a _VALUE1 member whose display name equals its
            ''' property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTENUID_VALUE1")>
            Public Property WBELASTENUID_VALUE1() As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTENUID")>
            Public Property WBELASTENUID_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTENUID_VALUEFIC")>
            Public Property WBELASTENUID_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTENUID_VALUEINFOCONDPARAM")>
            Public Property WBELASTENUID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WBELASTENUID_VALUEQMODE")>
            Public Property WBELASTENUID_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTENUID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' WBELASTETUID_VALUE follows the same label mapping as the other groups and is shown
            ''' as WBELASTETUID_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTETUID_DESC")>
            Public Property WBELASTETUID_VALUE As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTETUID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTETUID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' WBELASTETUID_VALUE1 reads and writes through WBELASTETUID_VALUE1Column, separate
            ''' from WBELASTETUID_VALUEColumn above.
            ''' </summary>
            <System.ComponentModel.DisplayName("WBELASTETUID_VALUE1")>
            Public Property WBELASTETUID_VALUE1() As String
                Get
                    Return Me.Get(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTETUID_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The value is passed ByVal, and String is immutable, so nothing the caller
                    ' does to its own variable afterwards changes the text handed to Set.
                    Me.Set(DirectCast(DirectCast(Me._container, P5RENNETOView).WBELASTETUID_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property
        End Class
    End Class
End Namespace
