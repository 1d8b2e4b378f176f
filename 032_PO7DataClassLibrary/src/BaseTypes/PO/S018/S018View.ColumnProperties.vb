Namespace BaseTypes.PO.S018

Partial Public Class S018View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The view types this flag as Boolean, but the table stores ISATTRIBUTE as Integer. The second
    ''' type argument matches the table's Int32 storage. ONLYONCE, PROTECT, USEUNITMAX, USEUNITMIN
    ''' and WITHREFERENCE follow the same pattern.
    ''' </summary>
    Public ReadOnly Property S018_ISATTRIBUTEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)
        Get
            ' The getter only returns the field's current content: it creates nothing, checks
            ' nothing and converts nothing. Callers therefore see whatever object the field holds
            ' at the moment of the read.
            Return _S018_ISATTRIBUTEColumn
        End Get
    End Property

    ''' <summary>
    ''' MUSTSETDATE stays Int32 on both sides, as do NULLVALUEALLOWED, PATTERN, UNITDECIMAL,
    ''' WITHCOLORSCALE and WITHDATE. Callers see the stored integer here, not a Boolean.
    ''' </summary>
    Public ReadOnly Property S018_MUSTSETDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            ' Because both type arguments are Int32, a caller testing this value compares it as a
            ' number, for example value <> 0, rather than reading True or False.
            Return _S018_MUSTSETDATEColumn
        End Get
    End Property

    ''' <summary>
    ''' The typing matches MUSTSETDATE, so no Boolean conversion is declared between the caller and
    ''' the stored integer for this column.
    ''' </summary>
    Public ReadOnly Property S018_NULLVALUEALLOWEDColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _S018_NULLVALUEALLOWEDColumn
        End Get
    End Property

    ''' <summary>
    ''' This uses the same Boolean-over-Int32 pairing as ISATTRIBUTE. Changing either type argument
    ''' changes the type that every caller of this property receives.
    ''' </summary>
    Public ReadOnly Property S018_ONLYONCEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)
        Get
            Return _S018_ONLYONCEColumn
        End Get
    End Property

    ''' <summary>
    ''' PATTERN is exposed as a plain Int32, and nothing in the declaration limits its range. A
    ''' caller should not assume it holds only 0 or 1.
    ''' </summary>
    Public ReadOnly Property S018_PATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _S018_PATTERNColumn
        End Get
    End Property

    ''' <summary>
    ''' PKEY is the String key column. Every child table is related to it through its own REFPKEY
    ''' column.
    ''' </summary>
    Public ReadOnly Property S018_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Keys come back as String with no numeric conversion, so equality and ordering of
            ' PKEY values follow string rules. For example, "10" sorts before "9".
            Return _S018_PKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' PROTECT keeps the Boolean view over Int32 storage, the same pairing as ISATTRIBUTE.
    ''' </summary>
    Public ReadOnly Property S018_PROTECTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)
        Get
            Return _S018_PROTECTColumn
        End Get
    End Property

    Public ReadOnly Property S018_TOOLTIPTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Tooltip text passes through as String on both sides, so no conversion step is
            ' declared between view and storage.
            Return _S018_TOOLTIPTEXTColumn
        End Get
    End Property

    ''' <summary>
    ''' UNITDECIMAL is an Int32 column, typed apart from the Decimal UNITMIN and UNITMAX columns
    ''' declared next.
    ''' </summary>
    Public ReadOnly Property S018_UNITDECIMALColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _S018_UNITDECIMALColumn
        End Get
    End Property

    ''' <summary>
    ''' UNITMIN and UNITMAX are Decimal on both sides, matching their table columns, which default
    ''' to 0D.
    ''' </summary>
    Public ReadOnly Property S018_UNITMAXColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Get
            ' With Decimal on both type arguments, the declaration puts no type change, and so no
            ' rounding from one, between the view and storage for this bound.
            Return _S018_UNITMAXColumn
        End Get
    End Property

    Public ReadOnly Property S018_UNITMINColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Get
            ' UNITMIN mirrors UNITMAX in type, so code that handles both bounds can treat them
            ' along one Decimal path.
            Return _S018_UNITMINColumn
        End Get
    End Property

    ''' <summary>
    ''' The Boolean USEUNITMAX flag is a separate column from the Decimal UNITMAX value. This
    ''' property exposes only the flag, not the bound itself.
    ''' </summary>
    Public ReadOnly Property S018_USEUNITMAXColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)
        Get
            Return _S018_USEUNITMAXColumn
        End Get
    End Property

    ''' <summary>
    ''' This has the same pairing as USEUNITMAX, a Boolean view over Int32 storage, and is kept
    ''' apart from the UNITMIN Decimal column.
    ''' </summary>
    Public ReadOnly Property S018_USEUNITMINColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)
        Get
            Return _S018_USEUNITMINColumn
        End Get
    End Property

    ''' <summary>
    ''' Unlike the grouped QMODE columns further down, this one carries the S018_ prefix, so it
    ''' belongs to the main column set and not to a prefixed group.
    ''' </summary>
    Public ReadOnly Property S018_VARFIELDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _S018_VARFIELDQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' WITHCOLORSCALE reads as Int32. WITHREFERENCE, declared below, is turned into a Boolean by
    ''' the view instead.
    ''' </summary>
    Public ReadOnly Property S018_WITHCOLORSCALEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _S018_WITHCOLORSCALEColumn
        End Get
    End Property

    Public ReadOnly Property S018_WITHDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            ' WITHDATE and MUSTSETDATE share the Int32-over-Int32 typing, so both hand back the
            ' stored integer unchanged.
            Return _S018_WITHDATEColumn
        End Get
    End Property

    Public ReadOnly Property S018_WITHREFERENCEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int32)
        Get
            ' This is the last of the six Boolean-over-Int32 columns. Like the other five, its
            ' storage type stays Int32.
            Return _S018_WITHREFERENCEColumn
        End Get
    End Property

    ''' <summary>
    ''' The CURRENCYID_, INSTEADOFNULL_, UNITID_, VARFIELDCONTEXT_ and VZDFID_ groups share their
    ''' prefixes with child tables that the table relates to its PKEY. Each group has VALUE,
    ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, all as String.
    ''' </summary>
    Public ReadOnly Property CURRENCYID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' VALUE opens the CURRENCYID_ group. VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
            ' VALUEQMODE follow with the same String typing.
            Return _CURRENCYID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CURRENCYID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _CURRENCYID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property CURRENCYID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _CURRENCYID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CURRENCYID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _CURRENCYID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CURRENCYID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _CURRENCYID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' INSTEADOFNULL_ repeats the CURRENCYID_ pattern member for member. Each group is written out
    ''' as separate properties, so a member added to one group has no counterpart in the others
    ''' unless it is added by hand.
    ''' </summary>
    Public ReadOnly Property INSTEADOFNULL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INSTEADOFNULL_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property INSTEADOFNULL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INSTEADOFNULL_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property INSTEADOFNULL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INSTEADOFNULL_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property INSTEADOFNULL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INSTEADOFNULL_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property INSTEADOFNULL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INSTEADOFNULL_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The UNITID_ columns start here and consist of the same five String members as the two groups
    ''' above.
    ''' </summary>
    Public ReadOnly Property UNITID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UNITID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property UNITID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UNITID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property UNITID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UNITID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property UNITID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UNITID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property UNITID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UNITID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VARFIELDCONTEXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' VARFIELDCONTEXT_VALUE is the base member of its group. VALUE1 and VALUE2 follow it
            ' before VALUEDB, giving this group seven String columns.
            Return _VARFIELDCONTEXT_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' VARFIELDCONTEXT adds numbered VALUE1 and VALUE2 columns beyond the common set.
    ''' </summary>
    Public ReadOnly Property VARFIELDCONTEXT_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VARFIELDCONTEXT_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property VARFIELDCONTEXT_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' VARFIELDCONTEXT stops at VALUE2, so unlike VZDFID it has no VALUE3 member.
            Return _VARFIELDCONTEXT_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property VARFIELDCONTEXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VARFIELDCONTEXT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property VARFIELDCONTEXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VARFIELDCONTEXT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VARFIELDCONTEXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VARFIELDCONTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VARFIELDCONTEXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VARFIELDCONTEXT_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VZDFID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' VZDFID_ is the final group and the widest, with eight String columns: VALUE, VALUE1
            ' to VALUE3, and the four common suffixes.
            Return _VZDFID_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' VZDFID adds numbered columns up to VALUE3 beyond the common set.
    ''' </summary>
    Public ReadOnly Property VZDFID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VZDFID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property VZDFID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VZDFID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property VZDFID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' VALUE3 is the highest-numbered column in any group of this view.
            Return _VZDFID_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property VZDFID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VZDFID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property VZDFID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VZDFID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VZDFID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VZDFID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VZDFID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' This is the last of the grouped columns. Like every grouped member shown, it is
            ' String on both type arguments.
            Return _VZDFID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The inner row is cast with CType, so a row that is not an S018Row throws
    ''' InvalidCastException instead of yielding Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' A new S018RowView is built on each call, so two calls for the same inner row give two
        ' distinct wrapper objects, each tied to this view through Me. If innerRow is Nothing,
        ' CType yields Nothing without throwing, and that Nothing is what the constructor
        ' receives.
        Return New S018RowView(Me, CType(innerRow, S018Table.S018Row))
    End Function

    ''' <summary>
    ''' This must name the type that NewRow creates, so change the two together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' This returns the Type object alone and creates no instance. It therefore costs
            ' nothing to read and does not depend on any row existing.
            Return GetType(S018RowView)
        End Get
    End Property

End Class

End Namespace
