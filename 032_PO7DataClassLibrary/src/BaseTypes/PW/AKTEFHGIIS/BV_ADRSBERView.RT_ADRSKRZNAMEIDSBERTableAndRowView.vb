' Defines a technical table nested in the BV_ADRSBERView model view, with its row class, and adds
' typed accessors to the view's row view. The table registers eight columns in a fixed order.
' Every row it hands out through NewRow first passes through InitRow, which copies the row's own
' RowIdentifier into the primary key before the caller sees the row. Row properties on both levels
' read and write through the generic Get and Set of their base classes. Each property first casts
' the shared _container back to the concrete table or view so that the strongly typed column
' fields can be reached. The row view's properties come in groups that reuse the table's suffixes
' VALUE, VALUEDB, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM, and each carries a DisplayName
' caption for data-bound controls.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHGIIS

#Disable Warning IDE0040

	Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Class BV_ADRSBERView.RT_ADRSKRZNAMEIDSBERTable "

        Partial Public Class RT_ADRSKRZNAMEIDSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            '''pkey
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With
    {
        .IsPKey = True
    }
            '''refpkey
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            '''idx
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            '''value
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            '''valuefic
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            '''valueqmode
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            '''valueinfocondparam
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            '''valuedb
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#End Region

            ''' <summary>
            ''' Erzeugt ein New RT_ADRSKRZNAMEIDSBERTable.
            ''' </summary>
            Protected Sub New()
                ' This path builds the table with only its fixed name and no parent table. Clone
                ' relies on it because Clone is the place inside the type that creates a detached
                ' instance.
                MyBase.New("RT_ADRSKRZNAMEIDSBER")
                ' Columns are added before InitClass runs, so anything InitClass does already sees
                ' all eight columns in the Columns collection. Swapping these two calls would run
                ' InitClass before the columns declared here exist in the table.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Used when the table belongs to a BV_ADRSBERTable, which is passed straight to the
            ''' base constructor together with the table name. The name string must stay identical
            ''' to the one in the parameterless constructor so that both ways of building the table
            ''' carry the same name.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERTable)
                MyBase.New("RT_ADRSKRZNAMEIDSBER", parentTable)
                ' Same order as in the other constructor: register the columns first, then call
                ' InitClass.
                AddColumns()
                InitClass()
            End Sub

#Region "IModelTable Members"
            ''' <summary>
            ''' Produces a new table of the same type through the parameterless constructor. Field
            ''' initializers run for every new instance, so the copy gets its own ModelColumn
            ''' objects and has no parent table. Only the Expressions and ExtendedProperties
            ''' collections are carried over; no rows of this table are copied by this method.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Typed as the base ModelTable because that is what the override returns, but the
                ' object is an RT_ADRSKRZNAMEIDSBERTable. Code that needs the typed column fields
                ' has to cast it back.
                Dim result As ObroFen.Data.ModelTable = New RT_ADRSKRZNAMEIDSBERTable
                ' Copies from this table into the new one. Calling CopyTo on result's collections
                ' instead would copy in the opposite direction.
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Registers each declared column field in the inherited Columns collection. The order
            ''' of these calls fixes the column order of the table, with PKEY first and VALUEDB
            ''' last. A new column field added to the class only becomes part of the table once it
            ''' is also added here. Both constructors call this method exactly once.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is the only column in this table declared with IsPKey set.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                ' IDX is the only non-string column registered here. Its row property therefore
                ' uses Get(Of Integer) and Set(Of Integer) instead of the String versions.
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Called by NewRow for each row it creates. It writes the row's RowIdentifier into the
            ''' table's PrimaryKeyColumn and returns the same row object, not a copy. For example, a
            ''' new row whose RowIdentifier is R leaves this method with R as its key value. Because
            ''' the key comes from the row itself, this method generates nothing on its own.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The assignment runs before the row is returned, so any caller of NewRow receives
                ' a row whose key is already filled.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds rows for this table by constructing the typed row bound to Me and routing it
            ''' through InitRow. Creating an RT_ADRSKRZNAMEIDSBERRow with New directly gives a row
            ''' bound to the table but skips the key assignment done in InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RT_ADRSKRZNAMEIDSBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the concrete row class, which matches the object NewRow constructs. The two
            ''' must be kept in step if the row class is renamed or replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RT_ADRSKRZNAMEIDSBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as enumTableKind.TechnicalTable for code that inspects
            ''' TableKind. The value is constant and does not depend on which constructor was used
            ''' or whether a parent table was given.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.TechnicalTable
                End Get
            End Property

