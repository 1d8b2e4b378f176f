' Defines two reference-set tables nested in the AKTEST13View model view, plus typed accessors for
' the view's row class. Each table registers eleven columns in a fixed order and tags three of
' them with a ColFunction extended property. Each table creates rows through NewRow, which passes
' a fresh typed row to InitRow so its primary key starts out as the row's RowIdentifier. The typed
' row classes hold no data of their own: every property casts the row's _container back to the
' owning table and reads or writes through the base Get and Set with that table's column object.
' AKTEST13RowView works the same way against the AKTEST13View container, exposing decimal and
' string columns under DisplayName captions that in several cases differ from the property names.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Tools
Imports PatConstants
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEST13View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ERFVIELZW4INFCPARTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Registers the columns in the order rows and bound views will see them. Each of the
            ''' three trailing VALUE1 to VALUE3 columns gets its ColFunction tag right after it is
            ''' added. The key "ColFunction" and the tag words are plain strings, so they must stay
            ''' exactly as written for anything that looks them up by name.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' VALUE1 is marked as the CONTEXT column of the set, VALUE2 as QMODE and VALUE3 as
                ' INFOCONDPARAM; the typed row properties VALUE1 to VALUE3 read these same
                ' columns.
                VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
            End Sub

            ''' <summary>
            ''' Gives every freshly created row a key before callers see it by copying the row's own
            ''' RowIdentifier into PrimaryKeyColumn. The same row object is returned, so NewRow can
            ''' pass it straight through. Without this step a new row would keep whatever value its
            ''' key column starts with.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the typed row bound to this table and runs it through InitRow, so callers
            ''' receive an ERFVIELZW4INFCPARRow with its key already filled. The declared return
            ''' type is ModelRowBase, so callers need a cast to reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW4INFCPARRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates; otherwise anything relying on RowType
            ''' to describe the rows would disagree with the rows actually produced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ERFVIELZW4INFCPARRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as a REFSET kind; both nested tables in this file return the
            ''' same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.REFSET
                End Get
            End Property

            ''' <summary>
            ''' Typed row that stores nothing itself: each property call goes to the base Get or Set
            ''' with the matching column object taken from the owning table.
            ''' </summary>
            Public Class ERFVIELZW4INFCPARRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties below cast _container back to ERFVIELZW4INFCPARTable, so a row is
                ''' only usable through them while its container is such a table.
                ''' </summary>
                Public Sub New(table As ERFVIELZW4INFCPARTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each getter and setter casts _container with CType. If the container were
                ''' another reference type, the cast would throw InvalidCastException; if it were
                ''' Nothing, reaching the column field would throw NullReferenceException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the one Integer-typed property of the row; all other properties are
                ''' strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB sits between the descriptive VALUE columns and the three tagged columns,
                ''' matching the order in AddColumns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column tagged CONTEXT in AddColumns.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column tagged QMODE in AddColumns.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).VALUE2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column tagged INFOCONDPARAM in AddColumns.
                ''' </summary>
                Public Property VALUE3() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW4INFCPARTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW4INFCPARTable).VALUE3Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Second reference-set table, with the same eleven-column layout, ColFunction tags, key
        ''' seeding and REFSET kind as ERFVIELZW4INFCPARTable. Its columns are ReadOnly instance
        ''' fields, so each table object owns one fixed set of column objects, and its rows reach
        ''' them through the container cast.
        ''' </summary>
        Public Class ERFVIELZW5INFCPARTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. In VB, field initializers run after
            ''' MyBase.New and before the rest of the constructor body, so these columns already
            ''' exist when the constructors call AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and is created with 0 as its second argument, where
            ''' the string columns are given Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)

            ''' <summary>
            ''' Parameterless form with no parent table. It is Protected, so outside code must go
            ''' through the constructor that takes a parent, while Clone can still use this one to
            ''' build the copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERFVIELZW5INFCPAR")
                ' Columns are added before InitClass runs, so whatever InitClass does already sees
                ' the full column set.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Ties the new table to its AKTEST13Table parent under the same ERFVIELZW5INFCPAR
            ''' name, then repeats the column registration and InitClass call of the parameterless
            ''' form.
            ''' </summary>
            Public Sub New(parentTable As AKTEST13Table)
                MyBase.New("ERFVIELZW5INFCPAR", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a parentless table of the same type, which gets its own fresh column objects
            ''' from its field initializers, and hands it to InitClone to finish the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ERFVIELZW5INFCPARTable())
            End Function

            ''' <summary>
            ''' Same order and tags as the ERFVIELZW4INFCPAR table, so the two sets line up column
            ''' for column; changing one without the other would make them differ.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' VALUE1 to VALUE3 are all String columns created with the same Nothing argument,
                ' so these ColFunction tags are what tell CONTEXT, QMODE and INFOCONDPARAM apart.
                VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
            End Sub

            ''' <summary>
            ''' Seeds the key column with the row's RowIdentifier, so two rows created by NewRow
            ''' carry different keys exactly when their RowIdentifiers differ.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns the typed row already keyed by InitRow, declared as ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW5INFCPARRow(Me))
            End Function

            ''' <summary>
            ''' Has to stay in step with the class constructed in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ERFVIELZW5INFCPARRow)
                End Get
            End Property

            ''' <summary>
            ''' Same REFSET classification as the ERFVIELZW4INFCPAR table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.REFSET
                End Get
            End Property

            ''' <summary>
            ''' Typed row for this table; like its sibling, it forwards every property to the base
            ''' Get and Set with this table's column fields.
            ''' </summary>
            Public Class ERFVIELZW5INFCPARRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Properties below cast _container to ERFVIELZW5INFCPARTable, so the row must
                ''' belong to such a table.
                ''' </summary>
                Public Sub New(table As ERFVIELZW5INFCPARTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the IsPKey column, which InitRow filled with the row's
                ''' RowIdentifier when the row came from NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer to match IDXColumn, the one ModelColumn(Of Integer) in the table.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Mirrors VALUEDBColumn, the last untagged column added before the three tagged
                ''' ones.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column tagged CONTEXT.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column tagged QMODE.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).VALUE2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column tagged INFOCONDPARAM.
                ''' </summary>
                Public Property VALUE3() As String
                    Get
                        Return Me.Get(CType(Me._container, ERFVIELZW5INFCPARTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, ERFVIELZW5INFCPARTable).VALUE3Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class AKTEST13RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row view properties cast _container to AKTEST13View rather than to a table, and use
            ''' the generic Get(Of T) and Set(Of T) with the property's own type. DisplayName is
            ''' what TypeDescriptor-based consumers, such as data-bound grids, show as the caption;
            ''' here it drops the AKTEST13_ prefix.
            ''' </summary>
            <DisplayName("BETEIL")>
            Public Property AKTEST13_BETEIL() As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_BETEILColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_BETEILColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' First of three decimal ANTFAK columns, each read and written through its own
            ''' AKTEST13View column.
            ''' </summary>
            <DisplayName("ANTFAK1")>
            Public Property AKTEST13_ANTFAK1() As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_ANTFAK1Column)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_ANTFAK1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Same decimal access pattern as ANTFAK1, against the ANTFAK2 column.
            ''' </summary>
            <DisplayName("ANTFAK2")>
            Public Property AKTEST13_ANTFAK2() As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_ANTFAK2Column)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_ANTFAK2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Same decimal access pattern as ANTFAK1, against the ANTFAK3 column.
            ''' </summary>
            <DisplayName("ANTFAK3")>
            Public Property AKTEST13_ANTFAK3() As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_ANTFAK3Column)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_ANTFAK3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal ANTEIL column; its caption again drops the AKTEST13_ prefix.
            ''' </summary>
            <DisplayName("ANTEIL")>
            Public Property AKTEST13_ANTEIL() As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_ANTEILColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(CType(Me._container, AKTEST13View).AKTEST13_ANTEILColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Starts the ERFID group, whose suffixes VALUE, VALUEFIC, VALUEQMODE,
            ''' VALUEINFOCONDPARAM and VALUEDB mirror the column names of the reference-set tables.
            ''' The caption diverges from the property name: this VALUE column is shown as
            ''' ERFID_DESC, while ERFID_VALUEDB below takes the plain caption ERFID.
            ''' </summary>
            <DisplayName("ERFID_DESC")>
            Public Property ERFID_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Here the caption equals the property name, unlike the VALUE and VALUEDB members of
            ''' the group.
            ''' </summary>
            <DisplayName("ERFID_VALUEFIC")>
            Public Property ERFID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption equals the property name; the string passes through unchanged in both
            ''' directions.
            ''' </summary>
            <DisplayName("ERFID_VALUEQMODE")>
            Public Property ERFID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption equals the property name, as for VALUEFIC and VALUEQMODE.
            ''' </summary>
            <DisplayName("ERFID_VALUEINFOCONDPARAM")>
            Public Property ERFID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB column carries the bare group name as its caption, so a bound view
            ''' labels this value ERFID and the descriptive value ERFID_DESC.
            ''' </summary>
            <DisplayName("ERFID")>
            Public Property ERFID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ERFVIELZW1 group, following the same caption scheme as ERFID: VALUE is shown with a
            ''' _DESC suffix.
            ''' </summary>
            <DisplayName("ERFVIELZW1_DESC")>
            Public Property ERFVIELZW1_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption equals the property name within the ERFVIELZW1 group.
            ''' </summary>
            <DisplayName("ERFVIELZW1_VALUEFIC")>
            Public Property ERFVIELZW1_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same string pass-through against the ERFVIELZW1_VALUEQMODE column.
            ''' </summary>
            <DisplayName("ERFVIELZW1_VALUEQMODE")>
            Public Property ERFVIELZW1_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same string pass-through against the ERFVIELZW1_VALUEINFOCONDPARAM column.
            ''' </summary>
            <DisplayName("ERFVIELZW1_VALUEINFOCONDPARAM")>
            Public Property ERFVIELZW1_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB takes the bare ERFVIELZW1 caption, matching the ERFID pattern.
            ''' </summary>
            <DisplayName("ERFVIELZW1")>
            Public Property ERFVIELZW1_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW1_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ERFVIELZW2 group, with the same _DESC caption for its VALUE column.
            ''' </summary>
            <DisplayName("ERFVIELZW2_DESC")>
            Public Property ERFVIELZW2_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption equals the property name within the ERFVIELZW2 group.
            ''' </summary>
            <DisplayName("ERFVIELZW2_VALUEFIC")>
            Public Property ERFVIELZW2_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same string pass-through against the ERFVIELZW2_VALUEQMODE column.
            ''' </summary>
            <DisplayName("ERFVIELZW2_VALUEQMODE")>
            Public Property ERFVIELZW2_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same string pass-through against the ERFVIELZW2_VALUEINFOCONDPARAM column.
            ''' </summary>
            <DisplayName("ERFVIELZW2_VALUEINFOCONDPARAM")>
            Public Property ERFVIELZW2_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB takes the bare ERFVIELZW2 caption.
            ''' </summary>
            <DisplayName("ERFVIELZW2")>
            Public Property ERFVIELZW2_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW2_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ERFVIELZW3 group, again showing its VALUE column as ERFVIELZW3_DESC.
            ''' </summary>
            <DisplayName("ERFVIELZW3_DESC")>
            Public Property ERFVIELZW3_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW3_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW3_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption equals the property name, following the VALUEFIC pattern of the earlier
            ''' groups.
            ''' </summary>
            <DisplayName("ERFVIELZW3_VALUEFIC")>
            Public Property ERFVIELZW3_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW3_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST13View).ERFVIELZW3_VALUEFICColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
