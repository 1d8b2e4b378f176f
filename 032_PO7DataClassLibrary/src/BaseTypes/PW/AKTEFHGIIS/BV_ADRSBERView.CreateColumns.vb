' Builds the columns of BV_ADRSBERView from nine tables that are looked up by key in _tables. Each
' source column is wrapped in a ModelColumn(Of String, String). The wrapper's name is the table
' key, an underscore, and the source column name without its Column suffix. Each wrapper is stored
' in its own field and also added to Columns. The tables must already be in _tables under exactly
' these keys when CreateColumns runs. In total 55 columns are added: ten each for ADRSFKTBER and
' ADRSIDPABER, and five each for the other seven tables.
Option Compare Binary
Option Explicit On
Option Strict On

Imports ObroFen.Data

Imports ObroFen.Collections.Generic
Imports ObroFen.Helpers.String


Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ETWLogging
Imports ETWLogging.Interface
Imports StringHlp
Imports ColumnInfosDump

Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "Constructors"


#End Region

#Region "Methods"

#End Region

#Region "Functions for columns creation"

        ''' <summary>
        ''' The work runs in two phases. First all nine tables are fetched and cast. Then columns
        ''' are built table by table, in the same key order as the fetches, which is alphabetical by
        ''' key. Both type arguments of ModelColumn are String for every column built here.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Option Strict On forbids implicit narrowing, so each entry read from _tables is cast
            ' explicitly to its table type. An entry of the wrong type throws InvalidCastException
            ' in this first phase, before any column is added. An entry that is Nothing passes
            ' DirectCast. It only fails with NullReferenceException when its first column reads a
            ' member of the table variable, and by then the columns of earlier tables are already
            ' in Columns.
            Dim tADRSANGBER = DirectCast(_tables("ADRSANGBER"), ADRSANGBERTable)

            Dim tADRSAPBER = DirectCast(_tables("ADRSAPBER"), ADRSAPBERTable)

            Dim tADRSBER = DirectCast(_tables("ADRSBER"), ADRSBERTable)

            Dim tADRSFKTBER = DirectCast(_tables("ADRSFKTBER"), ADRSFKTBERTable)

            Dim tADRSIDPABER = DirectCast(_tables("ADRSIDPABER"), ADRSIDPABERTable)

            Dim tADRSPOSTARTBER = DirectCast(_tables("ADRSPOSTARTBER"), ADRSPOSTARTBERTable)

            Dim tADRSRABER = DirectCast(_tables("ADRSRABER"), ADRSRABERTable)

            Dim tADRSSZBER = DirectCast(_tables("ADRSSZBER"), ADRSSZBERTable)

            ' The key RT_ADRSKRZNAMEIDSBER is the only one with a prefix before ADRS. That prefix
            ' is carried into every column name built from this table below.
            Dim tRT_ADRSKRZNAMEIDSBER = DirectCast(_tables("RT_ADRSKRZNAMEIDSBER"), RT_ADRSKRZNAMEIDSBERTable)


            ' Every column follows one pattern: construct the wrapper, store it in its field, then
            ' add that same instance to Columns. Example: key ADRSANGBER with VALUEColumn gives
            ' the name ADRSANGBER_VALUE, the first column added.
            Me._ADRSANGBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSANGBER_VALUE", tADRSANGBER.VALUEColumn)

            ' Adding the instance held in the field, not a fresh one, keeps the field and the
            ' Columns entry pointing at one object.
            Me.Columns.Add(Me._ADRSANGBER_VALUEColumn)

            ' Every group uses the same five suffixes in a fixed order: the base name, then DB,
            ' FIC, INFOCONDPARAM and QMODE. So ADRSANGBER yields ADRSANGBER_VALUE through
            ' ADRSANGBER_VALUEQMODE as the first five Add calls.
            Me._ADRSANGBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSANGBER_VALUEDB", tADRSANGBER.VALUEDBColumn)

            Me.Columns.Add(Me._ADRSANGBER_VALUEDBColumn)

            Me._ADRSANGBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSANGBER_VALUEFIC", tADRSANGBER.VALUEFICColumn)

            Me.Columns.Add(Me._ADRSANGBER_VALUEFICColumn)

            Me._ADRSANGBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSANGBER_VALUEINFOCONDPARAM", tADRSANGBER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSANGBER_VALUEINFOCONDPARAMColumn)

            Me._ADRSANGBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSANGBER_VALUEQMODE", tADRSANGBER.VALUEQMODEColumn)

            Me.Columns.Add(Me._ADRSANGBER_VALUEQMODEColumn)

            ' ADRSAPBER repeats the five-column VALUE layout as Add calls six to ten. Its names
            ' differ from the ADRSANGBER ones only by prefix. Because no two tables share a key,
            ' all 55 names stay distinct.
            Me._ADRSAPBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSAPBER_VALUE", tADRSAPBER.VALUEColumn)

            Me.Columns.Add(Me._ADRSAPBER_VALUEColumn)

            Me._ADRSAPBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSAPBER_VALUEDB", tADRSAPBER.VALUEDBColumn)

            Me.Columns.Add(Me._ADRSAPBER_VALUEDBColumn)

            Me._ADRSAPBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSAPBER_VALUEFIC", tADRSAPBER.VALUEFICColumn)

            Me.Columns.Add(Me._ADRSAPBER_VALUEFICColumn)

            Me._ADRSAPBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSAPBER_VALUEINFOCONDPARAM", tADRSAPBER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSAPBER_VALUEINFOCONDPARAMColumn)

            Me._ADRSAPBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSAPBER_VALUEQMODE", tADRSAPBER.VALUEQMODEColumn)

            Me.Columns.Add(Me._ADRSAPBER_VALUEQMODEColumn)

            ' ADRSBER comes third in alphabetical key order, after ADRSANGBER and ADRSAPBER. Its
            ' five columns are therefore Add calls eleven to fifteen, not the first ones.
            Me._ADRSBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSBER_VALUE", tADRSBER.VALUEColumn)

            Me.Columns.Add(Me._ADRSBER_VALUEColumn)

            Me._ADRSBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSBER_VALUEDB", tADRSBER.VALUEDBColumn)

            Me.Columns.Add(Me._ADRSBER_VALUEDBColumn)

            Me._ADRSBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSBER_VALUEFIC", tADRSBER.VALUEFICColumn)

            Me.Columns.Add(Me._ADRSBER_VALUEFICColumn)

            Me._ADRSBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSBER_VALUEINFOCONDPARAM", tADRSBER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSBER_VALUEINFOCONDPARAMColumn)

            Me._ADRSBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSBER_VALUEQMODE", tADRSBER.VALUEQMODEColumn)

            Me.Columns.Add(Me._ADRSBER_VALUEQMODEColumn)

            ' ADRSFKTBER is one of two tables with an ID group as well as a VALUE group. The five
            ' ID columns are added first, so this table covers Add calls sixteen to twenty-five.
            Me._ADRSFKTBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_ID", tADRSFKTBER.IDColumn)

            Me.Columns.Add(Me._ADRSFKTBER_IDColumn)

            Me._ADRSFKTBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_IDDB", tADRSFKTBER.IDDBColumn)

            Me.Columns.Add(Me._ADRSFKTBER_IDDBColumn)

            Me._ADRSFKTBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_IDFIC", tADRSFKTBER.IDFICColumn)

            Me.Columns.Add(Me._ADRSFKTBER_IDFICColumn)

            Me._ADRSFKTBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_IDINFOCONDPARAM", tADRSFKTBER.IDINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSFKTBER_IDINFOCONDPARAMColumn)

            Me._ADRSFKTBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_IDQMODE", tADRSFKTBER.IDQMODEColumn)

            Me.Columns.Add(Me._ADRSFKTBER_IDQMODEColumn)

            ' The VALUE group of ADRSFKTBER follows its ID group with the same suffix order.
            ' ADRSFKTBER_VALUE is therefore Add call twenty-one and ADRSFKTBER_VALUEQMODE is
            ' twenty-five.
            Me._ADRSFKTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_VALUE", tADRSFKTBER.VALUEColumn)

            Me.Columns.Add(Me._ADRSFKTBER_VALUEColumn)

            Me._ADRSFKTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_VALUEDB", tADRSFKTBER.VALUEDBColumn)

            Me.Columns.Add(Me._ADRSFKTBER_VALUEDBColumn)

            Me._ADRSFKTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_VALUEFIC", tADRSFKTBER.VALUEFICColumn)

            Me.Columns.Add(Me._ADRSFKTBER_VALUEFICColumn)

            Me._ADRSFKTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_VALUEINFOCONDPARAM", tADRSFKTBER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSFKTBER_VALUEINFOCONDPARAMColumn)

            Me._ADRSFKTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSFKTBER_VALUEQMODE", tADRSFKTBER.VALUEQMODEColumn)

            Me.Columns.Add(Me._ADRSFKTBER_VALUEQMODEColumn)

            ' ADRSIDPABER has the same ten-column layout as ADRSFKTBER, ID group first and then
            ' VALUE group. It covers Add calls twenty-six to thirty-five.
            Me._ADRSIDPABER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_ID", tADRSIDPABER.IDColumn)

            Me.Columns.Add(Me._ADRSIDPABER_IDColumn)

            Me._ADRSIDPABER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_IDDB", tADRSIDPABER.IDDBColumn)

            Me.Columns.Add(Me._ADRSIDPABER_IDDBColumn)

            Me._ADRSIDPABER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_IDFIC", tADRSIDPABER.IDFICColumn)

            Me.Columns.Add(Me._ADRSIDPABER_IDFICColumn)

            Me._ADRSIDPABER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_IDINFOCONDPARAM", tADRSIDPABER.IDINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSIDPABER_IDINFOCONDPARAMColumn)

            Me._ADRSIDPABER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_IDQMODE", tADRSIDPABER.IDQMODEColumn)

            Me.Columns.Add(Me._ADRSIDPABER_IDQMODEColumn)

            ' ADRSIDPABER_VALUE is Add call thirty-one, right after the five ID columns of this
            ' table.
            Me._ADRSIDPABER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_VALUE", tADRSIDPABER.VALUEColumn)

            Me.Columns.Add(Me._ADRSIDPABER_VALUEColumn)

            Me._ADRSIDPABER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_VALUEDB", tADRSIDPABER.VALUEDBColumn)

            Me.Columns.Add(Me._ADRSIDPABER_VALUEDBColumn)

            Me._ADRSIDPABER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_VALUEFIC", tADRSIDPABER.VALUEFICColumn)

            Me.Columns.Add(Me._ADRSIDPABER_VALUEFICColumn)

            Me._ADRSIDPABER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_VALUEINFOCONDPARAM", tADRSIDPABER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSIDPABER_VALUEINFOCONDPARAMColumn)

            Me._ADRSIDPABER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSIDPABER_VALUEQMODE", tADRSIDPABER.VALUEQMODEColumn)

            Me.Columns.Add(Me._ADRSIDPABER_VALUEQMODEColumn)

            ' The remaining four tables return to the five-column VALUE-only layout.
            ' ADRSPOSTARTBER covers Add calls thirty-six to forty.
            Me._ADRSPOSTARTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSPOSTARTBER_VALUE", tADRSPOSTARTBER.VALUEColumn)

            Me.Columns.Add(Me._ADRSPOSTARTBER_VALUEColumn)

            Me._ADRSPOSTARTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSPOSTARTBER_VALUEDB", tADRSPOSTARTBER.VALUEDBColumn)

            Me.Columns.Add(Me._ADRSPOSTARTBER_VALUEDBColumn)

            Me._ADRSPOSTARTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSPOSTARTBER_VALUEFIC", tADRSPOSTARTBER.VALUEFICColumn)

            Me.Columns.Add(Me._ADRSPOSTARTBER_VALUEFICColumn)

            Me._ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSPOSTARTBER_VALUEINFOCONDPARAM", tADRSPOSTARTBER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn)

            Me._ADRSPOSTARTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSPOSTARTBER_VALUEQMODE", tADRSPOSTARTBER.VALUEQMODEColumn)

            Me.Columns.Add(Me._ADRSPOSTARTBER_VALUEQMODEColumn)

            ' ADRSRABER covers Add calls forty-one to forty-five, with the same five suffixes in
            ' the same order.
            Me._ADRSRABER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSRABER_VALUE", tADRSRABER.VALUEColumn)

            Me.Columns.Add(Me._ADRSRABER_VALUEColumn)

            Me._ADRSRABER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSRABER_VALUEDB", tADRSRABER.VALUEDBColumn)

            Me.Columns.Add(Me._ADRSRABER_VALUEDBColumn)

            Me._ADRSRABER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSRABER_VALUEFIC", tADRSRABER.VALUEFICColumn)

            Me.Columns.Add(Me._ADRSRABER_VALUEFICColumn)

            Me._ADRSRABER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSRABER_VALUEINFOCONDPARAM", tADRSRABER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSRABER_VALUEINFOCONDPARAMColumn)

            Me._ADRSRABER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSRABER_VALUEQMODE", tADRSRABER.VALUEQMODEColumn)

            Me.Columns.Add(Me._ADRSRABER_VALUEQMODEColumn)

            ' ADRSSZBER covers Add calls forty-six to fifty.
            Me._ADRSSZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSSZBER_VALUE", tADRSSZBER.VALUEColumn)

            Me.Columns.Add(Me._ADRSSZBER_VALUEColumn)

            Me._ADRSSZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSSZBER_VALUEDB", tADRSSZBER.VALUEDBColumn)

            Me.Columns.Add(Me._ADRSSZBER_VALUEDBColumn)

            Me._ADRSSZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSSZBER_VALUEFIC", tADRSSZBER.VALUEFICColumn)

            Me.Columns.Add(Me._ADRSSZBER_VALUEFICColumn)

            Me._ADRSSZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSSZBER_VALUEINFOCONDPARAM", tADRSSZBER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._ADRSSZBER_VALUEINFOCONDPARAMColumn)

            Me._ADRSSZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "ADRSSZBER_VALUEQMODE", tADRSSZBER.VALUEQMODEColumn)

            Me.Columns.Add(Me._ADRSSZBER_VALUEQMODEColumn)

            ' The prefix keeps the RT_ part of the table key, so these names begin
            ' RT_ADRSKRZNAMEIDSBER_. This table covers Add calls fifty-one to fifty-five.
            Me._RT_ADRSKRZNAMEIDSBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "RT_ADRSKRZNAMEIDSBER_VALUE", tRT_ADRSKRZNAMEIDSBER.VALUEColumn)

            Me.Columns.Add(Me._RT_ADRSKRZNAMEIDSBER_VALUEColumn)

            Me._RT_ADRSKRZNAMEIDSBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "RT_ADRSKRZNAMEIDSBER_VALUEDB", tRT_ADRSKRZNAMEIDSBER.VALUEDBColumn)

            Me.Columns.Add(Me._RT_ADRSKRZNAMEIDSBER_VALUEDBColumn)

            Me._RT_ADRSKRZNAMEIDSBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "RT_ADRSKRZNAMEIDSBER_VALUEFIC", tRT_ADRSKRZNAMEIDSBER.VALUEFICColumn)

            Me.Columns.Add(Me._RT_ADRSKRZNAMEIDSBER_VALUEFICColumn)

            Me._RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM", tRT_ADRSKRZNAMEIDSBER.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn)

            Me._RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
                "RT_ADRSKRZNAMEIDSBER_VALUEQMODE", tRT_ADRSKRZNAMEIDSBER.VALUEQMODEColumn)

            ' This is the last of the 55 Add calls. The method returns nothing and does not check
            ' the outcome of any Add.
            Me.Columns.Add(Me._RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn)

        End Sub


#End Region


    End Class

End Namespace
