Imports ObroFen.Data

Namespace BaseTypes.P6.AKTE

Partial Public Class AKTEView

    Partial Public Class AKTETable

        ''' <summary>
        ''' The case's value tables that CytaRia's case entity (BusinessLogic.P6.Entities.Akte) reads
        ''' through the relation "AKTE_" plus the table name, each with the columns it reads: the
        ''' table name, then its columns after PKEY, REFPKEY and IDX.
        ''' </summary>
        Private Shared ReadOnly ValueTables As String()() = {
            New String() {"UIDBEABER", "VALUEDB"},
            New String() {"BMERKIDBER", "IDDB", "VALUEDB"},
            New String() {"MENGEIDBER", "IDDB", "VALUEDB"},
            New String() {"VARFLDIDBER", "IDDB", "VALUEDB"},
            New String() {"VIELZWIDBER", "IDDB", "VALUEDB"},
            New String() {"KLASSPATENTBER", "VALUE", "VALUE1", "VALUE2", "VALUE3", "VALUE4"},
            New String() {"BV_ADRSBER"},
            New String() {"BV_ERFBER"},
            New String() {"BV_BENLNDBER"},
            New String() {"BV_AMTAZIDBER", "IDDB", "AMTAZIDBER", "AMTAZDTIDBER"},
            New String() {"BV_BDMERKIDBER", "IDDB", "BDMERKIDBER", "BDMERKDTIDBER", "BDMERKPERSIDBER"},
            New String() {"BV_BETRAGIDBER", "IDDB", "BETRAGIDBER", "BETRAGWSLIDBER", "BETRAGDATIDBER"},
            New String() {"BV_ERGGERICHTBER", "ERGGERICHTBER", "ERGZNRBER", "ERGTXTBER", "ERGVERFARTBER", "ERGAKTZEIBER", "ERGDATEINRBER", "ERGDATVERKBER", "ERGDATZUGBER"},
            New String() {"BV_PRIOAZBER", "PRIOAZBER", "PRIODTBER", "PRIOLDBER", "PRIOTEILBER", "PRIOUZBER", "PRIOBLGVRHBER"},
            New String() {"BV_SENIOAZBER", "SENIOAZBER", "SENIODTBER", "SENIOLDBER", "SENIOANMAZBER", "SENIOANMDTBER", "SENIOPRIDTBER", "SENIOSTBER", "SENIOAUSWOBER", "SENIOTEILBER"}}

        ''' <summary>
        ''' Builds the value tables and their relations; the designations (BV_BENLNDBER) hold their
        ''' country, agreement and status each in a child table of their own, related as
        ''' "BV_BENLNDBER_" plus its name.
        ''' </summary>
        Private Sub CreateValueTables()
            For Each definition In ValueTables
                Dim table As New ValueTable(definition(0), Me, definition.Skip(1))
                CreateRelation("AKTE_" & table.Name, Columns.Column("PKEY"), table.Columns.Column("REFPKEY"), True)
                If table.Name = "BV_BENLNDBER" Then
                    For Each childName In {"BENLNDBER", "BENABKOMMBER", "BENSTATBER"}
                        Dim child As New ValueTable(childName, table, {"VALUEDB"})
                        table.CreateChildRelation("BV_BENLNDBER_" & childName, child)
                    Next
                End If
            Next
        End Sub
    End Class

    ''' <summary>A value table of the case: PKEY, REFPKEY and IDX, then text columns.</summary>
    Public Class ValueTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public Sub New(name As String, parentTable As ObroFen.Data.Specialized.ModelTable, valueColumns As IEnumerable(Of String))
            MyBase.New(name, parentTable)
            Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True})
            Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing))
            Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0))
            For Each columnName In valueColumns
                Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)(columnName, Nothing))
            Next
            InitClass()
        End Sub

        Friend Sub CreateChildRelation(name As String, child As ValueTable)
            CreateRelation(name, Columns.Column("PKEY"), child.Columns.Column("REFPKEY"), True)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ValueTable(Name, Nothing, {}))
        End Function
    End Class
End Class
End Namespace
