Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K000

    Partial Public Class K000View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
#End Region

#Region "Properties Access - Columns"
        ''' <summary>
        ''' Each property returns its column field as it stands, with no check and no lazy creation.
        ''' A column that was never set reaches the caller as Nothing.
        ''' </summary>
        Public ReadOnly Property K000_RABATTINOPABRCDTAXColumn() As ModelColumn(Of String, String)
            Get
                ' The property has no setter, so outside code cannot replace the column through
                ' it. Changing what later reads return takes an assignment to the backing field
                ' itself.
                Return _K000_RABATTINOPABRCDTAXColumn
            End Get
        End Property
        ''' <summary>
        ''' Every property in this region passes the same type twice to ModelColumn, such as String
        ''' with String or Integer with Integer. A new column that mixed two types would break that
        ''' pattern.
        ''' </summary>
        Public ReadOnly Property K000_RABATTINOPOPTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RABATTINOPOPTColumn
            End Get
        End Property
        Public ReadOnly Property K000_RAVABRCDColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_RAVABRCDColumn
            End Get
        End Property
        ''' <summary>
        ''' Integer holds whole numbers from -2,147,483,648 to 2,147,483,647. Assigning a Double
        ''' such as 3.7 to it needs a conversion, and CInt would store 4.
        ''' </summary>
        Public ReadOnly Property K000_RAVOPTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RAVOPTColumn
            End Get
        End Property
        Public ReadOnly Property K000_RAVTAXOPTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RAVTAXOPTColumn
            End Get
        End Property
        Public ReadOnly Property K000_RAVUZVERRECHNUNGSOPTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RAVUZVERRECHNUNGSOPTColumn
            End Get
        End Property
        Public ReadOnly Property K000_RECPDFColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RECPDFColumn
            End Get
        End Property
        Public ReadOnly Property K000_RECREINColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_RECREINColumn
            End Get
        End Property
        Public ReadOnly Property K000_RFAKTORIDColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_RFAKTORIDColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGANT101SAVColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGANT101SAVColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGCPYVORLColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGCPYVORLColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGEINZELOPColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGEINZELOPColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGGAENDGColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGGAENDGColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGMITNRNODELColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGMITNRNODELColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGNRBEIENDGColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGNRBEIENDGColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGNRBEIURColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGNRBEIURColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGNREINGEBBARColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGNREINGEBBARColumn
            End Get
        End Property
        ''' <summary>
        ''' This property returns a Double column. See the note on the field for how to convert it
        ''' to a count.
        ''' </summary>
        Public ReadOnly Property K000_RGNRLNGColumn() As ModelColumn(Of Double, Double)
            Get
                ' CInt rounds halves to the even neighbour, so CInt(2.5) gives 2 and CInt(3.5)
                ' gives 4. Fix(2.9) truncates to 2 instead, so the function chosen to turn this
                ' Double into a whole number changes the result.
                Return _K000_RGNRLNGColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGNRPZLNGColumn() As ModelColumn(Of Double, Double)
            Get
                ' Double stores binary fractions, so 0.1 + 0.2 compares unequal to 0.3. Compare
                ' values from this column against a tolerance rather than with the = operator.
                Return _K000_RGNRPZLNGColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGNRTAXEXTRAColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGNRTAXEXTRAColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGSPEICHColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGSPEICHColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGSTATUSALLGColumn() As ModelColumn(Of String, String)
            Get
                ' This status column is a String, while STATUSTX further down is an Integer.
                ' Columns with similar names in this view do not share a type, so check each
                ' declaration before reading a value.
                Return _K000_RGSTATUSALLGColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGSTATUSTAXColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_RGSTATUSTAXColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGSTONOCHNGColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGSTONOCHNGColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGVERMOPTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGVERMOPTColumn
            End Get
        End Property
        Public ReadOnly Property K000_RGWKPOPTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RGWKPOPTColumn
            End Get
        End Property
        Public ReadOnly Property K000_RUECKDATIERENMAXColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_RUECKDATIERENMAXColumn
            End Get
        End Property
        Public ReadOnly Property K000_RUND4ALLColumn() As ModelColumn(Of Integer, Integer)
            Get
                ' RUND4ALL is an Integer column, while RUNDRGPOS just below is a Decimal. Moving
                ' the Decimal into the Integer needs CInt, which rounds halves to even. Moving the
                ' Integer into the Decimal widens without loss.
                Return _K000_RUND4ALLColumn
            End Get
        End Property
        ''' <summary>
        ''' This property exposes the Decimal rounding column. Reading it into a Double variable
        ''' brings back the inexactness that the Decimal type avoids.
        ''' </summary>
        Public ReadOnly Property K000_RUNDRGPOSColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                ' Math.Round on a Decimal also rounds halves to even by default, so
                ' Math.Round(2.5D) yields 2 and Math.Round(3.5D) yields 4. Pass
                ' MidpointRounding.AwayFromZero when halves must go up.
                Return _K000_RUNDRGPOSColumn
            End Get
        End Property
        Public ReadOnly Property K000_SECIDAMT1Column() As ModelColumn(Of String, String)
            Get
                ' SECIDAMT1, SECIDAMT2 and SECIDAMTNB are three separate String columns with no
                ' shared accessor, so code that handles all of them has to name each property.
                Return _K000_SECIDAMT1Column
            End Get
        End Property
        Public ReadOnly Property K000_SECIDAMT2Column() As ModelColumn(Of String, String)
            Get
                Return _K000_SECIDAMT2Column
            End Get
        End Property
        Public ReadOnly Property K000_SECIDAMTNBColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_SECIDAMTNBColumn
            End Get
        End Property
        Public ReadOnly Property K000_SPRSLEL01Column() As ModelColumn(Of String, String)
            Get
                ' The five SPRSLEL columns, numbered 01 to 05, are separate properties and not an
                ' indexed collection. Adding a sixth takes a new field and a new property, and
                ' nothing in this region picks it up on its own.
                Return _K000_SPRSLEL01Column
            End Get
        End Property
        Public ReadOnly Property K000_SPRSLEL02Column() As ModelColumn(Of String, String)
            Get
                Return _K000_SPRSLEL02Column
            End Get
        End Property
        Public ReadOnly Property K000_SPRSLEL03Column() As ModelColumn(Of String, String)
            Get
                Return _K000_SPRSLEL03Column
            End Get
        End Property
        Public ReadOnly Property K000_SPRSLEL04Column() As ModelColumn(Of String, String)
            Get
                Return _K000_SPRSLEL04Column
            End Get
        End Property
        Public ReadOnly Property K000_SPRSLEL05Column() As ModelColumn(Of String, String)
            Get
                Return _K000_SPRSLEL05Column
            End Get
        End Property
        Public ReadOnly Property K000_STANDORTColumn() As ModelColumn(Of String, String)
            Get
                ' STANDORT stands apart from the numbered STANDORTEL01 to 05 series that follows.
                ' All six are String columns, but each has its own field and property.
                Return _K000_STANDORTColumn
            End Get
        End Property
        Public ReadOnly Property K000_STANDORTEL01Column() As ModelColumn(Of String, String)
            Get
                Return _K000_STANDORTEL01Column
            End Get
        End Property
        Public ReadOnly Property K000_STANDORTEL02Column() As ModelColumn(Of String, String)
            Get
                Return _K000_STANDORTEL02Column
            End Get
        End Property
        Public ReadOnly Property K000_STANDORTEL03Column() As ModelColumn(Of String, String)
            Get
                Return _K000_STANDORTEL03Column
            End Get
        End Property
        Public ReadOnly Property K000_STANDORTEL04Column() As ModelColumn(Of String, String)
            Get
                Return _K000_STANDORTEL04Column
            End Get
        End Property
        Public ReadOnly Property K000_STANDORTEL05Column() As ModelColumn(Of String, String)
            Get
                Return _K000_STANDORTEL05Column
            End Get
        End Property
        Public ReadOnly Property K000_STATUSTXColumn() As ModelColumn(Of Integer, Integer)
            Get
                ' Using this Integer status where a String status is expected, as RGSTATUSALLG
                ' provides, needs an explicit conversion under Option Strict On. Integer to String
                ' is a narrowing conversion in Visual Basic.
                Return _K000_STATUSTXColumn
            End Get
        End Property
        Public ReadOnly Property K000_STDRGTYPColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_STDRGTYPColumn
            End Get
        End Property
        Public ReadOnly Property K000_STOADRSColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_STOADRSColumn
            End Get
        End Property
        Public ReadOnly Property K000_STORTAUSAKTEColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_STORTAUSAKTEColumn
            End Get
        End Property
        Public ReadOnly Property K000_STRKEColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_STRKEColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXERSTAKTColumn() As ModelColumn(Of String, String)
            Get
                ' The TAXERST columns mix types: AKT, DATID, EINH and RND are String, while DIFF
                ' is Double. Code that treats the group alike has to handle the Double one
                ' separately.
                Return _K000_TAXERSTAKTColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXERSTDATIDColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_TAXERSTDATIDColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXERSTDIFFColumn() As ModelColumn(Of Double, Double)
            Get
                ' Combining values from this Double column with the Decimal rounding column takes
                ' an explicit conversion, because Double to Decimal is narrowing and Option Strict
                ' On rejects it when implicit. CDec also carries over any binary inexactness
                ' already in the Double.
                Return _K000_TAXERSTDIFFColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXERSTEINHColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_TAXERSTEINHColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXERSTRNDColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_TAXERSTRNDColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXNEXTDUEIDColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_TAXNEXTDUEIDColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXWBERENTFColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_TAXWBERENTFColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXZHLZIELColumn() As ModelColumn(Of Double, Double)
            Get
                ' TAXZHLZIEL is a Double, yet the TAXZHLZIELFLL0, TAXZHLZIELMAX and TAXZHLZIELRGDT
                ' columns below are Integer. Arithmetic between them promotes the Integer side to
                ' Double, so 30 + 0.5 yields 30.5 and not a whole number.
                Return _K000_TAXZHLZIELColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXZHLZIELFLL0Column() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_TAXZHLZIELFLL0Column
            End Get
        End Property
        Public ReadOnly Property K000_TAXZHLZIELMAXColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_TAXZHLZIELMAXColumn
            End Get
        End Property
        Public ReadOnly Property K000_TAXZHLZIELRGDTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_TAXZHLZIELRGDTColumn
            End Get
        End Property
        Public ReadOnly Property K000_TERGESTRWEINOTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_TERGESTRWEINOTColumn
            End Get
        End Property
        Public ReadOnly Property K000_TERPREColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_TERPREColumn
            End Get
        End Property
        Public ReadOnly Property K000_TERUZOBLColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_TERUZOBLColumn
            End Get
        End Property
        Public ReadOnly Property K000_TRNBEIRGGRUColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_TRNBEIRGGRUColumn
            End Get
        End Property
        Public ReadOnly Property K000_UIDBEATAXColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_UIDBEATAXColumn
            End Get
        End Property
        Public ReadOnly Property K000_UPDATHUMBColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_UPDATHUMBColumn
            End Get
        End Property
        Public ReadOnly Property K000_USENGLColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_USENGLColumn
            End Get
        End Property
        ''' <summary>
        ''' Members with Ä in the name have to be called with that exact spelling, including from
        ''' other files.
        ''' </summary>
        Public ReadOnly Property K000_USERÄN1Column() As ModelColumn(Of String, String)
            Get
                ' The Ä is part of the identifier, so this file has to stay in an encoding that
                ' keeps that character. A save that altered it would change both the property and
                ' field names here and leave callers pointing at names that no longer exist.
                Return _K000_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property K000_USERÄN2Column() As ModelColumn(Of String, String)
            Get
                Return _K000_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property K000_USERÄN3Column() As ModelColumn(Of String, String)
            Get
                Return _K000_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property K000_USERZUColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_USERZUColumn
            End Get
        End Property
        ''' <summary>
        ''' This property also uses Ä in its name, so callers must spell it exactly the same way.
        ''' </summary>
        Public ReadOnly Property K000_UZÄNDERBARColumn() As ModelColumn(Of Integer, Integer)
            Get
                ' Unlike the three USERÄN columns, which are String, this Ä-named column is an
                ' Integer. The shared spelling of the names says nothing about their type.
                Return _K000_UZÄNDERBARColumn
            End Get
        End Property
        Public ReadOnly Property K000_UZAUFBERColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_UZAUFBERColumn
            End Get
        End Property
        Public ReadOnly Property K000_UZBLDVORColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_UZBLDVORColumn
            End Get
        End Property
        Public ReadOnly Property K000_UZDELOPTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_UZDELOPTColumn
            End Get
        End Property
        Public ReadOnly Property K000_UZLNGColumn() As ModelColumn(Of Double, Double)
            Get
                ' UZLNG is one of five Double columns in this region, next to RGNRLNG, RGNRPZLNG,
                ' TAXERSTDIFF and TAXZHLZIEL. Each of them needs an explicit rounding choice when
                ' code turns its value into an Integer.
                Return _K000_UZLNGColumn
            End Get
        End Property
        Public ReadOnly Property K000_UZPUNIOPTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_UZPUNIOPTColumn
            End Get
        End Property
        Public ReadOnly Property K000_V12NOCHNGColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_V12NOCHNGColumn
            End Get
        End Property
        Public ReadOnly Property K000_VERPROBColumn() As ModelColumn(Of Integer, Integer)
            Get
                ' VERPROB has two companion columns with C16 and C17 suffixes, all three Integer.
                ' Each has its own field and property, so code that reads the group has to name
                ' all three.
                Return _K000_VERPROBColumn
            End Get
        End Property
        Public ReadOnly Property K000_VERPROBC16Column() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_VERPROBC16Column
            End Get
        End Property
        Public ReadOnly Property K000_VERPROBC17Column() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_VERPROBC17Column
            End Get
        End Property
        ''' <summary>
        ''' Every column in this region whose name ends in OPT is an Integer, but WDOPTIONS is a
        ''' String. Reading it as a number needs parsing, and that fails on text that is not
        ''' numeric.
        ''' </summary>
        Public ReadOnly Property K000_WDOPTIONSColumn() As ModelColumn(Of String, String)
            Get
                Return _K000_WDOPTIONSColumn
            End Get
        End Property
        ''' <summary>
        ''' The property names copy the field names without the leading underscore. Renaming one
        ''' without the other breaks the pairing that this region relies on.
        ''' </summary>
        Public ReadOnly Property K000_WKURSINRGColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_WKURSINRGColumn
            End Get
        End Property
        Public ReadOnly Property K000_WKURSLKOS2RGColumn() As ModelColumn(Of Integer, Integer)
            Get
                ' The closing W-prefixed columns are all Integer. A new column added here keeps
                ' the field-to-property naming described above for WKURSINRG, and its type must
                ' match the field's ModelColumn type arguments.
                Return _K000_WKURSLKOS2RGColumn
            End Get
        End Property
        Public ReadOnly Property K000_WPMDEFAULTColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _K000_WPMDEFAULTColumn
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Each inner row is wrapped in a K000RowView that keeps a reference to this view, so rows
        ''' built from K000 data come back typed rather than as the base row class. The base class
        ''' calls this override, and the returned object must still be a ModelRowBase. If another
        ''' row class is introduced, change this method and RowType together.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Routing innerRow through CObj makes the conversion to K000Table.K000Row a run-time
            ' check rather than a compile-time one. A row from any other table therefore builds
            ' here without complaint but fails with an InvalidCastException when the view wraps
            ' it. Callers must only hand this view rows that belong to the K000 table.
            Return New K000RowView(Me, CType(CObj(innerRow), K000Table.K000Row))
        End Function

        ''' <summary>
        ''' This must name the same type that NewRow constructs. Code that checks or creates rows by
        ''' this type would otherwise disagree with the objects the view actually returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' GetType yields the exact type, so comparing it with a row's GetType() using Is
                ' matches K000RowView itself but not a class derived from it. Use IsAssignableFrom
                ' when derived row views must also count.
                Return GetType(K000RowView)
            End Get
        End Property

    End Class

End Namespace