#End Region
#Region "Class RT_ADRSKRZNAMEIDSBERRow "

            Partial Public Class RT_ADRSKRZNAMEIDSBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The parameter type limits the owner to this table class. Every property below
                ''' relies on that, because each one casts _container back to
                ''' RT_ADRSKRZNAMEIDSBERTable to find its column field.
                ''' </summary>
                Public Sub New(ByVal table As RT_ADRSKRZNAMEIDSBERTable)
                    MyBase.New(table)
                End Sub

                '''<summary>
                '''pkey
                '''</summary>
                Public Property PKEY() As String
                    Get
                        ' Looks up PKEYColumn on the owning table at each call and reads through
                        ' the generic Get. If _container were not this table type, CType would
                        ' raise InvalidCastException here instead of returning a value.
                        Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' The value is handed to Set unchanged, and no check is made in this
                        ' setter.
                        Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).PKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                '''refpkey
                '''</summary>
                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY is a plain string column. This class declares no relation
                        ' between it and any other table's key.
                        Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                '''idx
                '''</summary>
                Public Property IDX() As Integer
                    Get
                        ' IDX is typed Integer, so the getter returns a value type and a Nothing
                        ' result surfaces as 0 in VB. How an absent stored value is mapped before
                        ' that point is decided inside the base Get.
                        Return Me.Get(Of Integer)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        ' Example: row.IDX = 3 passes 3 to Set(Of Integer) together with
                        ' IDXColumn, and the getter above reads from that same column.
                        Me.Set(Of Integer)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).IDXColumn, value)
                    End Set
                End Property

                '''<summary>
                '''value
                '''</summary>
                Public Property VALUE() As String
                    Get
                        ' VALUE heads a family of string columns: VALUEFIC, VALUEQMODE,
                        ' VALUEINFOCONDPARAM and VALUEDB are separate columns, each with its own
                        ' accessor pair built in the same way.
                        Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' VB names are case-insensitive, so inside this setter the parameter value
                        ' hides the property VALUE. The argument is what reaches Set; the setter
                        ' does not read the property recursively.
                        Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEColumn, value)
                    End Set
                End Property

                '''<summary>
                '''valuefic
                '''</summary>
                Public Property VALUEFIC() As String
                    Get
                        ' Same pattern as the VALUE getter: cast the container, then read through
                        ' the table's VALUEFICColumn field.
                        Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        ' Writes only the VALUEFIC column; the neighbouring VALUE columns of the
                        ' row are left untouched.
                        Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                '''<summary>
                '''valueqmode
                '''</summary>
                Public Property VALUEQMODE() As String
                    Get
                        ' Read of the VALUEQMODE column, typed String like every other column of
                        ' this table except IDX.
                        Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        ' The setter passes the argument through to Set with VALUEQMODEColumn,
                        ' unchanged.
                        Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                '''<summary>
                '''valueinfocondparam
                '''</summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' Read through VALUEINFOCONDPARAMColumn; the string is returned exactly as
                        ' Get(Of String) yields it.
                        Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        ' Writes the VALUEINFOCONDPARAM column of this row only.
                        Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                '''<summary>
                '''valuedb
                '''</summary>
                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB is the last column registered by AddColumns, and it is read the
                        ' same way as the others.
                        Return Me.Get(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        ' Writes the VALUEDB column; its position in the table's column order is
                        ' fixed by AddColumns, not by this property.
                        Me.Set(Of String)(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class
#End Region

#Region "Class BV_ADRSBERView.BV_ADRSBERRowView "

        Partial Public Class BV_ADRSBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region "Properties"
            '''<summary>
            ''' Spaltenname: adrsangber_value
            ''' Überschrift: ADRSANGBER_DESC
            '''</summary>
            <DisplayName("ADRSANGBER_DESC")>
            Public Property [ADRSANGBER_VALUE]() As String
                Get
                    ' Every row-view property casts the shared _container to BV_ADRSBERView to
                    ' reach the view's column field. It then casts that field to ModelColumn(Of
                    ' String) so the generic Get(Of String) receives a column of the matching
                    ' type. If either object has a different runtime type, CType raises
                    ' InvalidCastException at this line.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The setter repeats both casts and passes the view's column, so the value is
                    ' addressed to the BV_ADRSBERView column. The RT_ADRSKRZNAMEIDSBER table above
                    ' is not involved.
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsangber_valuedb
            ''' Überschrift: ADRSANGBER
            '''</summary>
            <DisplayName("ADRSANGBER")>
            Public Property [ADRSANGBER_VALUEDB]() As String
                Get
                    ' Across the groups, the plain _VALUE property carries a caption ending in
                    ' _DESC, while the _VALUEDB property carries the bare group name. Example: a
                    ' PropertyDescriptor obtained for ADRSANGBER_VALUEDB reports that bare name
                    ' through System.ComponentModel.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Same double cast as the getter; only the column field differs.
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsangber_valuefic
            ''' Überschrift: ADRSANGBER_VALUEFIC
            '''</summary>
            <DisplayName("ADRSANGBER_VALUEFIC")>
            Public Property [ADRSANGBER_VALUEFIC]() As String
                Get
                    ' The FIC, INFOCONDPARAM and QMODE variants use their own property name as
                    ' caption, so only VALUE and VALUEDB get the shortened captions.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsangber_valueinfocondparam
            ''' Überschrift: ADRSANGBER_VALUEINFOCONDPARAM
            '''</summary>
            <DisplayName("ADRSANGBER_VALUEINFOCONDPARAM")>
            Public Property [ADRSANGBER_VALUEINFOCONDPARAM]() As String
                Get
                    ' Read through the view's ADRSANGBER_VALUEINFOCONDPARAMColumn with the same
                    ' two-step cast.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsangber_valueqmode
            ''' Überschrift: ADRSANGBER_VALUEQMODE
            '''</summary>
            <DisplayName("ADRSANGBER_VALUEQMODE")>
            Public Property [ADRSANGBER_VALUEQMODE]() As String
                Get
                    ' Closes the ADRSANGBER group of five properties, which uses the same suffixes
                    ' as the technical table's VALUE columns.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSANGBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsapber_value
            ''' Überschrift: ADRSAPBER_DESC
            '''</summary>
            <DisplayName("ADRSAPBER_DESC")>
            Public Property [ADRSAPBER_VALUE]() As String
                Get
                    ' Start of the ADRSAPBER group, built exactly like ADRSANGBER: five string
                    ' properties, each with one view column field.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsapber_valuedb
            ''' Überschrift: ADRSAPBER
            '''</summary>
            <DisplayName("ADRSAPBER")>
            Public Property [ADRSAPBER_VALUEDB]() As String
                Get
                    ' The VALUEDB property of this group takes the bare group name as its caption,
                    ' like ADRSANGBER_VALUEDB.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsapber_valuefic
            ''' Überschrift: ADRSAPBER_VALUEFIC
            '''</summary>
            <DisplayName("ADRSAPBER_VALUEFIC")>
            Public Property [ADRSAPBER_VALUEFIC]() As String
                Get
                    ' Reads the ADRSAPBER_VALUEFICColumn of the view; the column object is fetched
                    ' from the container on every call.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsapber_valueinfocondparam
            ''' Überschrift: ADRSAPBER_VALUEINFOCONDPARAM
            '''</summary>
            <DisplayName("ADRSAPBER_VALUEINFOCONDPARAM")>
            Public Property [ADRSAPBER_VALUEINFOCONDPARAM]() As String
                Get
                    ' Same access path as the other INFOCONDPARAM properties, against ADRSAPBER's
                    ' column.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsapber_valueqmode
            ''' Überschrift: ADRSAPBER_VALUEQMODE
            '''</summary>
            <DisplayName("ADRSAPBER_VALUEQMODE")>
            Public Property [ADRSAPBER_VALUEQMODE]() As String
                Get
                    ' Last property of the ADRSAPBER group.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSAPBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsber_value
            ''' Überschrift: ADRSBER_DESC
            '''</summary>
            <DisplayName("ADRSBER_DESC")>
            Public Property [ADRSBER_VALUE]() As String
                Get
                    ' Start of the ADRSBER group, with the same five suffixes and the same caption
                    ' rule for VALUE and VALUEDB.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsber_valuedb
            ''' Überschrift: ADRSBER
            '''</summary>
            <DisplayName("ADRSBER")>
            Public Property [ADRSBER_VALUEDB]() As String
                Get
                    ' The caption of this property equals the group name itself, which sets it
                    ' apart from the other four in the group.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsber_valuefic
            ''' Überschrift: ADRSBER_VALUEFIC
            '''</summary>
            <DisplayName("ADRSBER_VALUEFIC")>
            Public Property [ADRSBER_VALUEFIC]() As String
                Get
                    ' Reads the view's ADRSBER_VALUEFICColumn.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsber_valueinfocondparam
            ''' Überschrift: ADRSBER_VALUEINFOCONDPARAM
            '''</summary>
            <DisplayName("ADRSBER_VALUEINFOCONDPARAM")>
            Public Property [ADRSBER_VALUEINFOCONDPARAM]() As String
                Get
                    ' Reads the view's ADRSBER_VALUEINFOCONDPARAMColumn through the same casts.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsber_valueqmode
            ''' Überschrift: ADRSBER_VALUEQMODE
            '''</summary>
            <DisplayName("ADRSBER_VALUEQMODE")>
            Public Property [ADRSBER_VALUEQMODE]() As String
                Get
                    ' Last property of the ADRSBER group.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_id
            ''' Überschrift: ADRSFKTBER_ID
            '''</summary>
            <DisplayName("ADRSFKTBER_ID")>
            Public Property [ADRSFKTBER_ID]() As String
                Get
                    ' The ADRSFKTBER group has two parallel sets of five: ID, IDDB, IDFIC,
                    ' IDINFOCONDPARAM and IDQMODE here, then the VALUE set. Unlike VALUE, the ID
                    ' property uses its own name as caption.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_iddb
            ''' Überschrift: ADRSFKTBER_IDDB
            '''</summary>
            <DisplayName("ADRSFKTBER_IDDB")>
            Public Property [ADRSFKTBER_IDDB]() As String
                Get
                    ' The IDDB caption keeps its full name, so the bare group name is reserved for
                    ' ADRSFKTBER_VALUEDB further down.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_idfic
            ''' Überschrift: ADRSFKTBER_IDFIC
            '''</summary>
            <DisplayName("ADRSFKTBER_IDFIC")>
            Public Property [ADRSFKTBER_IDFIC]() As String
                Get
                    ' Reads ADRSFKTBER_IDFICColumn; it is separate from ADRSFKTBER_VALUEFICColumn,
                    ' so the two are read and written independently.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_idinfocondparam
            ''' Überschrift: ADRSFKTBER_IDINFOCONDPARAM
            '''</summary>
            <DisplayName("ADRSFKTBER_IDINFOCONDPARAM")>
            Public Property [ADRSFKTBER_IDINFOCONDPARAM]() As String
                Get
                    ' Same access path, against the ID set's INFOCONDPARAM column.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_idqmode
            ''' Überschrift: ADRSFKTBER_IDQMODE
            '''</summary>
            <DisplayName("ADRSFKTBER_IDQMODE")>
            Public Property [ADRSFKTBER_IDQMODE]() As String
                Get
                    ' Last property of the ADRSFKTBER ID set.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_IDQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_value
            ''' Überschrift: ADRSFKTBER_DESC
            '''</summary>
            <DisplayName("ADRSFKTBER_DESC")>
            Public Property [ADRSFKTBER_VALUE]() As String
                Get
                    ' Beginning of the ADRSFKTBER VALUE set; as in the other groups, the plain
                    ' VALUE property gets the _DESC caption.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_valuedb
            ''' Überschrift: ADRSFKTBER
            '''</summary>
            <DisplayName("ADRSFKTBER")>
            Public Property [ADRSFKTBER_VALUEDB]() As String
                Get
                    ' Carries the bare group name as caption for this group.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_valuefic
            ''' Überschrift: ADRSFKTBER_VALUEFIC
            '''</summary>
            <DisplayName("ADRSFKTBER_VALUEFIC")>
            Public Property [ADRSFKTBER_VALUEFIC]() As String
                Get
                    ' Reads the view's ADRSFKTBER_VALUEFICColumn.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_valueinfocondparam
            ''' Überschrift: ADRSFKTBER_VALUEINFOCONDPARAM
            '''</summary>
            <DisplayName("ADRSFKTBER_VALUEINFOCONDPARAM")>
            Public Property [ADRSFKTBER_VALUEINFOCONDPARAM]() As String
                Get
                    ' Reads ADRSFKTBER_VALUEINFOCONDPARAMColumn through the usual double cast.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsfktber_valueqmode
            ''' Überschrift: ADRSFKTBER_VALUEQMODE
            '''</summary>
            <DisplayName("ADRSFKTBER_VALUEQMODE")>
            Public Property [ADRSFKTBER_VALUEQMODE]() As String
                Get
                    ' Last property of the ADRSFKTBER group.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSFKTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_id
            ''' Überschrift: ADRSIDPABER_ID
            '''</summary>
            <DisplayName("ADRSIDPABER_ID")>
            Public Property [ADRSIDPABER_ID]() As String
                Get
                    ' The ADRSIDPABER group repeats the ADRSFKTBER layout: an ID set of five
                    ' followed by a VALUE set of five.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_iddb
            ''' Überschrift: ADRSIDPABER_IDDB
            '''</summary>
            <DisplayName("ADRSIDPABER_IDDB")>
            Public Property [ADRSIDPABER_IDDB]() As String
                Get
                    ' IDDB keeps its full name as caption, as in ADRSFKTBER.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_idfic
            ''' Überschrift: ADRSIDPABER_IDFIC
            '''</summary>
            <DisplayName("ADRSIDPABER_IDFIC")>
            Public Property [ADRSIDPABER_IDFIC]() As String
                Get
                    ' Reads the view's ADRSIDPABER_IDFICColumn.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_idinfocondparam
            ''' Überschrift: ADRSIDPABER_IDINFOCONDPARAM
            '''</summary>
            <DisplayName("ADRSIDPABER_IDINFOCONDPARAM")>
            Public Property [ADRSIDPABER_IDINFOCONDPARAM]() As String
                Get
                    ' Same access path for the ID set's INFOCONDPARAM column.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_idqmode
            ''' Überschrift: ADRSIDPABER_IDQMODE
            '''</summary>
            <DisplayName("ADRSIDPABER_IDQMODE")>
            Public Property [ADRSIDPABER_IDQMODE]() As String
                Get
                    ' Last property of the ADRSIDPABER ID set.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_IDQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_value
            ''' Überschrift: ADRSIDPABER_DESC
            '''</summary>
            <DisplayName("ADRSIDPABER_DESC")>
            Public Property [ADRSIDPABER_VALUE]() As String
                Get
                    ' Beginning of the ADRSIDPABER VALUE set, with a _DESC caption on the plain
                    ' VALUE property.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_valuedb
            ''' Überschrift: ADRSIDPABER
            '''</summary>
            <DisplayName("ADRSIDPABER")>
            Public Property [ADRSIDPABER_VALUEDB]() As String
                Get
                    ' Uses the bare group name as caption, following the same rule as the other
                    ' VALUEDB properties.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_valuefic
            ''' Überschrift: ADRSIDPABER_VALUEFIC
            '''</summary>
            <DisplayName("ADRSIDPABER_VALUEFIC")>
            Public Property [ADRSIDPABER_VALUEFIC]() As String
                Get
                    ' Reads the view's ADRSIDPABER_VALUEFICColumn.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_valueinfocondparam
            ''' Überschrift: ADRSIDPABER_VALUEINFOCONDPARAM
            '''</summary>
            <DisplayName("ADRSIDPABER_VALUEINFOCONDPARAM")>
            Public Property [ADRSIDPABER_VALUEINFOCONDPARAM]() As String
                Get
                    ' Reads the ADRSIDPABER_VALUEINFOCONDPARAMColumn through the same casts.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrsidpaber_valueqmode
            ''' Überschrift: ADRSIDPABER_VALUEQMODE
            '''</summary>
            <DisplayName("ADRSIDPABER_VALUEQMODE")>
            Public Property [ADRSIDPABER_VALUEQMODE]() As String
                Get
                    ' Last property of the ADRSIDPABER group.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSIDPABER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrspostartber_value
            ''' Überschrift: ADRSPOSTARTBER_DESC
            '''</summary>
            <DisplayName("ADRSPOSTARTBER_DESC")>
            Public Property [ADRSPOSTARTBER_VALUE]() As String
                Get
                    ' The ADRSPOSTARTBER properties that follow in this class are VALUE, VALUEDB,
                    ' VALUEFIC and VALUEINFOCONDPARAM, with the same caption rule.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrspostartber_valuedb
            ''' Überschrift: ADRSPOSTARTBER
            '''</summary>
            <DisplayName("ADRSPOSTARTBER")>
            Public Property [ADRSPOSTARTBER_VALUEDB]() As String
                Get
                    ' Carries the group name ADRSPOSTARTBER as its caption.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrspostartber_valuefic
            ''' Überschrift: ADRSPOSTARTBER_VALUEFIC
            '''</summary>
            <DisplayName("ADRSPOSTARTBER_VALUEFIC")>
            Public Property [ADRSPOSTARTBER_VALUEFIC]() As String
                Get
                    ' Reads the view's ADRSPOSTARTBER_VALUEFICColumn.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            '''<summary>
            ''' Spaltenname: adrspostartber_valueinfocondparam
            ''' Überschrift: ADRSPOSTARTBER_VALUEINFOCONDPARAM
            '''</summary>
            <DisplayName("ADRSPOSTARTBER_VALUEINFOCONDPARAM")>
            Public Property [ADRSPOSTARTBER_VALUEINFOCONDPARAM]() As String
                Get
                    ' Final accessor of the row view; it reads through the same two-step cast as
                    ' every other property here.
                    Return MyBase.Get(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn of the view, passing the
                    ' argument through unchanged.
                    MyBase.Set(Of String)(CType(CType(MyBase._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region

        End Class
#End Region

    End Class
End Namespace
#Enable Warning IDE0040
