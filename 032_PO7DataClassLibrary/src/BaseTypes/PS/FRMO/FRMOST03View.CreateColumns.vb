Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Interfaces.Enums
Imports PO7DataClassLibrary.Interfaces
Imports PO7DataClassLibrary.Collections
Imports PO7DataClassLibrary.Collections.Generic
Imports PO7DataClassLibrary.BaseTypes.PS
Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST03View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds the whole column set of this view from the eight typed tables held in _tables. Every
    ''' source field gets one ModelColumn(Of String, String), which is stored in its own member and
    ''' then appended to Columns. The totals work out as follows. The target date gives 1 column.
    ''' Each check-ID table gives 28: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, and
    ''' VALUE1 through VALUE23. Five such tables give 140. Each sign table gives 5, and two give 10.
    ''' That makes 151 columns in all. Every source column is reached through an early-bound
    ''' property of a typed table. Removing a field from a table class therefore breaks the build
    ''' here, so the table classes and this method have to change together.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' CType throws InvalidCastException when the entry stored under "FRMOST03" is not an
        ' FRMOST03Table. If that entry is Nothing, the cast succeeds and gives Nothing, and the
        ' first read of _FRMOST03Table below raises NullReferenceException. All eight tables must
        ' therefore already be in _tables, under exactly these keys, before this method runs. None
        ' of the lookups in this method checks for absence.
        Dim _FRMOST03Table As FRMOST03View.FRMOST03Table = CType(Me._tables("FRMOST03"), FRMOST03View.FRMOST03Table)
        ' The five check-ID tables are read through one and the same field layout, so their blocks
        ' below differ only in the table variable and the name prefix. The keys are plain strings
        ' and must match the keys used when _tables was filled. A misspelled key is not caught at
        ' compile time. It only fails when this method runs.
        Dim _CHECKIDAREATable As FRMOST03View.CHECKIDAREATable = CType(Me._tables("CHECKIDAREA"), FRMOST03View.CHECKIDAREATable)
        ' The business-unit table is cast here but is not read until the column for Add call 30 is
        ' built. If its entry in _tables is Nothing, the cast still succeeds. The
        ' NullReferenceException then comes only after calls 1 to 29 have put the date column and
        ' the whole area block into Columns. An entry of another type fails at this line instead,
        ' before any Add call runs.
        Dim _CHECKIDBUSINESSUNITTable As FRMOST03View.CHECKIDBUSINESSUNITTable = CType(Me._tables("CHECKIDBUSINESSUNIT"), FRMOST03View.CHECKIDBUSINESSUNITTable)
        ' The department table is first read while the column for Add call 58 is built. A Nothing
        ' entry under "CHECKIDDEPARTMENT" therefore lets 57 columns reach Columns before the
        ' exception. Nothing in this method takes those 57 back out, so the date, area and
        ' business-unit columns stay behind.
        Dim _CHECKIDDEPARTMENTTable As FRMOST03View.CHECKIDDEPARTMENTTable = CType(Me._tables("CHECKIDDEPARTMENT"), FRMOST03View.CHECKIDDEPARTMENTTable)
        ' The firm table is first read for Add call 86. With a Nothing entry under "CHECKIDFIRM"
        ' the run stops after 85 Add calls, and no statement in this method removes those entries
        ' again.
        Dim _CHECKIDFIRMTable As FRMOST03View.CHECKIDFIRMTable = CType(Me._tables("CHECKIDFIRM"), FRMOST03View.CHECKIDFIRMTable)
        ' The specialism table is first read for Add call 114, so a Nothing entry stops the run
        ' after 113 columns. All eight casts, this one included, come before the first Add call.
        ' An InvalidCastException from any of them therefore leaves Columns with nothing from this
        ' run. A Nothing table is only found later, at its first read.
        Dim _CHECKIDSPECIALISMTable As FRMOST03View.CHECKIDSPECIALISMTable = CType(Me._tables("CHECKIDSPECIALISM"), FRMOST03View.CHECKIDSPECIALISMTable)
        ' Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are read from the two
        ' sign tables. No numbered VALUE columns are built from them, which is why their blocks
        ' hold 5 columns instead of 28.
        Dim _DCSIGNINFORMTable As FRMOST03View.DCSIGNINFORMTable = CType(Me._tables("DCSIGNINFORM"), FRMOST03View.DCSIGNINFORMTable)
        ' This is the second sign table. It is read for the same five fields as DCSIGNINFORM, and
        ' its columns are added last.
        Dim _DCSIGNKOMUPATTERNTable As FRMOST03View.DCSIGNKOMUPATTERNTable = CType(Me._tables("DCSIGNKOMUPATTERN"), FRMOST03View.DCSIGNKOMUPATTERNTable)
        ' Both type arguments are System.String, so this column is declared as text, not as Date,
        ' even though the field holds a target date. No parsing or date conversion takes place in
        ' this method. The name is the table key, an underscore and the field name. For example,
        ' key FRMOST03 with field DCSIGNTARGETDATE gives "FRMOST03_DCSIGNTARGETDATE". This is the
        ' first Add call, position 1 when counting Add calls from 1.
        Me._FRMOST03_DCSIGNTARGETDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "FRMOST03_DCSIGNTARGETDATE", _
                    _FRMOST03Table.DCSIGNTARGETDATEColumn)
        ' The member is assigned before Add, so the member and the entry in Columns refer to the
        ' same ModelColumn instance. Code that reads the member sees the same object that was
        ' added to the collection. Columns are appended in the order of these Add calls.
        ' Inserting, removing or moving one call shifts the position of every column after it.
        Me.Columns.Add(Me._FRMOST03_DCSIGNTARGETDATEColumn)
        ' Area block, Add calls 2 to 29, 28 columns. Its names start with "CHECKIDAREA_" and read
        ' from _CHECKIDAREATable. This keeps them distinct from the four other check-ID tables
        ' that expose fields with the same names.
        Me._CHECKIDAREA_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE", _
                    _CHECKIDAREATable.VALUEColumn)
        ' Inside the five check-ID blocks, a column's Add call number is 1 + 28 × k + f. Here k
        ' counts blocks from 0 in the order area, business unit, department, firm, specialism, and
        ' f is the field's place in its block, counted from 1. This column has k = 0 and f = 1, so
        ' it is call 1 + 0 + 1 = 2, right after the date column.
        Me.Columns.Add(Me._CHECKIDAREA_VALUEColumn)
        ' Within every block the order is VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
        ' VALUEDB, then the numbered fields. All seven tables repeat this order, so a given field
        ' sits at the same offset inside each block. For example, VALUEDB is always the fifth
        ' column of its block.
        Me._CHECKIDAREA_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUEFIC", _
                    _CHECKIDAREATable.VALUEFICColumn)
        ' VALUEFIC has f = 2, so in the area block it is call 3. Every Add in this method passes
        ' the member assigned in the statement just above it. Naming a different member here would
        ' pass that member's current value, which may be Nothing or a column left from an earlier
        ' run.
        Me.Columns.Add(Me._CHECKIDAREA_VALUEFICColumn)
        ' This assignment overwrites whatever ModelColumn the member held before. The method never
        ' clears Columns and never removes an older instance from it, so the member tracks only
        ' the column built by the latest run.
        Me._CHECKIDAREA_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUEQMODE", _
                    _CHECKIDAREATable.VALUEQMODEColumn)
        ' This is call 4, with f = 3 in the area block. The same field in the business-unit block
        ' lands exactly 28 calls later, at call 32.
        Me.Columns.Add(Me._CHECKIDAREA_VALUEQMODEColumn)
        ' The name string and the table property share the same field part, here
        ' VALUEINFOCONDPARAM, after the block prefix and underscore. That match is kept by hand in
        ' all 151 statements. ModelColumn receives the two as separate arguments, and no code here
        ' compares them.
        Me._CHECKIDAREA_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUEINFOCONDPARAM", _
                    _CHECKIDAREATable.VALUEINFOCONDPARAMColumn)
        ' This is call 5. Once it runs, four of the area block's 28 columns are in place.
        Me.Columns.Add(Me._CHECKIDAREA_VALUEINFOCONDPARAMColumn)
        ' VALUEDB is the fifth and last unnumbered field, f = 5, which gives call 6. It is also
        ' the last field the two sign tables share with the check-ID tables, because their blocks
        ' end after it.
        Me._CHECKIDAREA_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUEDB", _
                    _CHECKIDAREATable.VALUEDBColumn)
        ' After this call the run has added 6 columns: the date column plus the five unnumbered
        ' area fields. In the area block VALUEn then lands at call 6 + n. Inserting a new column
        ' anywhere above would push every later call one further, for example the business-unit
        ' VALUE from 30 to 31.
        Me.Columns.Add(Me._CHECKIDAREA_VALUEDBColumn)
        ' VALUE1 through VALUE23 run without gaps. Each numbered view column reads the source
        ' field with the same number, never a shifted one. Adding VALUE24 would need a field on
        ' every check-ID table class, a member here, and a new block in each of the five check-ID
        ' runs to keep the blocks the same size.
        Me._CHECKIDAREA_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE1", _
                    _CHECKIDAREATable.VALUE1Column)
        ' VALUE1 has f = 6, so it is call 1 + 0 + 6 = 7. This agrees with 6 + n for n = 1.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE1Column)
        ' Each member name repeats the name string with a leading underscore and a trailing
        ' Column. For example, CHECKIDAREA_VALUE2 becomes _CHECKIDAREA_VALUE2Column, so the two
        ' can be checked against each other by eye.
        Me._CHECKIDAREA_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE2", _
                    _CHECKIDAREATable.VALUE2Column)
        ' This is call 8. The ModelColumn is constructed and stored in the member before it is
        ' added. If the constructor throws, the member keeps its previous value and this Add is
        ' not reached.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE2Column)
        ' VALUE3 is call 9. In this block the number in the field name equals n in 6 + n.
        Me._CHECKIDAREA_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE3", _
                    _CHECKIDAREATable.VALUE3Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE3Column)
        Me._CHECKIDAREA_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE4", _
                    _CHECKIDAREATable.VALUE4Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE4Column)
        Me._CHECKIDAREA_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE5", _
                    _CHECKIDAREATable.VALUE5Column)
        ' CHECKIDAREA_VALUE5 is call 11. The same field sits at calls 39, 67, 95 and 123 in the
        ' business-unit, department, firm and specialism blocks, each 28 calls after the one
        ' before.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE5Column)
        Me._CHECKIDAREA_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE6", _
                    _CHECKIDAREATable.VALUE6Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE6Column)
        Me._CHECKIDAREA_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE7", _
                    _CHECKIDAREATable.VALUE7Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE7Column)
        Me._CHECKIDAREA_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE8", _
                    _CHECKIDAREATable.VALUE8Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE8Column)
        Me._CHECKIDAREA_VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE9", _
                    _CHECKIDAREATable.VALUE9Column)
        ' VALUE9 is call 15, which is 6 + 9.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE9Column)
        Me._CHECKIDAREA_VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE10", _
                    _CHECKIDAREATable.VALUE10Column)
        ' VALUE10 is call 16. The numbers are not zero-padded, so the text CHECKIDAREA_VALUE1 is
        ' also a prefix of CHECKIDAREA_VALUE10 through CHECKIDAREA_VALUE19. A plain text search
        ' for VALUE1 therefore hits eleven columns of this block.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE10Column)
        ' A copy of the VALUE10 statement adapted to VALUE11 must change the number in three
        ' places: the member, the name string and the table property. The two Add lines must then
        ' name the same member.
        Me._CHECKIDAREA_VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE11", _
                    _CHECKIDAREATable.VALUE11Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE11Column)
        Me._CHECKIDAREA_VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE12", _
                    _CHECKIDAREATable.VALUE12Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE12Column)
        Me._CHECKIDAREA_VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE13", _
                    _CHECKIDAREATable.VALUE13Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE13Column)
        Me._CHECKIDAREA_VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE14", _
                    _CHECKIDAREATable.VALUE14Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE14Column)
        Me._CHECKIDAREA_VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE15", _
                    _CHECKIDAREATable.VALUE15Column)
        ' VALUE15 is call 21. Its f is 5 + 15 = 20, so once this line runs 20 of the 28 area
        ' columns are present.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE15Column)
        Me._CHECKIDAREA_VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE16", _
                    _CHECKIDAREATable.VALUE16Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE16Column)
        Me._CHECKIDAREA_VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE17", _
                    _CHECKIDAREATable.VALUE17Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE17Column)
        Me._CHECKIDAREA_VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE18", _
                    _CHECKIDAREATable.VALUE18Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE18Column)
        Me._CHECKIDAREA_VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE19", _
                    _CHECKIDAREATable.VALUE19Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE19Column)
        Me._CHECKIDAREA_VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE20", _
                    _CHECKIDAREATable.VALUE20Column)
        ' VALUE20 is call 26, three calls before the area block ends at 29.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE20Column)
        Me._CHECKIDAREA_VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE21", _
                    _CHECKIDAREATable.VALUE21Column)
        Me.Columns.Add(Me._CHECKIDAREA_VALUE21Column)
        Me._CHECKIDAREA_VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE22", _
                    _CHECKIDAREATable.VALUE22Column)
        ' VALUE22 is call 28, the next-to-last area column.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE22Column)
        ' VALUE23 closes the area block at Add call 29. The business-unit block starts at the next
        ' call with its own VALUE field.
        Me._CHECKIDAREA_VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDAREA_VALUE23", _
                    _CHECKIDAREATable.VALUE23Column)
        ' With this call the run has added 29 columns, the date column plus 28 area columns. The
        ' statement after it is the first to touch _CHECKIDBUSINESSUNITTable.
        Me.Columns.Add(Me._CHECKIDAREA_VALUE23Column)
        ' Business-unit block, Add calls 30 to 57. It has the same 28 fields in the same order as
        ' the area block. Three things must agree in each statement: the name prefix
        ' "CHECKIDBUSINESSUNIT_", the member name and _CHECKIDBUSINESSUNITTable. The compiler does
        ' not check that the string and the source table belong together. A copied line that keeps
        ' another table's variable still builds, but it binds the wrong data.
        Me._CHECKIDBUSINESSUNIT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE", _
                    _CHECKIDBUSINESSUNITTable.VALUEColumn)
        ' CHECKIDBUSINESSUNIT_VALUE is call 30, from 1 + 28 × 1 + 1. In this block VALUEn lands at
        ' call 34 + n.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUEColumn)
        ' Each block has its own members. _CHECKIDBUSINESSUNIT_VALUEFICColumn and
        ' _CHECKIDAREA_VALUEFICColumn hold different ModelColumn instances, even though they wrap
        ' fields of the same name on two tables.
        Me._CHECKIDBUSINESSUNIT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUEFIC", _
                    _CHECKIDBUSINESSUNITTable.VALUEFICColumn)
        ' This is call 31, with f = 2 in the business-unit block, 28 after the area VALUEFIC at
        ' call 3.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUEFICColumn)
        Me._CHECKIDBUSINESSUNIT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUEQMODE", _
                    _CHECKIDBUSINESSUNITTable.VALUEQMODEColumn)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUEQMODEColumn)
        Me._CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAM", _
                    _CHECKIDBUSINESSUNITTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAMColumn)
        Me._CHECKIDBUSINESSUNIT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUEDB", _
                    _CHECKIDBUSINESSUNITTable.VALUEDBColumn)
        ' This is call 34, since 1 + 28 + 5 = 34. It is the fifth column of the block and the last
        ' unnumbered one.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUEDBColumn)
        Me._CHECKIDBUSINESSUNIT_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE1", _
                    _CHECKIDBUSINESSUNITTable.VALUE1Column)
        ' VALUE1 of the business-unit block is call 35, which is 34 + 1.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE1Column)
        Me._CHECKIDBUSINESSUNIT_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE2", _
                    _CHECKIDBUSINESSUNITTable.VALUE2Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE2Column)
        Me._CHECKIDBUSINESSUNIT_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE3", _
                    _CHECKIDBUSINESSUNITTable.VALUE3Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE3Column)
        Me._CHECKIDBUSINESSUNIT_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE4", _
                    _CHECKIDBUSINESSUNITTable.VALUE4Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE4Column)
        Me._CHECKIDBUSINESSUNIT_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE5", _
                    _CHECKIDBUSINESSUNITTable.VALUE5Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE5Column)
        Me._CHECKIDBUSINESSUNIT_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE6", _
                    _CHECKIDBUSINESSUNITTable.VALUE6Column)
        ' No loop or count check runs in this method. Dropping one statement still builds and
        ' leaves 150 columns, with every later column one position earlier. Nothing here would
        ' report the change.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE6Column)
        Me._CHECKIDBUSINESSUNIT_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE7", _
                    _CHECKIDBUSINESSUNITTable.VALUE7Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE7Column)
        Me._CHECKIDBUSINESSUNIT_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE8", _
                    _CHECKIDBUSINESSUNITTable.VALUE8Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE8Column)
        Me._CHECKIDBUSINESSUNIT_VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE9", _
                    _CHECKIDBUSINESSUNITTable.VALUE9Column)
        ' VALUE9 is call 43 here and call 15 in the area block, 28 apart.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE9Column)
        Me._CHECKIDBUSINESSUNIT_VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE10", _
                    _CHECKIDBUSINESSUNITTable.VALUE10Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE10Column)
        Me._CHECKIDBUSINESSUNIT_VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE11", _
                    _CHECKIDBUSINESSUNITTable.VALUE11Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE11Column)
        Me._CHECKIDBUSINESSUNIT_VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE12", _
                    _CHECKIDBUSINESSUNITTable.VALUE12Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE12Column)
        Me._CHECKIDBUSINESSUNIT_VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE13", _
                    _CHECKIDBUSINESSUNITTable.VALUE13Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE13Column)
        Me._CHECKIDBUSINESSUNIT_VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE14", _
                    _CHECKIDBUSINESSUNITTable.VALUE14Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE14Column)
        Me._CHECKIDBUSINESSUNIT_VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE15", _
                    _CHECKIDBUSINESSUNITTable.VALUE15Column)
        ' VALUE15 is call 49, which is 34 + 15.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE15Column)
        Me._CHECKIDBUSINESSUNIT_VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE16", _
                    _CHECKIDBUSINESSUNITTable.VALUE16Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE16Column)
        Me._CHECKIDBUSINESSUNIT_VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE17", _
                    _CHECKIDBUSINESSUNITTable.VALUE17Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE17Column)
        Me._CHECKIDBUSINESSUNIT_VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE18", _
                    _CHECKIDBUSINESSUNITTable.VALUE18Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE18Column)
        Me._CHECKIDBUSINESSUNIT_VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE19", _
                    _CHECKIDBUSINESSUNITTable.VALUE19Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE19Column)
        Me._CHECKIDBUSINESSUNIT_VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE20", _
                    _CHECKIDBUSINESSUNITTable.VALUE20Column)
        ' VALUE20 is call 54, three calls before this block ends.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE20Column)
        Me._CHECKIDBUSINESSUNIT_VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE21", _
                    _CHECKIDBUSINESSUNITTable.VALUE21Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE21Column)
        Me._CHECKIDBUSINESSUNIT_VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE22", _
                    _CHECKIDBUSINESSUNITTable.VALUE22Column)
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE22Column)
        Me._CHECKIDBUSINESSUNIT_VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDBUSINESSUNIT_VALUE23", _
                    _CHECKIDBUSINESSUNITTable.VALUE23Column)
        ' Call 57 closes the business-unit block, so 1 + 2 × 28 = 57 columns have now been added.
        ' The department table is read for the first time in the next statement.
        Me.Columns.Add(Me._CHECKIDBUSINESSUNIT_VALUE23Column)
        ' Department block, Add calls 58 to 85, 28 columns. Every statement here must pair the
        ' "CHECKIDDEPARTMENT_" prefix with _CHECKIDDEPARTMENTTable and the matching
        ' CHECKIDDEPARTMENT member. The prefix keeps names such as CHECKIDDEPARTMENT_VALUE
        ' distinct from the VALUE fields of the other four check-ID tables.
        Me._CHECKIDDEPARTMENT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE", _
                    _CHECKIDDEPARTMENTTable.VALUEColumn)
        ' CHECKIDDEPARTMENT_VALUE is call 58, from 1 + 28 × 2 + 1. In this block VALUEn lands at
        ' call 62 + n.
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUEColumn)
        Me._CHECKIDDEPARTMENT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUEFIC", _
                    _CHECKIDDEPARTMENTTable.VALUEFICColumn)
        ' The department VALUEFIC is call 59. The matching area and business-unit columns are
        ' calls 3 and 31.
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUEFICColumn)
        Me._CHECKIDDEPARTMENT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUEQMODE", _
                    _CHECKIDDEPARTMENTTable.VALUEQMODEColumn)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUEQMODEColumn)
        Me._CHECKIDDEPARTMENT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUEINFOCONDPARAM", _
                    _CHECKIDDEPARTMENTTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUEINFOCONDPARAMColumn)
        Me._CHECKIDDEPARTMENT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUEDB", _
                    _CHECKIDDEPARTMENTTable.VALUEDBColumn)
        ' Call 62 completes the five unnumbered department fields. This VALUEDB sits 28 calls
        ' after the business-unit VALUEDB at call 34.
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUEDBColumn)
        Me._CHECKIDDEPARTMENT_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE1", _
                    _CHECKIDDEPARTMENTTable.VALUE1Column)
        ' VALUE1 is call 63, which is 62 + 1.
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE1Column)
        Me._CHECKIDDEPARTMENT_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE2", _
                    _CHECKIDDEPARTMENTTable.VALUE2Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE2Column)
        Me._CHECKIDDEPARTMENT_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE3", _
                    _CHECKIDDEPARTMENTTable.VALUE3Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE3Column)
        Me._CHECKIDDEPARTMENT_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE4", _
                    _CHECKIDDEPARTMENTTable.VALUE4Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE4Column)
        Me._CHECKIDDEPARTMENT_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE5", _
                    _CHECKIDDEPARTMENTTable.VALUE5Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE5Column)
        Me._CHECKIDDEPARTMENT_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE6", _
                    _CHECKIDDEPARTMENTTable.VALUE6Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE6Column)
        Me._CHECKIDDEPARTMENT_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE7", _
                    _CHECKIDDEPARTMENTTable.VALUE7Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE7Column)
        Me._CHECKIDDEPARTMENT_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE8", _
                    _CHECKIDDEPARTMENTTable.VALUE8Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE8Column)
        Me._CHECKIDDEPARTMENT_VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE9", _
                    _CHECKIDDEPARTMENTTable.VALUE9Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE9Column)
        Me._CHECKIDDEPARTMENT_VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE10", _
                    _CHECKIDDEPARTMENTTable.VALUE10Column)
        ' VALUE10 here is call 72, from 62 + 10. It is also 1 + 28 × 2 + 15 in the general rule,
        ' because VALUE10 has f = 15.
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE10Column)
        Me._CHECKIDDEPARTMENT_VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE11", _
                    _CHECKIDDEPARTMENTTable.VALUE11Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE11Column)
        Me._CHECKIDDEPARTMENT_VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE12", _
                    _CHECKIDDEPARTMENTTable.VALUE12Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE12Column)
        Me._CHECKIDDEPARTMENT_VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE13", _
                    _CHECKIDDEPARTMENTTable.VALUE13Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE13Column)
        Me._CHECKIDDEPARTMENT_VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE14", _
                    _CHECKIDDEPARTMENTTable.VALUE14Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE14Column)
        Me._CHECKIDDEPARTMENT_VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE15", _
                    _CHECKIDDEPARTMENTTable.VALUE15Column)
        ' VALUE15 is call 77, which is 62 + 15.
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE15Column)
        Me._CHECKIDDEPARTMENT_VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE16", _
                    _CHECKIDDEPARTMENTTable.VALUE16Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE16Column)
        Me._CHECKIDDEPARTMENT_VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE17", _
                    _CHECKIDDEPARTMENTTable.VALUE17Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE17Column)
        Me._CHECKIDDEPARTMENT_VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE18", _
                    _CHECKIDDEPARTMENTTable.VALUE18Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE18Column)
        Me._CHECKIDDEPARTMENT_VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE19", _
                    _CHECKIDDEPARTMENTTable.VALUE19Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE19Column)
        Me._CHECKIDDEPARTMENT_VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE20", _
                    _CHECKIDDEPARTMENTTable.VALUE20Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE20Column)
        Me._CHECKIDDEPARTMENT_VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE21", _
                    _CHECKIDDEPARTMENTTable.VALUE21Column)
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE21Column)
        Me._CHECKIDDEPARTMENT_VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE22", _
                    _CHECKIDDEPARTMENTTable.VALUE22Column)
        ' VALUE22 is call 84, one before this block closes.
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE22Column)
        ' VALUE23 closes the department block at Add call 85. The firm block follows with the same
        ' field order.
        Me._CHECKIDDEPARTMENT_VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDDEPARTMENT_VALUE23", _
                    _CHECKIDDEPARTMENTTable.VALUE23Column)
        ' Call 85 ends the department block, so 1 + 3 × 28 = 85 columns are in.
        Me.Columns.Add(Me._CHECKIDDEPARTMENT_VALUE23Column)
        ' Firm block, Add calls 86 to 113, 28 columns. The field order matches the area,
        ' business-unit and department blocks. Only the "CHECKIDFIRM_" prefix and
        ' _CHECKIDFIRMTable change, and each statement must keep those two in step with its member
        ' name.
        Me._CHECKIDFIRM_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE", _
                    _CHECKIDFIRMTable.VALUEColumn)
        ' CHECKIDFIRM_VALUE is call 86, from 1 + 28 × 3 + 1. In this block VALUEn lands at call 90
        ' + n, so VALUE20 is call 110.
        Me.Columns.Add(Me._CHECKIDFIRM_VALUEColumn)
        Me._CHECKIDFIRM_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUEFIC", _
                    _CHECKIDFIRMTable.VALUEFICColumn)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUEFICColumn)
        Me._CHECKIDFIRM_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUEQMODE", _
                    _CHECKIDFIRMTable.VALUEQMODEColumn)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUEQMODEColumn)
        Me._CHECKIDFIRM_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUEINFOCONDPARAM", _
                    _CHECKIDFIRMTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUEINFOCONDPARAMColumn)
        Me._CHECKIDFIRM_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUEDB", _
                    _CHECKIDFIRMTable.VALUEDBColumn)
        ' The firm VALUEDB is call 90, the fifth call of this block.
        Me.Columns.Add(Me._CHECKIDFIRM_VALUEDBColumn)
        Me._CHECKIDFIRM_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE1", _
                    _CHECKIDFIRMTable.VALUE1Column)
        ' VALUE1 is call 91.
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE1Column)
        Me._CHECKIDFIRM_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE2", _
                    _CHECKIDFIRMTable.VALUE2Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE2Column)
        Me._CHECKIDFIRM_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE3", _
                    _CHECKIDFIRMTable.VALUE3Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE3Column)
        Me._CHECKIDFIRM_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE4", _
                    _CHECKIDFIRMTable.VALUE4Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE4Column)
        Me._CHECKIDFIRM_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE5", _
                    _CHECKIDFIRMTable.VALUE5Column)
        ' VALUE5 here is call 95. This matches 1 + 28 × 3 + 10 in the general rule, because VALUE5
        ' has f = 10.
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE5Column)
        Me._CHECKIDFIRM_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE6", _
                    _CHECKIDFIRMTable.VALUE6Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE6Column)
        Me._CHECKIDFIRM_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE7", _
                    _CHECKIDFIRMTable.VALUE7Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE7Column)
        Me._CHECKIDFIRM_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE8", _
                    _CHECKIDFIRMTable.VALUE8Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE8Column)
        Me._CHECKIDFIRM_VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE9", _
                    _CHECKIDFIRMTable.VALUE9Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE9Column)
        Me._CHECKIDFIRM_VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE10", _
                    _CHECKIDFIRMTable.VALUE10Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE10Column)
        Me._CHECKIDFIRM_VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE11", _
                    _CHECKIDFIRMTable.VALUE11Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE11Column)
        Me._CHECKIDFIRM_VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE12", _
                    _CHECKIDFIRMTable.VALUE12Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE12Column)
        Me._CHECKIDFIRM_VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE13", _
                    _CHECKIDFIRMTable.VALUE13Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE13Column)
        Me._CHECKIDFIRM_VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE14", _
                    _CHECKIDFIRMTable.VALUE14Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE14Column)
        Me._CHECKIDFIRM_VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE15", _
                    _CHECKIDFIRMTable.VALUE15Column)
        ' VALUE15 is call 105, which is 90 + 15.
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE15Column)
        Me._CHECKIDFIRM_VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE16", _
                    _CHECKIDFIRMTable.VALUE16Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE16Column)
        Me._CHECKIDFIRM_VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE17", _
                    _CHECKIDFIRMTable.VALUE17Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE17Column)
        Me._CHECKIDFIRM_VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE18", _
                    _CHECKIDFIRMTable.VALUE18Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE18Column)
        Me._CHECKIDFIRM_VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE19", _
                    _CHECKIDFIRMTable.VALUE19Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE19Column)
        Me._CHECKIDFIRM_VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE20", _
                    _CHECKIDFIRMTable.VALUE20Column)
        ' VALUE20 is call 110.
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE20Column)
        Me._CHECKIDFIRM_VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE21", _
                    _CHECKIDFIRMTable.VALUE21Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE21Column)
        Me._CHECKIDFIRM_VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE22", _
                    _CHECKIDFIRMTable.VALUE22Column)
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE22Column)
        ' VALUE23 closes the firm block at Add call 113.
        Me._CHECKIDFIRM_VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDFIRM_VALUE23", _
                    _CHECKIDFIRMTable.VALUE23Column)
        ' Call 113 finishes four of the five check-ID blocks, so 1 + 4 × 28 = 113 columns are in
        ' so far.
        Me.Columns.Add(Me._CHECKIDFIRM_VALUE23Column)
        ' Specialism block, Add calls 114 to 141, 28 columns. This is the last of the five
        ' check-ID blocks. After it, the column count stands at 1 + 5 × 28 = 141.
        Me._CHECKIDSPECIALISM_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE", _
                    _CHECKIDSPECIALISMTable.VALUEColumn)
        ' CHECKIDSPECIALISM_VALUE is call 114, from 1 + 28 × 4 + 1. In this block VALUEn lands at
        ' call 118 + n, so VALUE23 will be call 141.
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUEColumn)
        Me._CHECKIDSPECIALISM_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUEFIC", _
                    _CHECKIDSPECIALISMTable.VALUEFICColumn)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUEFICColumn)
        Me._CHECKIDSPECIALISM_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUEQMODE", _
                    _CHECKIDSPECIALISMTable.VALUEQMODEColumn)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUEQMODEColumn)
        Me._CHECKIDSPECIALISM_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUEINFOCONDPARAM", _
                    _CHECKIDSPECIALISMTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUEINFOCONDPARAMColumn)
        Me._CHECKIDSPECIALISM_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUEDB", _
                    _CHECKIDSPECIALISMTable.VALUEDBColumn)
        ' The specialism VALUEDB is call 118. Across the five check-ID blocks the VALUEDB columns
        ' sit at calls 6, 34, 62, 90 and 118.
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUEDBColumn)
        Me._CHECKIDSPECIALISM_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE1", _
                    _CHECKIDSPECIALISMTable.VALUE1Column)
        ' VALUE1 is call 119.
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE1Column)
        Me._CHECKIDSPECIALISM_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE2", _
                    _CHECKIDSPECIALISMTable.VALUE2Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE2Column)
        Me._CHECKIDSPECIALISM_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE3", _
                    _CHECKIDSPECIALISMTable.VALUE3Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE3Column)
        Me._CHECKIDSPECIALISM_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE4", _
                    _CHECKIDSPECIALISMTable.VALUE4Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE4Column)
        Me._CHECKIDSPECIALISM_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE5", _
                    _CHECKIDSPECIALISMTable.VALUE5Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE5Column)
        Me._CHECKIDSPECIALISM_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE6", _
                    _CHECKIDSPECIALISMTable.VALUE6Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE6Column)
        Me._CHECKIDSPECIALISM_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE7", _
                    _CHECKIDSPECIALISMTable.VALUE7Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE7Column)
        Me._CHECKIDSPECIALISM_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE8", _
                    _CHECKIDSPECIALISMTable.VALUE8Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE8Column)
        Me._CHECKIDSPECIALISM_VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE9", _
                    _CHECKIDSPECIALISMTable.VALUE9Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE9Column)
        Me._CHECKIDSPECIALISM_VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE10", _
                    _CHECKIDSPECIALISMTable.VALUE10Column)
        ' VALUE10 is call 128, which is 118 + 10.
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE10Column)
        Me._CHECKIDSPECIALISM_VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE11", _
                    _CHECKIDSPECIALISMTable.VALUE11Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE11Column)
        Me._CHECKIDSPECIALISM_VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE12", _
                    _CHECKIDSPECIALISMTable.VALUE12Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE12Column)
        Me._CHECKIDSPECIALISM_VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE13", _
                    _CHECKIDSPECIALISMTable.VALUE13Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE13Column)
        Me._CHECKIDSPECIALISM_VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE14", _
                    _CHECKIDSPECIALISMTable.VALUE14Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE14Column)
        Me._CHECKIDSPECIALISM_VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE15", _
                    _CHECKIDSPECIALISMTable.VALUE15Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE15Column)
        Me._CHECKIDSPECIALISM_VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE16", _
                    _CHECKIDSPECIALISMTable.VALUE16Column)
        ' VALUE16 is call 134.
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE16Column)
        Me._CHECKIDSPECIALISM_VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE17", _
                    _CHECKIDSPECIALISMTable.VALUE17Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE17Column)
        Me._CHECKIDSPECIALISM_VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE18", _
                    _CHECKIDSPECIALISMTable.VALUE18Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE18Column)
        Me._CHECKIDSPECIALISM_VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE19", _
                    _CHECKIDSPECIALISMTable.VALUE19Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE19Column)
        Me._CHECKIDSPECIALISM_VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE20", _
                    _CHECKIDSPECIALISMTable.VALUE20Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE20Column)
        Me._CHECKIDSPECIALISM_VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE21", _
                    _CHECKIDSPECIALISMTable.VALUE21Column)
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE21Column)
        Me._CHECKIDSPECIALISM_VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE22", _
                    _CHECKIDSPECIALISMTable.VALUE22Column)
        ' VALUE22 is call 140, one before the last check-ID column.
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE22Column)
        ' VALUE23 closes the specialism block at Add call 141. The sign-table blocks after it have
        ' no numbered fields.
        Me._CHECKIDSPECIALISM_VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "CHECKIDSPECIALISM_VALUE23", _
                    _CHECKIDSPECIALISMTable.VALUE23Column)
        ' Call 141 is the last use of the 1 + 28 × k + f rule. The two sign blocks after it are 5
        ' wide, so their fields sit at 141 + f and 146 + f. A Nothing DCSIGNINFORM entry would
        ' stop the run while the next column is built, after these 141 calls.
        Me.Columns.Add(Me._CHECKIDSPECIALISM_VALUE23Column)
        ' DCSIGNINFORM block, Add calls 142 to 146. It holds only the five unnumbered fields, in
        ' the same order as the start of each check-ID block. Reading a numbered VALUE field from
        ' this table would need a matching property on DCSIGNINFORMTable, and none is used here.
        Me._DCSIGNINFORM_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNINFORM_VALUE", _
                    _DCSIGNINFORMTable.VALUEColumn)
        ' DCSIGNINFORM_VALUE is call 142, from 141 + 1. Its field part is the same as in
        ' CHECKIDAREA_VALUE and the other VALUE columns, and only the prefix keeps its name
        ' distinct.
        Me.Columns.Add(Me._DCSIGNINFORM_VALUEColumn)
        Me._DCSIGNINFORM_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNINFORM_VALUEFIC", _
                    _DCSIGNINFORMTable.VALUEFICColumn)
        ' This is call 143, with f = 2 in the sign block.
        Me.Columns.Add(Me._DCSIGNINFORM_VALUEFICColumn)
        Me._DCSIGNINFORM_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNINFORM_VALUEQMODE", _
                    _DCSIGNINFORMTable.VALUEQMODEColumn)
        ' This is call 144, with f = 3.
        Me.Columns.Add(Me._DCSIGNINFORM_VALUEQMODEColumn)
        Me._DCSIGNINFORM_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNINFORM_VALUEINFOCONDPARAM", _
                    _DCSIGNINFORMTable.VALUEINFOCONDPARAMColumn)
        ' This is call 145, with f = 4.
        Me.Columns.Add(Me._DCSIGNINFORM_VALUEINFOCONDPARAMColumn)
        Me._DCSIGNINFORM_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNINFORM_VALUEDB", _
                    _DCSIGNINFORMTable.VALUEDBColumn)
        ' Call 146 ends the DCSIGNINFORM block, from 141 + 5. The second sign table is read for
        ' the first time in the next statement. A Nothing DCSIGNKOMUPATTERN entry would therefore
        ' stop the run with 146 columns added.
        Me.Columns.Add(Me._DCSIGNINFORM_VALUEDBColumn)
        ' DCSIGNKOMUPATTERN block, Add calls 147 to 151, again five unnumbered fields. The
        ' "DCSIGNKOMUPATTERN_" prefix keeps these names apart from the DCSIGNINFORM columns, which
        ' carry the same field names.
        Me._DCSIGNKOMUPATTERN_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNKOMUPATTERN_VALUE", _
                    _DCSIGNKOMUPATTERNTable.VALUEColumn)
        ' DCSIGNKOMUPATTERN_VALUE is call 147, from 146 + 1. Its five fields follow in the same
        ' order as DCSIGNINFORM, so each sits exactly 5 calls after its DCSIGNINFORM twin. For
        ' example, VALUEQMODE is at calls 144 and 149.
        Me.Columns.Add(Me._DCSIGNKOMUPATTERN_VALUEColumn)
        Me._DCSIGNKOMUPATTERN_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNKOMUPATTERN_VALUEFIC", _
                    _DCSIGNKOMUPATTERNTable.VALUEFICColumn)
        ' This is call 148, with f = 2.
        Me.Columns.Add(Me._DCSIGNKOMUPATTERN_VALUEFICColumn)
        Me._DCSIGNKOMUPATTERN_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNKOMUPATTERN_VALUEQMODE", _
                    _DCSIGNKOMUPATTERNTable.VALUEQMODEColumn)
        ' This is call 149, with f = 3.
        Me.Columns.Add(Me._DCSIGNKOMUPATTERN_VALUEQMODEColumn)
        Me._DCSIGNKOMUPATTERN_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNKOMUPATTERN_VALUEINFOCONDPARAM", _
                    _DCSIGNKOMUPATTERNTable.VALUEINFOCONDPARAMColumn)
        ' This is call 150, with f = 4, one before the end.
        Me.Columns.Add(Me._DCSIGNKOMUPATTERN_VALUEINFOCONDPARAMColumn)
        ' This is the last member assignment in the method. Across all 151 statements no two name
        ' strings are alike. Each name pairs one of the eight table keys with one field, and each
        ' key and field pair appears only once.
        Me._DCSIGNKOMUPATTERN_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)( _
                    "DCSIGNKOMUPATTERN_VALUEDB", _
                    _DCSIGNKOMUPATTERNTable.VALUEDBColumn)
        ' The 151st and last Add call. Anything that expects the full set to be present can only
        ' rely on it after this line, once every block above has been added without an exception.
        Me.Columns.Add(Me._DCSIGNKOMUPATTERN_VALUEDBColumn)
    End Sub


End Class


End Namespace
