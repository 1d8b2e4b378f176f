Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST03View
    Inherits ModelView

    ''' <summary>
    ''' Read-only access to the sign target date column. Both type arguments are String, so callers
    ''' get this column as text, not as a date type. Changing either type argument changes the
    ''' property type that every caller binds to. Like every getter here, it returns its field
    ''' directly, with no setter, no lazy creation and no check. If the field is unassigned, the
    ''' getter returns Nothing. While the field is unchanged, every call returns the same object.
    ''' </summary>
    Public ReadOnly Property FRMOST03_DCSIGNTARGETDATEColumn As ModelColumn(Of String, String)
        Get
            ' The target date is the first of the 145 properties and the only one whose name
            ' starts with FRMOST03 instead of CHECKID or DCSIGNINFORM. A name search for CHECKID
            ' or DCSIGNINFORM therefore never returns it. A search for the text DCSIGN matches it
            ' together with the four sign-info columns, giving five results.
            Return _FRMOST03_DCSIGNTARGETDATEColumn
        End Get
    End Property

    ''' <summary>
    ''' The area check group starts here. Each check group (area, business unit, department, firm
    ''' and specialism) has the same layout. First come five named columns: VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Then come the numbered columns VALUE1 through
    ''' VALUE23. That makes 28 columns per group. The groups differ only by their prefix.
    ''' </summary>
    Public ReadOnly Property CHECKIDAREA_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' Each getter returns the field whose name is its own property name with a leading
            ' underscore, so CHECKIDAREA_VALUEColumn returns _CHECKIDAREA_VALUEColumn. A new
            ' column needs both names in that form. A getter that returned the field of a
            ' neighbouring column would still compile, because all the fields share one column
            ' type. In file order this is property 2, the first of the area group's 28 properties
            ' (2 to 29).
            Return _CHECKIDAREA_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Each name joins the group prefix, an underscore, the column suffix and the word Column. The
    ''' suffix VALUEFIC has no separator between VALUE and FIC. So a test for names that start with
    ''' CHECKIDAREA_VALUE matches this column and all 27 other area columns, not only the plain
    ''' VALUE column. This is group position 2 and property 3.
    ''' </summary>
    Public ReadOnly Property CHECKIDAREA_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' QMODE is group position 3 and property 4 overall. The text VALUEQMODE appears in six names:
    ''' one in each of the five check groups and one in the sign-info group.
    ''' </summary>
    Public ReadOnly Property CHECKIDAREA_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' INFOCONDPARAM is group position 4 and property 5. FIC, QMODE and INFOCONDPARAM also exist in
    ''' the sign-info group. So the suffixes VALUE, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM each
    ''' appear six times across the class.
    ''' </summary>
    Public ReadOnly Property CHECKIDAREA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' VALUEDB is the last of the five named columns in every check group. The numbered columns
    ''' always follow it directly.
    ''' </summary>
    Public ReadOnly Property CHECKIDAREA_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            ' VALUEDB is group position 5 and property 6. It is the one named suffix that the
            ' sign-info group lacks, so VALUEDB appears only five times. A loop over the named
            ' suffixes that also covers DCSIGNINFORM must stop after INFOCONDPARAM for that group.
            Return _CHECKIDAREA_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The numbered columns run from 1 to 23 without a gap in every check group. Every one has the
    ''' same String, String column type as the named columns.
    ''' </summary>
    Public ReadOnly Property CHECKIDAREA_VALUE1Column As ModelColumn(Of String, String)
        Get
            ' Within a check group, the numbered column VALUEn sits at position n + 5, because the
            ' five named columns come first. So VALUE1 is position 6 and VALUE23 is position 28.
            ' For the area group the overall property index is n + 6, which makes this property 7.
            Return _CHECKIDAREA_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE2Column As ModelColumn(Of String, String)
        Get
            ' The text CHECKIDAREA_VALUE2 starts five names: VALUE2 and VALUE20 to VALUE23. Code
            ' that picks a column by a name prefix instead of the full name would get all five
            ' here. Only the full property name, ending in Column, is unique.
            Return _CHECKIDAREA_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE8Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE9Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE10Column As ModelColumn(Of String, String)
        Get
            ' From VALUE10 on, the numbers have two digits. An ordinal sort on the full area
            ' property names puts digits before letters and 0 before C. It yields VALUE10 to
            ' VALUE19, VALUE1, VALUE20 to VALUE23, VALUE2, VALUE3 to VALUE9, and then VALUE,
            ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. That is far from file order.
            Return _CHECKIDAREA_VALUE10Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE11Column As ModelColumn(Of String, String)
        Get
            ' VALUE11 is one of eleven names that start with CHECKIDAREA_VALUE1: VALUE1 and
            ' VALUE10 to VALUE19. So matching on that text alone cannot single out VALUE1. By the
            ' n + 5 rule this is group position 16, and it is property 17.
            Return _CHECKIDAREA_VALUE11Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE12Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE12Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE13Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE13Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE14Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE14Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE15Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE15Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE16Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE16Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE17Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE17Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE18Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE18Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE19Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE19Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE20Column As ModelColumn(Of String, String)
        Get
            ' VALUE20 to VALUE23 are the last four numbered columns. VALUE20 is group position 25
            ' and property 26, so the area group ends three properties later, at 29.
            Return _CHECKIDAREA_VALUE20Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE21Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE21Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDAREA_VALUE22Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDAREA_VALUE22Column
        End Get
    End Property

    ''' <summary>
    ''' VALUE23 is the highest number in every check group. No check group exposes a VALUE24 or a
    ''' VALUE0.
    ''' </summary>
    Public ReadOnly Property CHECKIDAREA_VALUE23Column As ModelColumn(Of String, String)
        Get
            ' This is group position 28 and property 29, the end of the area block. For group g,
            ' counting 0 for area up to 4 for specialism, the block spans properties 2 + 28g
            ' through 29 + 28g. For specialism that gives 114 to 141.
            Return _CHECKIDAREA_VALUE23Column
        End Get
    End Property

    ''' <summary>
    ''' The business unit check group starts here. It has the same 28 columns as the area group in
    ''' the same order, from VALUE through VALUEDB and then VALUE1 to VALUE23.
    ''' </summary>
    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' The business unit VALUE column is property 30. The overall index of any check-group
            ' column is 1 + 28g + p, where g is the group (area 0, business unit 1, department 2,
            ' firm 3, specialism 4) and p is the position from 1 to 28. Here g = 1 and p = 1 give
            ' 30.
            Return _CHECKIDBUSINESSUNIT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            ' Position 2, so 1 + 28 + 2 = 31. CHECKIDBUSINESSUNIT is the longest of the five check
            ' prefixes at 19 characters. So CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAMColumn is the
            ' longest property name in the class.
            Return _CHECKIDBUSINESSUNIT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            ' Position 3 in the business unit group, property 32.
            Return _CHECKIDBUSINESSUNIT_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            ' Position 4 in the business unit group, property 33.
            Return _CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            ' Position 5 and property 34. The business unit numbered columns then run from
            ' property 35 (VALUE1) to property 57 (VALUE23), which is 34 + n for VALUEn.
            Return _CHECKIDBUSINESSUNIT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE1Column As ModelColumn(Of String, String)
        Get
            ' This is g = 1 and p = 6, so 1 + 28 + 6 = 35, the first numbered column of the second
            ' group.
            Return _CHECKIDBUSINESSUNIT_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE8Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE9Column
        End Get
    End Property

    ''' <summary>
    ''' VALUE10 is position 15 (10 + 5), so 1 + 28 + 15 = 44.
    ''' </summary>
    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE10Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE10Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE11Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE11Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE12Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE12Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE13Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE13Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE14Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE14Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE15Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE15Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE16Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE16Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE17Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE17Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE18Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE18Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE19Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE19Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE20Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE20Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE21Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE21Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE22Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDBUSINESSUNIT_VALUE22Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDBUSINESSUNIT_VALUE23Column As ModelColumn(Of String, String)
        Get
            ' Position 28 gives 1 + 28 + 28 = 57, the last business unit property. The department
            ' group starts at 58.
            Return _CHECKIDBUSINESSUNIT_VALUE23Column
        End Get
    End Property

    ''' <summary>
    ''' The department check group starts here. It has the same 28-column layout as the area and
    ''' business unit groups, with the CHECKIDDEPARTMENT prefix.
    ''' </summary>
    Public ReadOnly Property CHECKIDDEPARTMENT_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' This is g = 2 and p = 1, so 1 + 56 + 1 = 58. Department properties span 58 to 85.
            Return _CHECKIDDEPARTMENT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            ' Position 2 in the department group, property 59.
            Return _CHECKIDDEPARTMENT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            ' Position 4 in the department group, property 61.
            Return _CHECKIDDEPARTMENT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            ' Position 5 and property 62. VALUEn in this group is property 62 + n.
            Return _CHECKIDDEPARTMENT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE1Column As ModelColumn(Of String, String)
        Get
            ' VALUE1 is position 6, so 1 + 56 + 6 = 63.
            Return _CHECKIDDEPARTMENT_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE8Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE9Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE10Column As ModelColumn(Of String, String)
        Get
            ' VALUE10 is position 15, so 1 + 56 + 15 = 72.
            Return _CHECKIDDEPARTMENT_VALUE10Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE11Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE11Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE12Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE12Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE13Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE13Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE14Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE14Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE15Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE15Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE16Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE16Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE17Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE17Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE18Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE18Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE19Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE19Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE20Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE20Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE21Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE21Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE22Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDDEPARTMENT_VALUE22Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDDEPARTMENT_VALUE23Column As ModelColumn(Of String, String)
        Get
            ' Position 28 gives 1 + 56 + 28 = 85, the end of the department block.
            Return _CHECKIDDEPARTMENT_VALUE23Column
        End Get
    End Property

    ''' <summary>
    ''' The firm check group starts here. It has the same 28-column layout as the other check
    ''' groups, with the CHECKIDFIRM prefix.
    ''' </summary>
    Public ReadOnly Property CHECKIDFIRM_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' This is g = 3 and p = 1, so 1 + 84 + 1 = 86. Firm properties span 86 to 113.
            Return _CHECKIDFIRM_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            ' Position 2 in the firm group, property 87.
            Return _CHECKIDFIRM_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            ' Position 4 in the firm group, property 89.
            Return _CHECKIDFIRM_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            ' Position 5 and property 90. VALUEn in the firm group is property 90 + n.
            Return _CHECKIDFIRM_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE1Column As ModelColumn(Of String, String)
        Get
            ' VALUE1 is position 6, so 1 + 84 + 6 = 91.
            Return _CHECKIDFIRM_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE7Column As ModelColumn(Of String, String)
        Get
            ' For example, VALUE7 is position 7 + 5 = 12, so 1 + 84 + 12 = 97, matching 90 + 7.
            Return _CHECKIDFIRM_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE8Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE9Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE10Column As ModelColumn(Of String, String)
        Get
            ' VALUE10 is position 15, so 1 + 84 + 15 = 100.
            Return _CHECKIDFIRM_VALUE10Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE11Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE11Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE12Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE12Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE13Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE13Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE14Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE14Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE15Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE15Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE16Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE16Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE17Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE17Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE18Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE18Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE19Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE19Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE20Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE20Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE21Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE21Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE22Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDFIRM_VALUE22Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDFIRM_VALUE23Column As ModelColumn(Of String, String)
        Get
            ' Position 28 gives 1 + 84 + 28 = 113, the end of the firm block.
            Return _CHECKIDFIRM_VALUE23Column
        End Get
    End Property

    ''' <summary>
    ''' The specialism check group starts here. It is the last of the five check groups and has the
    ''' same 28-column layout. After VALUE23, the sign-info group follows with a shorter layout.
    ''' </summary>
    Public ReadOnly Property CHECKIDSPECIALISM_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' This is g = 4 and p = 1, so 1 + 112 + 1 = 114. The prefixes CHECKIDSPECIALISM and
            ' CHECKIDDEPARTMENT are both 17 characters long, so the names in these two groups
            ' match in length column for column.
            Return _CHECKIDSPECIALISM_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            ' Position 3 in the specialism group, property 116.
            Return _CHECKIDSPECIALISM_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            ' Position 5 and property 118. This is the fifth and last VALUEDB column in the class.
            Return _CHECKIDSPECIALISM_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE1Column As ModelColumn(Of String, String)
        Get
            ' VALUE1 is position 6, so 1 + 112 + 6 = 119.
            Return _CHECKIDSPECIALISM_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE8Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE9Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE10Column As ModelColumn(Of String, String)
        Get
            ' VALUE10 is position 15, so 1 + 112 + 15 = 128.
            Return _CHECKIDSPECIALISM_VALUE10Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE11Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE11Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE12Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE12Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE13Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE13Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE14Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE14Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE15Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE15Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE16Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE16Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE17Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE17Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE18Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE18Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE19Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE19Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE20Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE20Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE21Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE21Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE22Column As ModelColumn(Of String, String)
        Get
            Return _CHECKIDSPECIALISM_VALUE22Column
        End Get
    End Property

    Public ReadOnly Property CHECKIDSPECIALISM_VALUE23Column As ModelColumn(Of String, String)
        Get
            ' Position 28 gives 1 + 112 + 28 = 141, the last numbered column. A prefix test on
            ' CHECKID selects exactly 5 × 28 = 140 properties: those from 2 to 141.
            Return _CHECKIDSPECIALISM_VALUE23Column
        End Get
    End Property

    ''' <summary>
    ''' The sign-info group has only four columns: the value and its FIC, QMODE and INFOCONDPARAM
    ''' columns. Unlike the five check groups, it has no DB column and no numbered VALUE1 to VALUE23
    ''' columns. Code that walks the groups by a shared name pattern therefore cannot treat this
    ''' group like the check groups.
    ''' </summary>
    Public ReadOnly Property DCSIGNINFORM_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' The sign-info block follows the last check group directly, so its first column is
            ' property 1 + 140 + 1 = 142. The 1 + 28g + p rule does not apply to this block.
            Return _DCSIGNINFORM_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property DCSIGNINFORM_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            ' FIC is property 143. Its position within the sign-info group, 2, matches its
            ' position in the check groups.
            Return _DCSIGNINFORM_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property DCSIGNINFORM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            ' QMODE is property 144 and position 3, again matching the check groups.
            Return _DCSIGNINFORM_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' INFOCONDPARAM is the last column of the sign-info group and the last column exposed here. In
    ''' total there are 145 properties: the target date, 5 check groups of 28 columns each, and 4
    ''' sign-info columns.
    ''' </summary>
    Public ReadOnly Property DCSIGNINFORM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            ' Counting by suffix gives the same total. VALUE, VALUEFIC, VALUEQMODE and
            ' VALUEINFOCONDPARAM occur six times each (24). VALUEDB occurs five times. The 23
            ' numbered suffixes occur five times each (115). Adding the target date gives 24 + 5 +
            ' 115 + 1 = 145.
            Return _DCSIGNINFORM_VALUEINFOCONDPARAMColumn
        End Get
    End Property

End Class
End Namespace
