' Builds the fixed column set of a model view over ten related tables, and compiles only when the
' TARGET_DB compile constant differs from the value excluded by the directive, so for that target
' this part of the class is absent. CreateColumns reads each table from the view's _tables map by
' its key and casts it to its typed table class. It then wraps five source columns of each table
' in string model columns. Each one is stored in its own field and added to the view's Columns in
' a fixed order. The _tables entries must therefore exist before CreateColumns runs.
#If TARGET_DB <> "INFORMIX" Then
Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Mapping
Imports ObroFen.Utils
Imports ObroFen.Utils.CodeDom
Imports ObroFen.Utils.Collections.Generic
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Tasks
Imports ObroFen.Interfaces
Imports ObroFen.Enums

Namespace BaseTypes.P6.BUBE

Partial Public Class BV_PAKSTBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Methods "

    ''' <summary>
    ''' Overrides the base view's column setup and produces 50 columns, five per table for ten
    ''' tables. Every column gets the same treatment. It wraps the matching column of the source
    ''' table in a ModelColumn(Of String, String) named "&lt;table key&gt;_&lt;column suffix&gt;".
    ''' It keeps that column in a field for typed access and appends it to Columns. Nothing is
    ''' filtered or skipped, so the order of the statements below is the order of Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Each lookup uses the literal table key and CType. A table stored under that key with a
        ' different type fails with InvalidCastException. A lookup that yields Nothing passes
        ' through CType unchanged, and the failure then appears later as a NullReferenceException
        ' at the first use of that table's column.
        Dim tbl01 As PAKTOSOLLBERTable = CType(Me._tables("PAKTOSOLLBER"), PAKTOSOLLBERTable)
        Dim tbl02 As PAKTOHABENBERTable = CType(Me._tables("PAKTOHABENBER"), PAKTOHABENBERTable)
        Dim tbl03 As PABUBRUTTOBERTable = CType(Me._tables("PABUBRUTTOBER"), PABUBRUTTOBERTable)
        Dim tbl04 As PAUSTSLBERTable = CType(Me._tables("PAUSTSLBER"), PAUSTSLBERTable)
        Dim tbl05 As PAUSTBETRAGBERTable = CType(Me._tables("PAUSTBETRAGBER"), PAUSTBETRAGBERTable)
        Dim tbl06 As PAUSTKENSHBERTable = CType(Me._tables("PAUSTKENSHBER"), PAUSTKENSHBERTable)
        Dim tbl07 As PAUSTKTONRBERTable = CType(Me._tables("PAUSTKTONRBER"), PAUSTKTONRBERTable)
        Dim tbl08 As PAKSTSOLLBERTable = CType(Me._tables("PAKSTSOLLBER"), PAKSTSOLLBERTable)
        Dim tbl09 As PAKSTHABENBERTable = CType(Me._tables("PAKSTHABENBER"), PAKSTHABENBERTable)
        Dim tbl10 As PABUNETTOBERTable = CType(Me._tables("PABUNETTOBER"), PABUNETTOBERTable)
        ' Pattern for all 50 columns: the view-level name is the table key, an underscore and the
        ' source column suffix. For example, "PAKTOSOLLBER" plus "VALUE" gives
        ' "PAKTOSOLLBER_VALUE", which wraps tbl01.VALUEColumn.
        Me._PAKTOSOLLBER_VALUEColumn = New ModelColumn(Of String, String)("PAKTOSOLLBER_VALUE", tbl01.VALUEColumn)
        ' Adding right after construction keeps the field and the Columns entry the same object.
        ' The five suffixes always follow the order VALUE, VALUEFIC, VALUEQMODE,
        ' VALUEINFOCONDPARAM, VALUEDB.
        Me.Columns.Add(Me._PAKTOSOLLBER_VALUEColumn)
        Me._PAKTOSOLLBER_VALUEFICColumn = New ModelColumn(Of String, String)("PAKTOSOLLBER_VALUEFIC", tbl01.VALUEFICColumn)
        Me.Columns.Add(Me._PAKTOSOLLBER_VALUEFICColumn)
        Me._PAKTOSOLLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PAKTOSOLLBER_VALUEQMODE", tbl01.VALUEQMODEColumn)
        Me.Columns.Add(Me._PAKTOSOLLBER_VALUEQMODEColumn)
        Me._PAKTOSOLLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PAKTOSOLLBER_VALUEINFOCONDPARAM", tbl01.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PAKTOSOLLBER_VALUEINFOCONDPARAMColumn)
        Me._PAKTOSOLLBER_VALUEDBColumn = New ModelColumn(Of String, String)("PAKTOSOLLBER_VALUEDB", tbl01.VALUEDBColumn)
        Me.Columns.Add(Me._PAKTOSOLLBER_VALUEDBColumn)
        ' The second table, PAKTOHABENBER, repeats the same five suffixes against tbl02, so these
        ' are the 6th to 10th columns added here.
        Me._PAKTOHABENBER_VALUEColumn = New ModelColumn(Of String, String)("PAKTOHABENBER_VALUE", tbl02.VALUEColumn)
        Me.Columns.Add(Me._PAKTOHABENBER_VALUEColumn)
        Me._PAKTOHABENBER_VALUEFICColumn = New ModelColumn(Of String, String)("PAKTOHABENBER_VALUEFIC", tbl02.VALUEFICColumn)
        Me.Columns.Add(Me._PAKTOHABENBER_VALUEFICColumn)
        Me._PAKTOHABENBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PAKTOHABENBER_VALUEQMODE", tbl02.VALUEQMODEColumn)
        Me.Columns.Add(Me._PAKTOHABENBER_VALUEQMODEColumn)
        Me._PAKTOHABENBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PAKTOHABENBER_VALUEINFOCONDPARAM", tbl02.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PAKTOHABENBER_VALUEINFOCONDPARAMColumn)
        Me._PAKTOHABENBER_VALUEDBColumn = New ModelColumn(Of String, String)("PAKTOHABENBER_VALUEDB", tbl02.VALUEDBColumn)
        Me.Columns.Add(Me._PAKTOHABENBER_VALUEDBColumn)
        ' The third table, PABUBRUTTOBER, is wrapped through tbl03 and contributes the 11th to
        ' 15th columns.
        Me._PABUBRUTTOBER_VALUEColumn = New ModelColumn(Of String, String)("PABUBRUTTOBER_VALUE", tbl03.VALUEColumn)
        Me.Columns.Add(Me._PABUBRUTTOBER_VALUEColumn)
        Me._PABUBRUTTOBER_VALUEFICColumn = New ModelColumn(Of String, String)("PABUBRUTTOBER_VALUEFIC", tbl03.VALUEFICColumn)
        Me.Columns.Add(Me._PABUBRUTTOBER_VALUEFICColumn)
        Me._PABUBRUTTOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PABUBRUTTOBER_VALUEQMODE", tbl03.VALUEQMODEColumn)
        Me.Columns.Add(Me._PABUBRUTTOBER_VALUEQMODEColumn)
        Me._PABUBRUTTOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PABUBRUTTOBER_VALUEINFOCONDPARAM", tbl03.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PABUBRUTTOBER_VALUEINFOCONDPARAMColumn)
        Me._PABUBRUTTOBER_VALUEDBColumn = New ModelColumn(Of String, String)("PABUBRUTTOBER_VALUEDB", tbl03.VALUEDBColumn)
        Me.Columns.Add(Me._PABUBRUTTOBER_VALUEDBColumn)
        ' The fourth table, PAUSTSLBER, comes from tbl04. The column position follows from the
        ' group: (4 - 1) × 5 + 5 makes PAUSTSLBER_VALUEDB the 20th column added by this method.
        Me._PAUSTSLBER_VALUEColumn = New ModelColumn(Of String, String)("PAUSTSLBER_VALUE", tbl04.VALUEColumn)
        Me.Columns.Add(Me._PAUSTSLBER_VALUEColumn)
        Me._PAUSTSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("PAUSTSLBER_VALUEFIC", tbl04.VALUEFICColumn)
        Me.Columns.Add(Me._PAUSTSLBER_VALUEFICColumn)
        Me._PAUSTSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PAUSTSLBER_VALUEQMODE", tbl04.VALUEQMODEColumn)
        Me.Columns.Add(Me._PAUSTSLBER_VALUEQMODEColumn)
        Me._PAUSTSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PAUSTSLBER_VALUEINFOCONDPARAM", tbl04.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PAUSTSLBER_VALUEINFOCONDPARAMColumn)
        Me._PAUSTSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("PAUSTSLBER_VALUEDB", tbl04.VALUEDBColumn)
        Me.Columns.Add(Me._PAUSTSLBER_VALUEDBColumn)
        ' PAUSTBETRAGBER columns come from tbl05, at positions 21 to 25 of this method's
        ' additions.
        Me._PAUSTBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("PAUSTBETRAGBER_VALUE", tbl05.VALUEColumn)
        Me.Columns.Add(Me._PAUSTBETRAGBER_VALUEColumn)
        Me._PAUSTBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("PAUSTBETRAGBER_VALUEFIC", tbl05.VALUEFICColumn)
        Me.Columns.Add(Me._PAUSTBETRAGBER_VALUEFICColumn)
        Me._PAUSTBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PAUSTBETRAGBER_VALUEQMODE", tbl05.VALUEQMODEColumn)
        Me.Columns.Add(Me._PAUSTBETRAGBER_VALUEQMODEColumn)
        Me._PAUSTBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PAUSTBETRAGBER_VALUEINFOCONDPARAM", tbl05.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PAUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
        Me._PAUSTBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("PAUSTBETRAGBER_VALUEDB", tbl05.VALUEDBColumn)
        Me.Columns.Add(Me._PAUSTBETRAGBER_VALUEDBColumn)
        ' PAUSTKENSHBER columns are wrapped from tbl06 with the same suffix order, at positions 26
        ' to 30.
        Me._PAUSTKENSHBER_VALUEColumn = New ModelColumn(Of String, String)("PAUSTKENSHBER_VALUE", tbl06.VALUEColumn)
        Me.Columns.Add(Me._PAUSTKENSHBER_VALUEColumn)
        Me._PAUSTKENSHBER_VALUEFICColumn = New ModelColumn(Of String, String)("PAUSTKENSHBER_VALUEFIC", tbl06.VALUEFICColumn)
        Me.Columns.Add(Me._PAUSTKENSHBER_VALUEFICColumn)
        Me._PAUSTKENSHBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PAUSTKENSHBER_VALUEQMODE", tbl06.VALUEQMODEColumn)
        Me.Columns.Add(Me._PAUSTKENSHBER_VALUEQMODEColumn)
        Me._PAUSTKENSHBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PAUSTKENSHBER_VALUEINFOCONDPARAM", tbl06.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PAUSTKENSHBER_VALUEINFOCONDPARAMColumn)
        Me._PAUSTKENSHBER_VALUEDBColumn = New ModelColumn(Of String, String)("PAUSTKENSHBER_VALUEDB", tbl06.VALUEDBColumn)
        Me.Columns.Add(Me._PAUSTKENSHBER_VALUEDBColumn)
        ' PAUSTKTONRBER, from tbl07, supplies positions 31 to 35.
        Me._PAUSTKTONRBER_VALUEColumn = New ModelColumn(Of String, String)("PAUSTKTONRBER_VALUE", tbl07.VALUEColumn)
        Me.Columns.Add(Me._PAUSTKTONRBER_VALUEColumn)
        Me._PAUSTKTONRBER_VALUEFICColumn = New ModelColumn(Of String, String)("PAUSTKTONRBER_VALUEFIC", tbl07.VALUEFICColumn)
        Me.Columns.Add(Me._PAUSTKTONRBER_VALUEFICColumn)
        Me._PAUSTKTONRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PAUSTKTONRBER_VALUEQMODE", tbl07.VALUEQMODEColumn)
        Me.Columns.Add(Me._PAUSTKTONRBER_VALUEQMODEColumn)
        Me._PAUSTKTONRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PAUSTKTONRBER_VALUEINFOCONDPARAM", tbl07.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PAUSTKTONRBER_VALUEINFOCONDPARAMColumn)
        Me._PAUSTKTONRBER_VALUEDBColumn = New ModelColumn(Of String, String)("PAUSTKTONRBER_VALUEDB", tbl07.VALUEDBColumn)
        Me.Columns.Add(Me._PAUSTKTONRBER_VALUEDBColumn)
        ' PAKSTSOLLBER, from tbl08, supplies positions 36 to 40. Its names differ from the
        ' PAKTOSOLLBER group only in the table key.
        Me._PAKSTSOLLBER_VALUEColumn = New ModelColumn(Of String, String)("PAKSTSOLLBER_VALUE", tbl08.VALUEColumn)
        Me.Columns.Add(Me._PAKSTSOLLBER_VALUEColumn)
        Me._PAKSTSOLLBER_VALUEFICColumn = New ModelColumn(Of String, String)("PAKSTSOLLBER_VALUEFIC", tbl08.VALUEFICColumn)
        Me.Columns.Add(Me._PAKSTSOLLBER_VALUEFICColumn)
        Me._PAKSTSOLLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PAKSTSOLLBER_VALUEQMODE", tbl08.VALUEQMODEColumn)
        Me.Columns.Add(Me._PAKSTSOLLBER_VALUEQMODEColumn)
        Me._PAKSTSOLLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PAKSTSOLLBER_VALUEINFOCONDPARAM", tbl08.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PAKSTSOLLBER_VALUEINFOCONDPARAMColumn)
        Me._PAKSTSOLLBER_VALUEDBColumn = New ModelColumn(Of String, String)("PAKSTSOLLBER_VALUEDB", tbl08.VALUEDBColumn)
        Me.Columns.Add(Me._PAKSTSOLLBER_VALUEDBColumn)
        ' PAKSTHABENBER, from tbl09, supplies positions 41 to 45.
        Me._PAKSTHABENBER_VALUEColumn = New ModelColumn(Of String, String)("PAKSTHABENBER_VALUE", tbl09.VALUEColumn)
        Me.Columns.Add(Me._PAKSTHABENBER_VALUEColumn)
        Me._PAKSTHABENBER_VALUEFICColumn = New ModelColumn(Of String, String)("PAKSTHABENBER_VALUEFIC", tbl09.VALUEFICColumn)
        Me.Columns.Add(Me._PAKSTHABENBER_VALUEFICColumn)
        Me._PAKSTHABENBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PAKSTHABENBER_VALUEQMODE", tbl09.VALUEQMODEColumn)
        Me.Columns.Add(Me._PAKSTHABENBER_VALUEQMODEColumn)
        Me._PAKSTHABENBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PAKSTHABENBER_VALUEINFOCONDPARAM", tbl09.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PAKSTHABENBER_VALUEINFOCONDPARAMColumn)
        Me._PAKSTHABENBER_VALUEDBColumn = New ModelColumn(Of String, String)("PAKSTHABENBER_VALUEDB", tbl09.VALUEDBColumn)
        Me.Columns.Add(Me._PAKSTHABENBER_VALUEDBColumn)
        ' The last group, PABUNETTOBER from tbl10, fills positions 46 to 50. Adding a table means
        ' adding its lookup above and a new five-column block here, with matching fields.
        ' Reordering blocks changes the order of Columns.
        Me._PABUNETTOBER_VALUEColumn = New ModelColumn(Of String, String)("PABUNETTOBER_VALUE", tbl10.VALUEColumn)
        Me.Columns.Add(Me._PABUNETTOBER_VALUEColumn)
        Me._PABUNETTOBER_VALUEFICColumn = New ModelColumn(Of String, String)("PABUNETTOBER_VALUEFIC", tbl10.VALUEFICColumn)
        Me.Columns.Add(Me._PABUNETTOBER_VALUEFICColumn)
        Me._PABUNETTOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PABUNETTOBER_VALUEQMODE", tbl10.VALUEQMODEColumn)
        Me.Columns.Add(Me._PABUNETTOBER_VALUEQMODEColumn)
        Me._PABUNETTOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PABUNETTOBER_VALUEINFOCONDPARAM", tbl10.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PABUNETTOBER_VALUEINFOCONDPARAMColumn)
        Me._PABUNETTOBER_VALUEDBColumn = New ModelColumn(Of String, String)("PABUNETTOBER_VALUEDB", tbl10.VALUEDBColumn)
        Me.Columns.Add(Me._PABUNETTOBER_VALUEDBColumn)
    End Sub

#End Region

End Class

End Namespace
#End If
