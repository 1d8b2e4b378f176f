' Gives each row of BV_TTYPELView fifty typed string properties, five over the BV_TTYPEL table
' itself and five over each of its nine child tables. Every getter and setter casts _container to
' BV_TTYPELView and passes the matching view column to the base Get or Set, so these properties
' work only for a row view held by a BV_TTYPELView whose CreateColumns has run. The DisplayName
' attributes set the captions that System.ComponentModel consumers such as data binding and
' property grids show. Child VALUE columns are captioned X_DESC and child VALUEDB columns plain X,
' the same names BV_TTYPELRow uses for its properties over those two columns.
Imports PatConstants
Imports ObroFen.Data
Namespace BaseTypes.P6.VNRE

    Partial Public Class BV_TTYPELView

        Partial Public Class BV_TTYPELRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Captioned ID, the column's own name in BV_TTYPELTable, rather than the view column
            ''' name BV_TTYPEL_ID.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")> _
            Public Property BV_TTYPEL_ID As String
                Get
                    ' The CType on _container throws InvalidCastException if this row view belongs
                    ' to anything other than a BV_TTYPELView.
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes through the view column that CreateColumns built over
                    ' BV_TTYPELTable.IDColumn; no key, index or child-row handling takes place in
                    ' this setter.
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' For the parent's own columns the caption drops only the BV_TTYPEL_ prefix, so IDFIC,
            ''' IDQMODE, IDINFOCONDPARAM and IDDB appear under their table names.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDFIC")> _
            Public Property BV_TTYPEL_IDFIC As String
                Get
                    ' Reads through BV_TTYPEL_IDFICColumn, which returns the field CreateColumns
                    ' assigned.
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")> _
            Public Property BV_TTYPEL_IDQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
            Public Property BV_TTYPEL_IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDDB is a plain column of BV_TTYPELTable with no shortcut property in the table row,
            ''' unlike the VALUEDB columns of the children.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDDB")> _
            Public Property BV_TTYPEL_IDDB As String
                Get
                    ' These five parent properties are the only ones in this class whose column
                    ' does not come from a child table.
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).BV_TTYPEL_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Start of the TTYPEL block. The caption TTYPEL_DESC is the name BV_TTYPELRow gives
            ''' its read-only property over this same TTYPEL VALUE column, so both sides show one
            ''' name for one field.
            ''' </summary>
            <System.ComponentModel.DisplayName("TTYPEL_DESC")> _
            Public Property TTYPEL_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUE only; nothing here copies the text into VALUEDB, whereas
                    ' BV_TTYPELRow.TTYPEL copies the other way, from a new VALUEDB into VALUE.
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their full view-column names as
            ''' captions, since BV_TTYPELRow has no shortcut property for them.
            ''' </summary>
            <System.ComponentModel.DisplayName("TTYPEL_VALUEFIC")> _
            Public Property TTYPEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TTYPEL_VALUEQMODE")> _
            Public Property TTYPEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TTYPEL_VALUEINFOCONDPARAM")> _
            Public Property TTYPEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned just TTYPEL, the name of BV_TTYPELRow's property over the TTYPEL child's
            ''' VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("TTYPEL")> _
            Public Property TTYPEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Sets VALUEDB alone. BV_TTYPELRow.TTYPEL would also write VALUE and would
                    ' skip the write when Compare.String finds no change; neither step is in this
                    ' setter. Example: with VALUEDB and VALUE both "A", assigning "B" here does
                    ' not touch VALUE.
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TTYPEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ANLAKTEL block, built in CreateColumns over the table stored in _tables under
            ''' ANLAKTEL; the captions follow the TTYPEL scheme, with ANLAKTEL_DESC on VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("ANLAKTEL_DESC")> _
            Public Property ANLAKTEL_VALUE As String
                Get
                    ' No code here creates a missing ANLAKTEL child; in the table row that happens
                    ' inside ANLAKTEL_Row.
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ANLAKTEL_VALUEFIC, ANLAKTEL_VALUEQMODE and ANLAKTEL_VALUEINFOCONDPARAM cover the
            ''' three child columns that BV_TTYPELRow offers no shortcut for.
            ''' </summary>
            <System.ComponentModel.DisplayName("ANLAKTEL_VALUEFIC")> _
            Public Property ANLAKTEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ANLAKTEL_VALUEQMODE")> _
            Public Property ANLAKTEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ANLAKTEL_VALUEINFOCONDPARAM")> _
            Public Property ANLAKTEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned ANLAKTEL to match BV_TTYPELRow.ANLAKTEL, which returns the same VALUEDB
            ''' column.
            ''' </summary>
            <System.ComponentModel.DisplayName("ANLAKTEL")> _
            Public Property ANLAKTEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' As with TTYPEL, this changes VALUEDB without the comparison and VALUE copy
                    ' that BV_TTYPELRow.ANLAKTEL performs.
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ANLAKTEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' TIDEL block: each property maps to the view column of the same name, which wraps the
            ''' like-named TIDELTable column, for example TIDEL_VALUE over TIDELTable.VALUEColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("TIDEL_DESC")> _
            Public Property TIDEL_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TIDEL_VALUEFIC")> _
            Public Property TIDEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Property, view column and caption all carry the same name, TIDEL_VALUEQMODE, as for
            ''' the other two middle columns of each child.
            ''' </summary>
            <System.ComponentModel.DisplayName("TIDEL_VALUEQMODE")> _
            Public Property TIDEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TIDEL_VALUEINFOCONDPARAM")> _
            Public Property TIDEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption TIDEL, the table row's name for this VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("TIDEL")> _
            Public Property TIDEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).TIDEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' SIDEL block. The view column behind each property is fetched from the container on
            ''' every get and set, not kept in the row view.
            ''' </summary>
            <System.ComponentModel.DisplayName("SIDEL_DESC")> _
            Public Property SIDEL_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes the SIDEL child's VALUE through the view column;
                    ' BV_TTYPELRow.SIDEL_DESC is read-only, so the table row has no matching
                    ' setter for this column.
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIDEL_VALUEFIC")> _
            Public Property SIDEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIDEL_VALUEQMODE")> _
            Public Property SIDEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SIDEL_VALUEINFOCONDPARAM")> _
            Public Property SIDEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption SIDEL; BV_TTYPELRow.SIDEL reads the same VALUEDB column.
            ''' </summary>
            <System.ComponentModel.DisplayName("SIDEL")> _
            Public Property SIDEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Assigning SIDEL_VALUEDB here leaves SIDEL_VALUE as it was.
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).SIDEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ETIDEL block, over the table held in t6 by CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("ETIDEL_DESC")> _
            Public Property ETIDEL_VALUE As String
                Get
                    ' Returns whatever the view column yields for this row; no fallback is applied
                    ' when it is Nothing.
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ETIDEL_VALUEFIC")> _
            Public Property ETIDEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ETIDEL_VALUEQMODE")> _
            Public Property ETIDEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ETIDEL_VALUEINFOCONDPARAM")> _
            Public Property ETIDEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption ETIDEL, matching the table row's ETIDEL property over VALUEDB, while
            ''' ETIDEL_VALUE above carries the ETIDEL_DESC caption.
            ''' </summary>
            <System.ComponentModel.DisplayName("ETIDEL")> _
            Public Property ETIDEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ETIDEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DIDEL block: five string properties over DIDELTable's VALUE columns; DIDEL's PKEY,
            ''' REFPKEY and IDX have no property here.
            ''' </summary>
            <System.ComponentModel.DisplayName("DIDEL_DESC")> _
            Public Property DIDEL_VALUE As String
                Get
                    ' Returns the DIDEL child's VALUE, the same column BV_TTYPELRow.DIDEL_DESC
                    ' reads.
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DIDEL_VALUEFIC")> _
            Public Property DIDEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DIDEL_VALUEQMODE")> _
            Public Property DIDEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DIDEL_VALUEINFOCONDPARAM")> _
            Public Property DIDEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption DIDEL for the VALUEDB column.
            ''' </summary>
            <System.ComponentModel.DisplayName("DIDEL")> _
            Public Property DIDEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).DIDEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IIDEL block with the same caption pattern: IIDEL_DESC on VALUE, IIDEL on VALUEDB and
            ''' full names for the three columns in between.
            ''' </summary>
            <System.ComponentModel.DisplayName("IIDEL_DESC")> _
            Public Property IIDEL_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IIDEL_VALUEFIC")> _
            Public Property IIDEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IIDEL_VALUEQMODE")> _
            Public Property IIDEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IIDEL_VALUEINFOCONDPARAM")> _
            Public Property IIDEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IIDEL")> _
            Public Property IIDEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' The value goes straight to the base Set, with no comparison against the
                    ' stored one.
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).IIDEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RNDEL block, over the table held in t9 by CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("RNDEL_DESC")> _
            Public Property RNDEL_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RNDEL_VALUEFIC")> _
            Public Property RNDEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RNDEL_VALUEQMODE")> _
            Public Property RNDEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RNDEL_VALUEINFOCONDPARAM")> _
            Public Property RNDEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption RNDEL for VALUEDB, the column BV_TTYPELRow.RNDEL returns.
            ''' </summary>
            <System.ComponentModel.DisplayName("RNDEL")> _
            Public Property RNDEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).RNDEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ZDIFFEL block, the last five properties, over the table held in t10.
            ''' </summary>
            <System.ComponentModel.DisplayName("ZDIFFEL_DESC")> _
            Public Property ZDIFFEL_VALUE As String
                Get
                    ' Captioned ZDIFFEL_DESC, mirroring BV_TTYPELRow.ZDIFFEL_DESC over the same
                    ' VALUE column.
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ZDIFFEL_VALUEFIC")> _
            Public Property ZDIFFEL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ZDIFFEL_VALUEQMODE")> _
            Public Property ZDIFFEL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ZDIFFEL_VALUEINFOCONDPARAM")> _
            Public Property ZDIFFEL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last property: caption ZDIFFEL, over the child's VALUEDB, which BV_TTYPELRow.ZDIFFEL
            ''' also reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("ZDIFFEL")> _
            Public Property ZDIFFEL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Like every setter in this class, it writes exactly one column.
                    Me.Set(Of String)(CType(_container, BV_TTYPELView).ZDIFFEL_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
