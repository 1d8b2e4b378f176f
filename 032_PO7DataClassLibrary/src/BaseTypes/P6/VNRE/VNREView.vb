Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions
Imports PatConstants

Namespace BaseTypes.P6.VNRE
#Region "Table definition"
    ''' <summary>
    ''' Flat view that joins each VNRE row with its AMTAZID and SIDERSBEZID attribute values. Column
    ''' names carry the source table as a prefix, for example VNRE_ABFR or AMTAZID_VALUEDB. The
    ''' other child lists and the two user attribute tables are not part of this view.
    ''' </summary>
    Public Class VNREView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "DataColumn property declarations"
#Region "VNRE columns"
        ''' <summary>
        ''' These fields hold the view's own columns. Each one is created in CreateColumns and bound
        ''' there to the matching VNRETable column. Until CreateColumns has run they are Nothing,
        ''' and so are the public accessors that return them. Both type arguments repeat the source
        ''' column's single type, so String pairs with String, Integer with Integer and Double with
        ''' Double.
        ''' </summary>
        Protected _VNRE_ABFRColumn As ModelColumn(Of String, String)
        Protected _VNRE_AMTAZColumn As ModelColumn(Of Integer, Integer)
        Protected _VNRE_ANLASSColumn As ModelColumn(Of Integer, Integer)
        Protected _VNRE_BEARBTXTColumn As ModelColumn(Of String, String)
        Protected _VNRE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _VNRE_C01FELDColumn As ModelColumn(Of String, String)
        Protected _VNRE_C01FELD2Column As ModelColumn(Of String, String)
        Protected _VNRE_GERAZColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' HGRUFAR and VGRUFAR are the only Double columns of VNRE. Their view columns use Double
        ''' for both type arguments, matching ModelColumn(Of Double) in VNRETable. Changing the type
        ''' on one side needs the same change here, in CreateColumns and in the VNRERowView property
        ''' of the same name.
        ''' </summary>
        Protected _VNRE_HGRUFARColumn As ModelColumn(Of Double, Double)
        Protected _VNRE_HINWTXTColumn As ModelColumn(Of String, String)
        Protected _VNRE_LANDColumn As ModelColumn(Of Integer, Integer)
        Protected _VNRE_NAMIZColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The key column of VNRE is carried into the view as an ordinary column. Nothing in
        ''' CreateColumns marks the view column as a key.
        ''' </summary>
        Protected _VNRE_PKEYColumn As ModelColumn(Of String, String)
        Protected _VNRE_SIDERSBEZColumn As ModelColumn(Of String, String)
        Protected _VNRE_STIWOColumn As ModelColumn(Of Integer, Integer)
        Protected _VNRE_UZColumn As ModelColumn(Of Integer, Integer)
        Protected _VNRE_UZOBLColumn As ModelColumn(Of Integer, Integer)
        Protected _VNRE_VERGLARTColumn As ModelColumn(Of String, String)
        Protected _VNRE_VERGLFID1Column As ModelColumn(Of String, String)
        Protected _VNRE_VERGLFID2Column As ModelColumn(Of String, String)
        Protected _VNRE_VGRUFARColumn As ModelColumn(Of Double, Double)
#End Region
#Region "AMTAZID columns"
        ''' <summary>
        ''' The view uses five of the eight AMTAZIDTable columns. The attribute table's PKEY,
        ''' REFPKEY and IDX are left out, so a row view shows the VNRE key but not the attribute
        ''' row's own key or its link column.
        ''' </summary>
        Protected _AMTAZID_VALUEColumn As ModelColumn(Of String, String)
        Protected _AMTAZID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AMTAZID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTAZID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTAZID_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region
#Region "SIDERSBEZID columns"
        ''' <summary>
        ''' The SIDERSBEZID group has the same five value columns as the AMTAZID group and leaves
        ''' out the same three: PKEY, REFPKEY and IDX of the attribute table.
        ''' </summary>
        Protected _SIDERSBEZID_VALUEColumn As ModelColumn(Of String, String)
        Protected _SIDERSBEZID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _SIDERSBEZID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SIDERSBEZID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SIDERSBEZID_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region
#End Region

#Region "Constructors"

        ''' <summary>
        ''' Creates a fresh VNRETable for the document. That constructor in turn builds the eight
        ''' child tables and their relations, so the AMTAZID and SIDERSBEZID tables exist when
        ''' CreateColumns looks them up.
        ''' </summary>
        Public Sub New(document As VNREDocument)
            ' The VNRETable is created inline because a call to another constructor must be the
            ' first statement of a Visual Basic constructor. The table built here is the one the
            ' VNRETable overload passes on to MyBase.New.
            MyClass.New(New VNRETable(document))
        End Sub
        Public Sub New(mt As VNRETable)
            ' CreateColumns reads the main table from _tables under the same literal VNRE, and the
            ' other constructors pass that literal too. When the name changes, change all of them
            ' together.
            MyBase.New("VNRE", mt)
        End Sub

        ''' <summary>
        ''' The view is scoped to the rows reached from parentRow through relation, with VNRE as the
        ''' table name.
        ''' </summary>
        Public Sub New(parentRow As VNRERowView, relation As ModelRelation)
            ' This overload builds no tables of its own. It works within the structure that
            ' parentRow and relation already belong to.
            MyBase.New("VNRE", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but starts from a table row instead of a row view.
        ''' </summary>
        Public Sub New(parentRow As VNRETable.VNRERow, relation As ModelRelation)
            ' Passes the same name as the other overloads. Only the type of the parent row
            ' differs.
            MyBase.New("VNRE", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the three source tables by name. Each CType throws InvalidCastException if the
        ''' table stored under that name has another type. Each view column is bound to the source
        ''' column passed as its second argument. The order of Columns.Add fixes the view's column
        ''' order, which is alphabetical within each source and so differs from the VNRETable order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' CType applied to a Nothing reference yields Nothing without an exception. If _tables
            ' returns Nothing for one of these names, the failure therefore shows up later, as a
            ' NullReferenceException at the first column read on that table below, not on this
            ' line.
            Dim vNRETab As VNRETable = CType(_tables.Value("VNRE"), VNRETable)
            ' AMTAZID and SIDERSBEZID match the names the two attribute tables pass to MyBase.New
            ' in their constructors. Renaming a table there without changing these keys breaks the
            ' lookup.
            Dim aMTAZIDTab As AMTAZIDTable = CType(_tables.Value("AMTAZID"), AMTAZIDTable)
            Dim sIDERSBEZIDTab As SIDERSBEZIDTable = CType(_tables.Value("SIDERSBEZID"), SIDERSBEZIDTable)

#Region "VNRE Columns"
            ' Each field is assigned before Columns.Add, so the accessor property and the Columns
            ' collection refer to the same column instance. The first argument is the name the
            ' view uses. The second is the column field read from the VNRETable instance fetched
            ' above.
            _VNRE_ABFRColumn = New ModelColumn(Of String, String)("VNRE_ABFR", vNRETab.ABFRColumn)
            Columns.Add(_VNRE_ABFRColumn)
            ' AMTAZ is an Integer column of VNRE itself. No code in this file links its value to
            ' the AMTAZID attribute table joined further down; only the names are alike.
            _VNRE_AMTAZColumn = New ModelColumn(Of Integer, Integer)("VNRE_AMTAZ", vNRETab.AMTAZColumn)
            Columns.Add(_VNRE_AMTAZColumn)
            _VNRE_ANLASSColumn = New ModelColumn(Of Integer, Integer)("VNRE_ANLASS", vNRETab.ANLASSColumn)
            Columns.Add(_VNRE_ANLASSColumn)
            _VNRE_BEARBTXTColumn = New ModelColumn(Of String, String)("VNRE_BEARBTXT", vNRETab.BEARBTXTColumn)
            Columns.Add(_VNRE_BEARBTXTColumn)
            _VNRE_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("VNRE_BEZEICHNUNG", vNRETab.BEZEICHNUNGColumn)
            Columns.Add(_VNRE_BEZEICHNUNGColumn)
            _VNRE_C01FELDColumn = New ModelColumn(Of String, String)("VNRE_C01FELD", vNRETab.C01FELDColumn)
            Columns.Add(_VNRE_C01FELDColumn)
            _VNRE_C01FELD2Column = New ModelColumn(Of String, String)("VNRE_C01FELD2", vNRETab.C01FELD2Column)
            Columns.Add(_VNRE_C01FELD2Column)
            _VNRE_GERAZColumn = New ModelColumn(Of Integer, Integer)("VNRE_GERAZ", vNRETab.GERAZColumn)
            Columns.Add(_VNRE_GERAZColumn)
            _VNRE_HGRUFARColumn = New ModelColumn(Of Double, Double)("VNRE_HGRUFAR", vNRETab.HGRUFARColumn)
            Columns.Add(_VNRE_HGRUFARColumn)
            _VNRE_HINWTXTColumn = New ModelColumn(Of String, String)("VNRE_HINWTXT", vNRETab.HINWTXTColumn)
            Columns.Add(_VNRE_HINWTXTColumn)
            _VNRE_LANDColumn = New ModelColumn(Of Integer, Integer)("VNRE_LAND", vNRETab.LANDColumn)
            Columns.Add(_VNRE_LANDColumn)
            _VNRE_NAMIZColumn = New ModelColumn(Of Integer, Integer)("VNRE_NAMIZ", vNRETab.NAMIZColumn)
            Columns.Add(_VNRE_NAMIZColumn)
            ' VNRE_PKEY is bound to VNRETable.PKEYColumn. The child accessors on VNRERow match
            ' REFPKEY against the value of that column.
            _VNRE_PKEYColumn = New ModelColumn(Of String, String)("VNRE_PKEY", vNRETab.PKEYColumn)
            Columns.Add(_VNRE_PKEYColumn)
            ' VNRE_SIDERSBEZ is the String column SIDERSBEZ of VNRE. The SIDERSBEZID_ columns
            ' added further down come from the separate SIDERSBEZID attribute table, and no code
            ' here copies values between the two.
            _VNRE_SIDERSBEZColumn = New ModelColumn(Of String, String)("VNRE_SIDERSBEZ", vNRETab.SIDERSBEZColumn)
            Columns.Add(_VNRE_SIDERSBEZColumn)
            _VNRE_STIWOColumn = New ModelColumn(Of Integer, Integer)("VNRE_STIWO", vNRETab.STIWOColumn)
            Columns.Add(_VNRE_STIWOColumn)
            ' Because of the alphabetical order, UZ and UZOBL sit next to each other here. In
            ' VNRETable they are the fourth and the seventeenth column. Code that needs table
            ' positions must therefore use the table's own Columns, not this view's.
            _VNRE_UZColumn = New ModelColumn(Of Integer, Integer)("VNRE_UZ", vNRETab.UZColumn)
            Columns.Add(_VNRE_UZColumn)
            _VNRE_UZOBLColumn = New ModelColumn(Of Integer, Integer)("VNRE_UZOBL", vNRETab.UZOBLColumn)
            Columns.Add(_VNRE_UZOBLColumn)
            _VNRE_VERGLARTColumn = New ModelColumn(Of String, String)("VNRE_VERGLART", vNRETab.VERGLARTColumn)
            Columns.Add(_VNRE_VERGLARTColumn)
            _VNRE_VERGLFID1Column = New ModelColumn(Of String, String)("VNRE_VERGLFID1", vNRETab.VERGLFID1Column)
            Columns.Add(_VNRE_VERGLFID1Column)
            _VNRE_VERGLFID2Column = New ModelColumn(Of String, String)("VNRE_VERGLFID2", vNRETab.VERGLFID2Column)
            Columns.Add(_VNRE_VERGLFID2Column)
            _VNRE_VGRUFARColumn = New ModelColumn(Of Double, Double)("VNRE_VGRUFAR", vNRETab.VGRUFARColumn)
            Columns.Add(_VNRE_VGRUFARColumn)
#End Region

#Region "AMTAZID Columns"
            ' The AMTAZID group is added as VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM,
            ' VALUEQMODE. AMTAZIDTable adds the same columns as VALUE, VALUEFIC, VALUEQMODE,
            ' VALUEINFOCONDPARAM, VALUEDB, so a view position cannot be turned into a table
            ' position by counting.
            _AMTAZID_VALUEColumn = New ModelColumn(Of String, String)("AMTAZID_VALUE", aMTAZIDTab.VALUEColumn)
            Columns.Add(_AMTAZID_VALUEColumn)
            _AMTAZID_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEDB", aMTAZIDTab.VALUEDBColumn)
            Columns.Add(_AMTAZID_VALUEDBColumn)
            _AMTAZID_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEFIC", aMTAZIDTab.VALUEFICColumn)
            Columns.Add(_AMTAZID_VALUEFICColumn)
            _AMTAZID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEINFOCONDPARAM", aMTAZIDTab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_AMTAZID_VALUEINFOCONDPARAMColumn)
            _AMTAZID_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEQMODE", aMTAZIDTab.VALUEQMODEColumn)
            Columns.Add(_AMTAZID_VALUEQMODEColumn)
#End Region

#Region "SIDERSBEZID Columns"
            ' With these five columns the view ends at 31 columns: 21 from VNRE, then 5 from
            ' AMTAZID, then 5 from SIDERSBEZID. Each new view column needs a field, a line pair
            ' here, an accessor property and a VNRERowView property.
            _SIDERSBEZID_VALUEColumn = New ModelColumn(Of String, String)("SIDERSBEZID_VALUE", sIDERSBEZIDTab.VALUEColumn)
            Columns.Add(_SIDERSBEZID_VALUEColumn)
            _SIDERSBEZID_VALUEDBColumn = New ModelColumn(Of String, String)("SIDERSBEZID_VALUEDB", sIDERSBEZIDTab.VALUEDBColumn)
            Columns.Add(_SIDERSBEZID_VALUEDBColumn)
            _SIDERSBEZID_VALUEFICColumn = New ModelColumn(Of String, String)("SIDERSBEZID_VALUEFIC", sIDERSBEZIDTab.VALUEFICColumn)
            Columns.Add(_SIDERSBEZID_VALUEFICColumn)
            _SIDERSBEZID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SIDERSBEZID_VALUEINFOCONDPARAM", sIDERSBEZIDTab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_SIDERSBEZID_VALUEINFOCONDPARAMColumn)
            _SIDERSBEZID_VALUEQMODEColumn = New ModelColumn(Of String, String)("SIDERSBEZID_VALUEQMODE", sIDERSBEZIDTab.VALUEQMODEColumn)
            Columns.Add(_SIDERSBEZID_VALUEQMODEColumn)
#End Region

        End Sub


        ''' <summary>
        ''' Each accessor returns the field set in CreateColumns. VNRERowView reaches the columns
        ''' only through these properties, after casting its container to VNREView, so renaming one
        ''' here means renaming its use in VNRERowView too.
        ''' </summary>
        Public ReadOnly Property VNRE_ABFRColumn() As ModelColumn(Of String, String)
            Get
                Return _VNRE_ABFRColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_AMTAZColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _VNRE_AMTAZColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_ANLASSColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _VNRE_ANLASSColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_BEARBTXTColumn() As ModelColumn(Of String, String)
            Get
                Return _VNRE_BEARBTXTColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _VNRE_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_C01FELDColumn() As ModelColumn(Of String, String)
            Get
                Return _VNRE_C01FELDColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_C01FELD2Column() As ModelColumn(Of String, String)
            Get
                Return _VNRE_C01FELD2Column
            End Get
        End Property

        Public ReadOnly Property VNRE_GERAZColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _VNRE_GERAZColumn
            End Get
        End Property

        ''' <summary>
        ''' Returns the Double view column. VNRERowView.VNRE_HGRUFAR passes it to Get and Set with a
        ''' Double value.
        ''' </summary>
        Public ReadOnly Property VNRE_HGRUFARColumn() As ModelColumn(Of Double, Double)
            Get
                Return _VNRE_HGRUFARColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_HINWTXTColumn() As ModelColumn(Of String, String)
            Get
                Return _VNRE_HINWTXTColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_LANDColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _VNRE_LANDColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_NAMIZColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _VNRE_NAMIZColumn
            End Get
        End Property

        ''' <summary>
        ''' The view's key column. VNRERowView.VNRE_PKEY reads and writes through it.
        ''' </summary>
        Public ReadOnly Property VNRE_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _VNRE_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_SIDERSBEZColumn() As ModelColumn(Of String, String)
            Get
                Return _VNRE_SIDERSBEZColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_STIWOColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _VNRE_STIWOColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_UZColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _VNRE_UZColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_UZOBLColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _VNRE_UZOBLColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_VERGLARTColumn() As ModelColumn(Of String, String)
            Get
                Return _VNRE_VERGLARTColumn
            End Get
        End Property

        Public ReadOnly Property VNRE_VERGLFID1Column() As ModelColumn(Of String, String)
            Get
                Return _VNRE_VERGLFID1Column
            End Get
        End Property

        Public ReadOnly Property VNRE_VERGLFID2Column() As ModelColumn(Of String, String)
            Get
                Return _VNRE_VERGLFID2Column
            End Get
        End Property

        Public ReadOnly Property VNRE_VGRUFARColumn() As ModelColumn(Of Double, Double)
            Get
                Return _VNRE_VGRUFARColumn
            End Get
        End Property

        ''' <summary>
        ''' Bound to AMTAZIDTable.VALUEColumn. VNRERowView shows it under the display name
        ''' AMTAZID_DESC.
        ''' </summary>
        Public ReadOnly Property AMTAZID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTAZID_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Bound to AMTAZIDTable.VALUEDBColumn and shown as AMTAZID. VNRERow.AMTAZID reads the same
        ''' field.
        ''' </summary>
        Public ReadOnly Property AMTAZID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTAZID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property AMTAZID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTAZID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AMTAZID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTAZID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AMTAZID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTAZID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Bound to SIDERSBEZIDTable.VALUEColumn and shown as SIDERSBEZID_DESC in VNRERowView.
        ''' </summary>
        Public ReadOnly Property SIDERSBEZID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _SIDERSBEZID_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Bound to SIDERSBEZIDTable.VALUEDBColumn and shown as SIDERSBEZID, the field
        ''' VNRERow.SIDERSBEZID returns.
        ''' </summary>
        Public ReadOnly Property SIDERSBEZID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _SIDERSBEZID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property SIDERSBEZID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _SIDERSBEZID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SIDERSBEZID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _SIDERSBEZID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SIDERSBEZID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _SIDERSBEZID_VALUEQMODEColumn
            End Get
        End Property
#End Region


        ''' <summary>
        ''' The inner row must be a VNRERow. Any other row type makes the CType throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Me is passed as the view argument. Every VNRERowView property casts its container to
            ' VNREView to reach the column accessors above.
            Return New VNRERowView(Me, CType(innerRow, VNRETable.VNRERow))
        End Function

#Region "Additional Members"
        ''' <summary>
        ''' Reports the row view type rather than VNRERow. Code that binds to the view sees the
        ''' VNRERowView properties and their DisplayName attributes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VNRERowView)
            End Get
        End Property

#End Region

#Region "Table Class Definition"
        ''' <summary>
        ''' Main table of the VNRE structure. It holds 21 typed columns with PKEY as its primary
        ''' key. Its document constructor also builds eight child tables and one relation from PKEY
        ''' to each child's REFPKEY. VNRERow exposes the columns as typed properties and reaches the
        ''' children through index lookups on REFPKEY.
        ''' </summary>
        Public Class VNRETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so Visual Basic allows assigning them only inside a
            ''' constructor of this class. That is why both constructors carry the full list of
            ''' assignments rather than calling a shared method.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly ABFRColumn As ModelColumn(Of String)
            ''' <summary>
            ''' UZ to ANLASS are Integer columns. Together with GERAZ and UZOBL, VNRE has eight
            ''' Integer columns, and each constructor gives every one of them a default of 0.
            ''' </summary>
            Public ReadOnly UZColumn As ModelColumn(Of Integer)
            Public ReadOnly AMTAZColumn As ModelColumn(Of Integer)
            Public ReadOnly NAMIZColumn As ModelColumn(Of Integer)
            Public ReadOnly LANDColumn As ModelColumn(Of Integer)
            Public ReadOnly STIWOColumn As ModelColumn(Of Integer)
            Public ReadOnly ANLASSColumn As ModelColumn(Of Integer)
            Public ReadOnly VERGLARTColumn As ModelColumn(Of String)
            Public ReadOnly VERGLFID1Column As ModelColumn(Of String)
            Public ReadOnly VERGLFID2Column As ModelColumn(Of String)
            Public ReadOnly GERAZColumn As ModelColumn(Of Integer)
            Public ReadOnly C01FELDColumn As ModelColumn(Of String)
            Public ReadOnly BEARBTXTColumn As ModelColumn(Of String)
            Public ReadOnly HINWTXTColumn As ModelColumn(Of String)
            Public ReadOnly UZOBLColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' These are the two Double columns. Both constructors create them with a default of 0.
            ''' </summary>
            Public ReadOnly HGRUFARColumn As ModelColumn(Of Double)
            Public ReadOnly VGRUFARColumn As ModelColumn(Of Double)
            Public ReadOnly SIDERSBEZColumn As ModelColumn(Of String)
            ''' <summary>
            ''' C01FELD2 is the last column in the table. In the view it directly follows C01FELD
            ''' because of the alphabetical order used there.
            ''' </summary>
            Public ReadOnly C01FELD2Column As ModelColumn(Of String)

            ''' <summary>
            ''' This constructor is used by Clone. Unlike the document constructor, it creates no
            ''' child tables and no relations, and it passes no document to MyBase.New.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VNRE")

                ' Both constructors declare the columns the same way. A new column must be created
                ' in both of them and added in AddColumns. Otherwise its ReadOnly field stays
                ' Nothing on one of the two paths.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                ' Child rows store this value in REFPKEY. The VNRERow accessors always look
                ' children up by the current PKEY value.
                PKEYColumn.IsPKey = True
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                ABFRColumn = New ModelColumn(Of String)("ABFR")
                ' Integer and Double columns are given a default of 0, while the String columns
                ' get no default.
                UZColumn = New ModelColumn(Of Integer)("UZ", 0)
                AMTAZColumn = New ModelColumn(Of Integer)("AMTAZ", 0)
                NAMIZColumn = New ModelColumn(Of Integer)("NAMIZ", 0)
                LANDColumn = New ModelColumn(Of Integer)("LAND", 0)
                STIWOColumn = New ModelColumn(Of Integer)("STIWO", 0)
                ANLASSColumn = New ModelColumn(Of Integer)("ANLASS", 0)
                VERGLARTColumn = New ModelColumn(Of String)("VERGLART")
                VERGLFID1Column = New ModelColumn(Of String)("VERGLFID1")
                VERGLFID2Column = New ModelColumn(Of String)("VERGLFID2")
                GERAZColumn = New ModelColumn(Of Integer)("GERAZ", 0)
                C01FELDColumn = New ModelColumn(Of String)("C01FELD")
                BEARBTXTColumn = New ModelColumn(Of String)("BEARBTXT")
                HINWTXTColumn = New ModelColumn(Of String)("HINWTXT")
                UZOBLColumn = New ModelColumn(Of Integer)("UZOBL", 0)
                HGRUFARColumn = New ModelColumn(Of Double)("HGRUFAR", 0)
                VGRUFARColumn = New ModelColumn(Of Double)("VGRUFAR", 0)
                SIDERSBEZColumn = New ModelColumn(Of String)("SIDERSBEZ")
                C01FELD2Column = New ModelColumn(Of String)("C01FELD2")

                ' In both constructors AddColumns runs only after the last field assignment, and
                ' InitClass only after AddColumns. In the document constructor the child tables
                ' and the relations also come before InitClass.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds the full structure in a fixed order: own columns, then the eight child
            ''' tables, then one relation per child, then InitClass.
            ''' </summary>
            Public Sub New(document As VNREDocument)
                ' The document is passed to the base together with the table name. The
                ' parameterless constructor passes the same name without a document.
                MyBase.New("VNRE", document)

                ' The column names given here are the strings that Columns.Column("PKEY") finds in
                ' the relation calls below. Renaming the PKEY column therefore means changing
                ' those eight CreateRelation lines as well.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                ABFRColumn = New ModelColumn(Of String)("ABFR")
                UZColumn = New ModelColumn(Of Integer)("UZ", 0)
                AMTAZColumn = New ModelColumn(Of Integer)("AMTAZ", 0)
                NAMIZColumn = New ModelColumn(Of Integer)("NAMIZ", 0)
                LANDColumn = New ModelColumn(Of Integer)("LAND", 0)
                STIWOColumn = New ModelColumn(Of Integer)("STIWO", 0)
                ANLASSColumn = New ModelColumn(Of Integer)("ANLASS", 0)
                VERGLARTColumn = New ModelColumn(Of String)("VERGLART")
                VERGLFID1Column = New ModelColumn(Of String)("VERGLFID1")
                VERGLFID2Column = New ModelColumn(Of String)("VERGLFID2")
                GERAZColumn = New ModelColumn(Of Integer)("GERAZ", 0)
                C01FELDColumn = New ModelColumn(Of String)("C01FELD")
                BEARBTXTColumn = New ModelColumn(Of String)("BEARBTXT")
                HINWTXTColumn = New ModelColumn(Of String)("HINWTXT")
                UZOBLColumn = New ModelColumn(Of Integer)("UZOBL", 0)
                HGRUFARColumn = New ModelColumn(Of Double)("HGRUFAR", 0)
                VGRUFARColumn = New ModelColumn(Of Double)("VGRUFAR", 0)
                SIDERSBEZColumn = New ModelColumn(Of String)("SIDERSBEZ")
                C01FELD2Column = New ModelColumn(Of String)("C01FELD2")

                ' AddColumns comes before the relations because each CreateRelation call reads the
                ' PKEY column back out of Columns by name. Before AddColumns that column is not
                ' yet in Columns.
                AddColumns()
                ' The child tables must exist before the relations below, which look up each
                ' child's REFPKEY column by table name.
                CreateChildTables()
                ' Each relation ties VNRE.PKEY to a child's REFPKEY and finds the child column by
                ' table name. CreateChildTables must run first so that these names resolve. The
                ' row accessors in VNRERow look up the same child tables by the same names through
                ' GetSafeChildTableProperties.
                CreateRelation("VNRE_BV_TTYPEL", Columns.Column("PKEY"), Column("BV_TTYPEL", "REFPKEY"), True)
                ' Each relation name is VNRE, an underscore and the child table name. Every call
                ' passes the same PKEY column and True as its last argument.
                CreateRelation("VNRE_FEGRU", Columns.Column("PKEY"), Column("FEGRU", "REFPKEY"), True)
                CreateRelation("VNRE_NAMIZBER", Columns.Column("PKEY"), Column("NAMIZBER", "REFPKEY"), True)
                CreateRelation("VNRE_WLBER", Columns.Column("PKEY"), Column("WLBER", "REFPKEY"), True)
                ' These two relations link the attribute tables whose value columns VNREView puts
                ' into its flat layout.
                CreateRelation("VNRE_AMTAZID", Columns.Column("PKEY"), Column("AMTAZID", "REFPKEY"), True)
                CreateRelation("VNRE_SIDERSBEZID", Columns.Column("PKEY"), Column("SIDERSBEZID", "REFPKEY"), True)
                CreateRelation("VNRE_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                ' This is the eighth and last relation. A new child table needs a constructor call
                ' in CreateChildTables, a relation here and a matching accessor on VNRERow, all
                ' using the same table name.
                CreateRelation("VNRE_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so it gets new column instances;
            ''' InitClone completes it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The parameterless constructor is Protected, so only code inside VNRETable and
                ' its derived classes can build a table this way. Clone is that path here.
                Return InitClone(New VNRETable())
            End Function

            ''' <summary>
            ''' The order of Columns.Add fixes the table's column order. Both constructors call this
            ''' after all column fields are set, so no Nothing column is added.
            ''' </summary>
            Protected Sub AddColumns()

                ' PKEY is added first, so it is the table's first column. The order of this method
                ' is the table's own layout. VNREView.CreateColumns uses its own alphabetical
                ' order and does not depend on this one.
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(ABFRColumn)
                Columns.Add(UZColumn)
                Columns.Add(AMTAZColumn)
                Columns.Add(NAMIZColumn)
                Columns.Add(LANDColumn)
                Columns.Add(STIWOColumn)
                Columns.Add(ANLASSColumn)
                Columns.Add(VERGLARTColumn)
                Columns.Add(VERGLFID1Column)
                Columns.Add(VERGLFID2Column)
                Columns.Add(GERAZColumn)
                Columns.Add(C01FELDColumn)
                Columns.Add(BEARBTXTColumn)
                Columns.Add(HINWTXTColumn)
                Columns.Add(UZOBLColumn)
                Columns.Add(HGRUFARColumn)
                Columns.Add(VGRUFARColumn)
                Columns.Add(SIDERSBEZColumn)
                Columns.Add(C01FELD2Column)

            End Sub
            ''' <summary>
            ''' Being Overridable, this method may be replaced in a derived table. The replacement
            ''' must still create child tables under all eight names that the relations in the
            ''' document constructor and the VNRERow accessors look up.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table is built with Me as its parent. The locals are never read
                ' afterwards, so any link from child to this table is made by the child
                ' constructors. The names these tables are created under must match the names
                ' given to CreateRelation and GetSafeChildTableProperties.
                Dim bV_TTYPELTab As BV_TTYPELView.BV_TTYPELTable = New BV_TTYPELView.BV_TTYPELTable(Me)
                ' The first four child tables are nested in their own view classes. The last four
                ' are declared inside VNREView.
                Dim fEGRUTab As FEGRUView.FEGRUTable = New FEGRUView.FEGRUTable(Me)
                Dim nAMIZBERTab As NAMIZBERView.NAMIZBERTable = New NAMIZBERView.NAMIZBERTable(Me)
                Dim wLBERTab As WLBERView.WLBERTable = New WLBERView.WLBERTable(Me)
                ' AMTAZID and SIDERSBEZID are the two attribute tables that VNREView flattens into
                ' its columns. Their constructors take this VNRETable and pass it to MyBase.New.
                Dim aMTAZIDTab As New AMTAZIDTable(Me)
                Dim sIDERSBEZIDTab As New SIDERSBEZIDTable(Me)
                ' These two user attribute tables back the LastModifiedBy and Author properties on
                ' VNRERow.
                Dim uSERDATAENIDBERTab As New VNREView.USERDATAENIDBERTable(Me)
                Dim uSERDATZUIDBERTab As New VNREView.USERDATZUIDBERTable(Me)

            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Builds a VNREView through its VNRETable overload, so the view's main table is
                ' this instance.
                Return New VNREView(Me)
            End Function

            ''' <summary>
            ''' The primary key is set to initialPrimaryKeyValue before the base initialization
            ''' runs, so the base sees a row that already has a key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                ' The attribute tables in this file key new rows with their RowIdentifier, but
                ' VNRE rows start from initialPrimaryKeyValue. The key is set before
                ' MyBase.InitRow runs. The child accessors copy it into REFPKEY whenever they
                ' create a child row.
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new VNRERow passes through InitRow before it is returned, so it already
                ' carries the key assigned there.
                Return InitRow(New VNRERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This table reports VNRERow as its row type, while VNREView.RowType reports
                    ' VNRERowView.
                    Return GetType(VNRERow)
                End Get
            End Property

            ''' <summary>
            ''' VNRE is the property table, and its single-value children declare AttributeTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PropertyTable
                End Get
            End Property

#Region "Table Row Definition"
            ''' <summary>
            ''' Typed row of VNRETable. Each column property casts _container to VNRETable, so a
            ''' VNRERow held by a table of another type fails with InvalidCastException on first
            ''' access. Child data is reached three ways: position indexers that may append rows,
            ''' enumerations that never do, and single-value accessors that add their row on first
            ''' read.
            ''' </summary>
            Public Class VNRERow
                Inherits ModelRow
                Public Sub New(table As VNRETable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The column field is fetched from the container on every access. The row
                        ' keeps no column reference of its own.
                        Return Me.Get(CType(_container, VNRETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' A child row created by the accessors below copies this value into
                        ' REFPKEY at creation. Nothing in this setter updates REFPKEY in existing
                        ' child rows.
                        Me.Set(CType(_container, VNRETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property ABFR As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).ABFRColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).ABFRColumn, value)
                    End Set
                End Property

                Public Property UZ As Integer
                    Get
                        Return Me.Get(CType(_container, VNRETable).UZColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VNRETable).UZColumn, value)
                    End Set
                End Property

                Public Property AMTAZ As Integer
                    Get
                        Return Me.Get(CType(_container, VNRETable).AMTAZColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VNRETable).AMTAZColumn, value)
                    End Set
                End Property

                Public Property NAMIZ As Integer
                    Get
                        Return Me.Get(CType(_container, VNRETable).NAMIZColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VNRETable).NAMIZColumn, value)
                    End Set
                End Property

                Public Property LAND As Integer
                    Get
                        Return Me.Get(CType(_container, VNRETable).LANDColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VNRETable).LANDColumn, value)
                    End Set
                End Property

                Public Property STIWO As Integer
                    Get
                        Return Me.Get(CType(_container, VNRETable).STIWOColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VNRETable).STIWOColumn, value)
                    End Set
                End Property

                Public Property ANLASS As Integer
                    Get
                        Return Me.Get(CType(_container, VNRETable).ANLASSColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VNRETable).ANLASSColumn, value)
                    End Set
                End Property

                Public Property VERGLART As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).VERGLARTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).VERGLARTColumn, value)
                    End Set
                End Property

                Public Property VERGLFID1 As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).VERGLFID1Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).VERGLFID1Column, value)
                    End Set
                End Property

                Public Property VERGLFID2 As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).VERGLFID2Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).VERGLFID2Column, value)
                    End Set
                End Property

                Public Property GERAZ As Integer
                    Get
                        Return Me.Get(CType(_container, VNRETable).GERAZColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VNRETable).GERAZColumn, value)
                    End Set
                End Property

                Public Property C01FELD As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).C01FELDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).C01FELDColumn, value)
                    End Set
                End Property

                Public Property BEARBTXT As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).BEARBTXTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).BEARBTXTColumn, value)
                    End Set
                End Property

                Public Property HINWTXT As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).HINWTXTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).HINWTXTColumn, value)
                    End Set
                End Property

                Public Property UZOBL As Integer
                    Get
                        Return Me.Get(CType(_container, VNRETable).UZOBLColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VNRETable).UZOBLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Double property backed by HGRUFARColumn, which both table constructors create
                ''' with a default of 0.
                ''' </summary>
                Public Property HGRUFAR As Double
                    Get
                        Return Me.Get(CType(_container, VNRETable).HGRUFARColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(CType(_container, VNRETable).HGRUFARColumn, value)
                    End Set
                End Property

                Public Property VGRUFAR As Double
                    Get
                        Return Me.Get(CType(_container, VNRETable).VGRUFARColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(CType(_container, VNRETable).VGRUFARColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' SIDERSBEZ is VNRE's own string column. The SIDERSBEZID property further down is
                ''' a different value, kept in the SIDERSBEZID attribute table.
                ''' </summary>
                Public Property SIDERSBEZ As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).SIDERSBEZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).SIDERSBEZColumn, value)
                    End Set
                End Property

                Public Property C01FELD2 As String
                    Get
                        Return Me.Get(CType(_container, VNRETable).C01FELD2Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VNRETable).C01FELD2Column, value)
                    End Set
                End Property

#Region "(one-to-many) BV_TTYPELTable"
                ''' <summary>
                ''' Default property. On a VNRERow, row(2) resolves here and row("x") resolves to
                ''' the string overload below. No other child list has a Default accessor. rowIndex
                ''' is a position in this parent's REFPKEY index, not a compared IDX value. The
                ''' getter returns Nothing when the position is past the end and ensureRow is False.
                ''' </summary>
                Default Public ReadOnly Property [BV_TTYPEL_Row](rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow
                    Get
                        ' At run time the object stored under BV_TTYPEL must be a BV_TTYPELTable,
                        ' or the assignment to t fails. The relation VNRE_BV_TTYPEL looks up its
                        ' REFPKEY column under the same name.
                        Dim t As BV_TTYPELView.BV_TTYPELTable = GetSafeChildTableProperties("BV_TTYPEL")
                        ' The collection holds only this parent's children, found through the
                        ' REFPKEY index. rowIndex counts positions in it.
                        Dim bV_TTYPELTabRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        Dim bV_TTYPELTabRow As BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow
                        ' Position rowIndex exists when Count is greater than it. With 3 children,
                        ' positions 0, 1 and 2 are returned directly, and position 3 goes to the
                        ' creating branch.
                        If bV_TTYPELTabRows.Count > rowIndex Then
                            bV_TTYPELTabRow = bV_TTYPELTabRows(rowIndex)
                        Else ' we need to create a new row
                            If Not ensureRow Then Return Nothing
                            ' Appends rows until the requested position exists, so a gap is filled
                            ' with blank rows. For example, with 2 children and rowIndex 4, rows
                            ' with IDX 2, 3 and 4 are added and the one with IDX 4 is returned.
                            ' The loop ends only once the indexed collection counts the rows just
                            ' added. IDX comes from the count before each add. It therefore
                            ' matches the new row's position only while the existing rows hold IDX
                            ' 0 to Count-1.
                            Do
                                bV_TTYPELTabRow = t.NewRow()
                                ' The GUID in "N" format (32 hex digits, no hyphens) replaces the
                                ' key that InitRow assigned. REFPKEY takes this parent's current
                                ' PKEY, and that is the value the index lookups above match on.
                                bV_TTYPELTabRow.PKEY = Guid.NewGuid().ToString("N")
                                ' REFPKEY is set before AddRow, so the added row belongs to the
                                ' collection read above under this PKEY. Without it, Count would
                                ' not grow and the loop would not end.
                                bV_TTYPELTabRow.REFPKEY = Me.PKEY
                                bV_TTYPELTabRow.IDX = bV_TTYPELTabRows.Count
                                ' Each pass through the loop adds exactly one row. When the index
                                ' keeps up, the loop adds rowIndex minus the old Count plus one
                                ' rows in total.
                                t.AddRow(bV_TTYPELTabRow)
                            Loop Until bV_TTYPELTabRows.Count > rowIndex 'just in case, things should not be screwed up this way!
                        End If
                        ' The result is either an existing row found by position or the last row
                        ' created above. In the creating case, the earlier rows made to fill the
                        ' gap are not returned to the caller.
                        Return bV_TTYPELTabRow
                    End Get
                End Property

                ''' <summary>
                ''' Looks rows up by parent and IDDB together. skipRows picks the n-th match,
                ''' counting from 0. When fewer matches exist and ensureRow is True, new rows are
                ''' created that carry this IDDB. With ensureRow False the getter returns Nothing
                ''' and adds nothing.
                ''' </summary>
                Default Public ReadOnly Property [BV_TTYPEL_Row](id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow
                    Get
                        ' Same table lookup as the position indexer. This overload differs in
                        ' reading a two-column index.
                        Dim t As BV_TTYPELView.BV_TTYPELTable = GetSafeChildTableProperties("BV_TTYPEL")
                        ' The values passed to Rows line up with the columns given to GetIndex:
                        ' parent key first, id second. Only rows matching both are in the
                        ' collection, so skipRows counts within one id under one parent.
                        Dim bV_TTYPELTabRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn, t.IDDBColumn).Rows(Me.PKEY, id)
                        Dim bV_TTYPELTabRow As BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow
                        ' skipRows 0 picks the first match. With two matches, skipRows 0 and 1
                        ' return them, and skipRows 2 goes to the creating branch.
                        If bV_TTYPELTabRows.Count > skipRows Then
                            bV_TTYPELTabRow = bV_TTYPELTabRows(skipRows)
                        Else ' we need to create a new row
                            If Not ensureRow Then Return Nothing
                            ' Here IDX counts only the rows that share this id under this parent,
                            ' not all children of the parent. For example, 3 children exist and
                            ' none has IDDB "x". Asking for "x" with skipRows 1 and ensureRow True
                            ' adds two rows with IDDB "x" and IDX 0 and 1. IDX values can
                            ' therefore repeat across different ids under one parent.
                            Do
                                bV_TTYPELTabRow = t.NewRow()
                                bV_TTYPELTabRow.PKEY = Guid.NewGuid().ToString("N")
                                bV_TTYPELTabRow.REFPKEY = Me.PKEY
                                bV_TTYPELTabRow.IDX = bV_TTYPELTabRows.Count
                                ' IDDB is set before AddRow so the row falls into the collection
                                ' for this parent and this id. Without it that collection would
                                ' not grow and the loop would not end.
                                bV_TTYPELTabRow.IDDB = id
                                t.AddRow(bV_TTYPELTabRow)
                            Loop Until bV_TTYPELTabRows.Count > skipRows 'just in case, things should not be screwed up this way!
                        End If
                        ' Returns the match at skipRows or the last row created. The creating
                        ' branch leaves one row at each lower skip position, all with the same
                        ' IDDB.
                        Return bV_TTYPELTabRow
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration. Unlike the indexers it never creates rows, and it is
                ''' empty when this parent has no BV_TTYPEL children.
                ''' </summary>
                Public ReadOnly Property [BV_TTYPEL_Rows] As IEnumerable(Of BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow)
                    Get
                        Dim t As BV_TTYPELView.BV_TTYPELTable = GetSafeChildTableProperties("BV_TTYPEL")
                        ' Wraps the same Rows(Me.PKEY) collection that the integer indexer reads,
                        ' typed as BV_TTYPELRow.
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow)
                    End Get
                End Property

                ''' <summary>
                ''' Same as BV_TTYPEL_Rows but limited to children whose IDDB equals id. It creates
                ''' nothing.
                ''' </summary>
                Public ReadOnly Property BV_TTYPEL_Rows(id As String) As IEnumerable(Of BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow)
                    Get
                        Dim t As BV_TTYPELView.BV_TTYPELTable = GetSafeChildTableProperties("BV_TTYPEL")
                        ' Uses the same two-column index as the string indexer, so the sequence
                        ' holds the rows that indexer can reach through skipRows.
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn, t.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow)
                    End Get
                End Property
#End Region

#Region "(one-to-many) FEGRUTable"
                ''' <summary>
                ''' Same position-based pattern as BV_TTYPEL_Row, including gap filling when
                ''' ensureRow is True. FEGRU has no Default accessor and no IDDB lookup.
                ''' </summary>
                Public ReadOnly Property [FEGRU_Row](rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                    Get
                        ' The FEGRU table is found under the name the relation VNRE_FEGRU also
                        ' uses.
                        Dim t As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
                        Dim fEGRUTabRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        Dim fEGRUTabRow As FEGRUView.FEGRUTable.FEGRURow
                        ' Same existence test as in BV_TTYPEL_Row: position rowIndex exists when
                        ' Count exceeds it.
                        If fEGRUTabRows.Count > rowIndex Then
                            fEGRUTabRow = fEGRUTabRows(rowIndex)
                        Else ' we need to create a new row
                            If Not ensureRow Then Return Nothing
                            Do
                                fEGRUTabRow = t.NewRow()
                                fEGRUTabRow.PKEY = Guid.NewGuid().ToString("N")
                                ' As in BV_TTYPEL_Row, REFPKEY is set before AddRow, so the new
                                ' row counts toward the collection the loop tests.
                                fEGRUTabRow.REFPKEY = Me.PKEY
                                ' IDX counts all FEGRU children of this parent, because this
                                ' collection is keyed on REFPKEY alone.
                                fEGRUTabRow.IDX = fEGRUTabRows.Count
                                t.AddRow(fEGRUTabRow)
                            Loop Until fEGRUTabRows.Count > rowIndex 'just in case, things should not be screwed up this way!
                        End If
                        Return fEGRUTabRow
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates this parent's FEGRU children without creating any.
                ''' </summary>
                Public ReadOnly Property [FEGRU_Rows] As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    Get
                        Dim t As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
                        ' Wraps the same REFPKEY collection that FEGRU_Row indexes into, so
                        ' position i in FEGRU_Row is the i-th item here.
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    End Get
                End Property
#End Region

#Region "(one-to-many) NAMIZBERTable"
                ''' <summary>
                ''' Same position-based pattern as BV_TTYPEL_Row. NAMIZEl below is built on it.
                ''' </summary>
                Public ReadOnly Property [NAMIZBER_Row](rowIndex As Integer, Optional ensureRow As Boolean = False) As NAMIZBERView.NAMIZBERTable.NAMIZBERRow
                    Get
                        ' The NAMIZBER table is looked up by name on every call. The row caches
                        ' nothing.
                        Dim t As NAMIZBERView.NAMIZBERTable = GetSafeChildTableProperties("NAMIZBER")
                        Dim nAMIZBERTabRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        Dim nAMIZBERTabRow As NAMIZBERView.NAMIZBERTable.NAMIZBERRow
                        If nAMIZBERTabRows.Count > rowIndex Then
                            nAMIZBERTabRow = nAMIZBERTabRows(rowIndex)
                        Else ' we need to create a new row
                            If Not ensureRow Then Return Nothing
                            Do
                                nAMIZBERTabRow = t.NewRow()
                                nAMIZBERTabRow.PKEY = Guid.NewGuid().ToString("N")
                                nAMIZBERTabRow.REFPKEY = Me.PKEY
                                ' IDX takes the count of this parent's NAMIZBER rows before each
                                ' add, by the same rule as for BV_TTYPEL.
                                nAMIZBERTabRow.IDX = nAMIZBERTabRows.Count
                                t.AddRow(nAMIZBERTabRow)
                            Loop Until nAMIZBERTabRows.Count > rowIndex 'just in case, things should not be screwed up this way!
                        End If
                        Return nAMIZBERTabRow
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates this parent's NAMIZBER children without creating any.
                ''' </summary>
                Public ReadOnly Property [NAMIZBER_Rows] As IEnumerable(Of NAMIZBERView.NAMIZBERTable.NAMIZBERRow)
                    Get
                        Dim t As NAMIZBERView.NAMIZBERTable = GetSafeChildTableProperties("NAMIZBER")
                        ' Wraps the same REFPKEY collection as NAMIZBER_Row, so NAMIZEl(i) reads
                        ' the VALUEDB of item i of this sequence.
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of NAMIZBERView.NAMIZBERTable.NAMIZBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' The getter passes no ensureRow. A missing position therefore yields Nothing and
                ''' leaves the NAMIZBER table unchanged.
                ''' </summary>
                Public Property NAMIZEl(index As Integer) As String
                    Get
                        ' Called without ensureRow, so the optional parameter's default of False
                        ' applies.
                        Dim NAMIZRow As NAMIZBERView.NAMIZBERTable.NAMIZBERRow = Me.NAMIZBER_Row(index)
                        If NAMIZRow Is Nothing Then
                            Return Nothing
                        Else
                            ' NAMIZEl reads and writes VALUEDB only. Unlike the single-value
                            ' setters further down, it never sets VALUE.
                            Return NAMIZRow.VALUEDB
                        End If
                    End Get
                    Set(value As String)
                        ' The setter always ensures the row, so gaps are filled. For example, with
                        ' one row present, setting NAMIZEl(3) adds rows at positions 1, 2 and 3.
                        ' Only the last one gets the value, and rows 1 and 2 keep an unset
                        ' VALUEDB.
                        Me.NAMIZBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#Region "(one-to-many) WLBERTable"
                ''' <summary>
                ''' Same position-based pattern as BV_TTYPEL_Row. WLEl below is built on it.
                ''' </summary>
                Public ReadOnly Property [WLBER_Row](rowIndex As Integer, Optional ensureRow As Boolean = False) As WLBERView.WLBERTable.WLBERRow
                    Get
                        ' The WLBER table is found under the name the relation VNRE_WLBER also
                        ' uses.
                        Dim t As WLBERView.WLBERTable = GetSafeChildTableProperties("WLBER")
                        Dim wLBERTabRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        Dim wLBERTabRow As WLBERView.WLBERTable.WLBERRow
                        If wLBERTabRows.Count > rowIndex Then
                            wLBERTabRow = wLBERTabRows(rowIndex)
                        Else ' we need to create a new row
                            If Not ensureRow Then Return Nothing
                            Do
                                wLBERTabRow = t.NewRow()
                                wLBERTabRow.PKEY = Guid.NewGuid().ToString("N")
                                wLBERTabRow.REFPKEY = Me.PKEY
                                ' IDX takes the count of all WLBER children of this parent, read
                                ' before the add.
                                wLBERTabRow.IDX = wLBERTabRows.Count
                                t.AddRow(wLBERTabRow)
                            Loop Until wLBERTabRows.Count > rowIndex 'just in case, things should not be screwed up this way!
                        End If
                        Return wLBERTabRow
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates this parent's WLBER children without creating any.
                ''' </summary>
                Public ReadOnly Property [WLBER_Rows] As IEnumerable(Of WLBERView.WLBERTable.WLBERRow)
                    Get
                        Dim t As WLBERView.WLBERTable = GetSafeChildTableProperties("WLBER")
                        ' Wraps the same REFPKEY collection that WLBER_Row and WLEl index into.
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of WLBERView.WLBERTable.WLBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Behaves like NAMIZEl. Reading a missing position returns Nothing. Writing fills
                ''' any gap with blank rows and sets VALUEDB on the last one.
                ''' </summary>
                Public Property WLEl(index As Integer) As String
                    Get
                        Dim WLRow As WLBERView.WLBERTable.WLBERRow = Me.WLBER_Row(index)
                        If WLRow Is Nothing Then
                            Return Nothing
                        Else
                            ' As in NAMIZEl, only VALUEDB is read. The VALUE column of WLBER rows
                            ' is not used here.
                            Return WLRow.VALUEDB
                        End If
                    End Get
                    Set(value As String)
                        ' Setting a position past the end creates the missing rows. Only the
                        ' addressed row receives the value.
                        Me.WLBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

                ''' <summary>
                ''' Single-value attribute. Only the first row found under this parent's PKEY is
                ''' used, and any further rows are ignored. Reading this property creates and adds
                ''' the row when none exists, so even a getter call changes the AMTAZID table. The
                ''' new row keeps IDX at its column default of 0 and gets a GUID key.
                ''' </summary>
                Public ReadOnly Property AMTAZID_Row() As AMTAZIDTable.AMTAZIDRow
                    Get
                        ' The AMTAZID table is found under the name the relation VNRE_AMTAZID also
                        ' uses.
                        Dim t As AMTAZIDTable = GetSafeChildTableProperties("AMTAZID")
                        Dim tRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' tRows(0) is the first row of the REFPKEY collection. IDX plays no part
                        ' in the choice, so when two rows share this parent, the index's ordering
                        ' alone decides which one is used.
                        If tRows.Count <> 0 Then Return tRows(0)
                        Dim tRow As AMTAZIDTable.AMTAZIDRow = t.NewRow()
                        tRow.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY is set before AddRow, so the next call finds this row through
                        ' the same index and returns it instead of adding another. Repeated reads
                        ' therefore add at most one row.
                        tRow.REFPKEY = Me.PKEY
                        t.AddRow(tRow)
                        Return tRow
                    End Get
                End Property

                ''' <summary>
                ''' Even the getter adds an AMTAZID row on first access, through AMTAZID_Row.
                ''' </summary>
                Public Property AMTAZID() As String
                    Get
                        ' Reads VALUEDB, the raw side of the pair. AMTAZID_DESC reads VALUE from
                        ' the same row.
                        Return AMTAZID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetching the row creates it if it is missing, before the comparison
                        ' runs. Both fields are written only when Compare.String reports a
                        ' difference, so assigning an equal value leaves the row unmodified.
                        Dim oRow = AMTAZID_Row
                        ' Compare.String alone decides whether the two values count as equal, and
                        ' so whether anything is written.
                        If Not Compare.String(oRow.VALUEDB, value) Then
                            ' VALUE receives the same raw value as VALUEDB. Right after this
                            ' setter, AMTAZID_DESC therefore returns the raw value. Any other text
                            ' in VALUE lasts only until the next differing assignment.
                            oRow.VALUEDB = value
                            oRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, the text side of the pair. It equals the raw value after any
                ''' differing assignment through the AMTAZID setter.
                ''' </summary>
                Public ReadOnly Property AMTAZID_DESC() As String
                    Get
                        Return AMTAZID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-value attribute, same rules as AMTAZID_Row. The first row under this PKEY
                ''' is used, and one is created and added when none exists, even on a read.
                ''' </summary>
                Public ReadOnly Property SIDERSBEZID_Row() As SIDERSBEZIDTable.SIDERSBEZIDRow
                    Get
                        ' The SIDERSBEZID table is found under the same name the relation
                        ' VNRE_SIDERSBEZID uses.
                        Dim t As SIDERSBEZIDTable = GetSafeChildTableProperties("SIDERSBEZID")
                        Dim tRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Same first-row rule as AMTAZID_Row: IDX is not consulted when several
                        ' rows share this parent.
                        If tRows.Count <> 0 Then Return tRows(0)
                        Dim tRow As SIDERSBEZIDTable.SIDERSBEZIDRow = t.NewRow()
                        tRow.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY is set before AddRow, so the next lookup under this PKEY finds
                        ' the row and no second one is added.
                        tRow.REFPKEY = Me.PKEY
                        t.AddRow(tRow)
                        Return tRow
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the single SIDERSBEZID row. A read adds that row when it is
                ''' missing, through SIDERSBEZID_Row.
                ''' </summary>
                Public Property SIDERSBEZID() As String
                    Get
                        Return SIDERSBEZID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetching the row creates it if missing. VALUEDB and VALUE are both set
                        ' only when Compare.String reports a difference.
                        Dim oRow = SIDERSBEZID_Row
                        ' As in the AMTAZID setter, assigning a value that Compare.String finds
                        ' equal writes neither column.
                        If Not Compare.String(oRow.VALUEDB, value) Then
                            oRow.VALUEDB = value
                            ' VALUE is overwritten with the raw value, so SIDERSBEZID_DESC and
                            ' SIDERSBEZID return the same text right after a differing assignment.
                            oRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the SIDERSBEZID setter overwrites with the raw value on
                ''' every differing assignment.
                ''' </summary>
                Public ReadOnly Property SIDERSBEZID_DESC() As String
                    Get
                        Return SIDERSBEZID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-value attribute backing LastModifiedBy, same rules as AMTAZID_Row. A read
                ''' creates the row when it is missing.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim t As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                        Dim tRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Same first-row rule as AMTAZID_Row: the first row under this PKEY wins,
                        ' whatever its IDX.
                        If tRows.Count <> 0 Then Return tRows(0)
                        Dim tRow As USERDATAENIDBERTable.USERDATAENIDBERRow = t.NewRow()
                        tRow.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY ties the new row to this parent, so later reads of
                        ' LastModifiedBy find it instead of adding another.
                        tRow.REFPKEY = Me.PKEY
                        t.AddRow(tRow)
                        Return tRow
                    End Get
                End Property

                ''' <summary>
                ''' Stored in the USERDATAENIDBER table. It uses only VALUEDB and VALUE, not the ID
                ''' columns, and writes only when the value differs.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetching the row here adds it if missing, even when the comparison then
                        ' finds no change.
                        Dim oRow = USERDATAENIDBER_Row
                        ' When Compare.String finds the values equal, both VALUEDB and VALUE stay
                        ' as they are.
                        If Not Compare.String(oRow.VALUEDB, value) Then
                            oRow.VALUEDB = value
                            ' VALUE takes the raw value, so LastModifiedBy_DESC matches
                            ' LastModifiedBy after a differing write.
                            oRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which equals the raw value after any differing LastModifiedBy
                ''' assignment.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-value attribute backing Author, same rules as AMTAZID_Row. A read creates
                ''' the row when it is missing.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' The table behind Author is found under the name the relation
                        ' VNRE_USERDATZUIDBER also uses.
                        Dim t As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                        Dim tRows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Same first-row rule as AMTAZID_Row.
                        If tRows.Count <> 0 Then Return tRows(0)
                        Dim tRow As USERDATZUIDBERTable.USERDATZUIDBERRow = t.NewRow()
                        tRow.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY is set before AddRow, so a later read of Author finds this row
                        ' rather than adding a second.
                        tRow.REFPKEY = Me.PKEY
                        t.AddRow(tRow)
                        Return tRow
                    End Get
                End Property

                ''' <summary>
                ''' Stored in the USERDATZUIDBER table. It uses only VALUEDB and VALUE and writes
                ''' only when the value differs.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetching the row here adds it if missing, even when the comparison then
                        ' finds no change.
                        Dim oRow = USERDATZUIDBER_Row
                        ' As with LastModifiedBy, writing an equal value changes neither column.
                        If Not Compare.String(oRow.VALUEDB, value) Then
                            oRow.VALUEDB = value
                            ' VALUE follows VALUEDB here too, so Author_DESC returns the raw value
                            ' after a differing write.
                            oRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which equals the raw value after any differing Author assignment.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class
#End Region

        End Class

#End Region

#Region "Attribute Table Class Definitions"

        ''' <summary>
        ''' Attribute table holding one value per VNRE row, linked by REFPKEY. VALUEDB holds the raw
        ''' value read by AMTAZID, and VALUE holds the text read by AMTAZID_DESC. The single-value
        ''' accessors never set IDX.
        ''' </summary>
        Public Class AMTAZIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The attribute row layout: its own key, a link to the VNRE row, a position and five
            ''' value columns. The VNRERow accessors for this table read and write only VALUE and
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning VNRE row. The relation VNRE_AMTAZID and the
            ''' index read by AMTAZID_Row both work on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. It creates the table with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AMTAZID")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' As in VNRETable, AddColumns runs after all field assignments and before
                ' InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Child constructor called by VNRETable.CreateChildTables with the owning table.
            ''' </summary>
            Public Sub New(parentTable As VNRETable)
                ' The name AMTAZID given here is the key that VNREView.CreateColumns and
                ' VNRERow.AMTAZID_Row use to find this table.
                MyBase.New("AMTAZID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built without a parent table, through the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Like VNRETable.Clone, this gives the copy fresh column instances from the
                ' parameterless constructor before InitClone runs.
                Return InitClone(New AMTAZIDTable())
            End Function

            Protected Sub AddColumns()

                ' PKEY, REFPKEY and IDX come first, then the five value columns. VALUEDB is the
                ' last column of the table.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub
            ''' <summary>
            ''' Attribute rows are first keyed with their RowIdentifier. The VNRERow accessors that
            ''' create these rows then overwrite PKEY with a new GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                ' The key is written before MyBase.InitRow runs, so the base initialisation sees a
                ' row that already has one.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row passes through InitRow before it is returned, so each AMTAZIDRow from
                ' this method carries a key.
                Return InitRow(New AMTAZIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(AMTAZIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.AttributeTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AMTAZIDTable. Each property casts _container to AMTAZIDTable, so the
            ''' row must belong to a table of that type.
            ''' </summary>
            Public Class AMTAZIDRow
                Inherits ModelRow

                Public Sub New(table As AMTAZIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' AMTAZID_Row sets this to a GUID string right after NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, AMTAZIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AMTAZIDTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the owning VNRE row's PKEY, copied by AMTAZID_Row at creation. The lookup
                ''' in AMTAZID_Row matches against this value.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, AMTAZIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AMTAZIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, AMTAZIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, AMTAZIDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written together with VALUEDB by VNRERow.AMTAZID and read by AMTAZID_DESC. The
                ''' flat view exposes it as AMTAZID_VALUE.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, AMTAZIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AMTAZIDTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Reached from the flat view through AMTAZID_VALUEFIC. The VNRERow accessors read
                ''' and write only VALUE and VALUEDB.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, AMTAZIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AMTAZIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, AMTAZIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AMTAZIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, AMTAZIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AMTAZIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The raw value. VNRERow.AMTAZID returns it, and its setter compares against it
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, AMTAZIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AMTAZIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Same layout and rules as AMTAZIDTable. It is read by SIDERSBEZID and SIDERSBEZID_DESC on
        ''' the VNRE row and joined into VNREView.
        ''' </summary>
        Public Class SIDERSBEZIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The same eight columns as AMTAZIDTable, in the same order. The SIDERSBEZID group of
            ''' VNREView binds five of them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY links to the VNRE row's PKEY. The relation VNRE_SIDERSBEZID and
            ''' SIDERSBEZID_Row both use it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. It creates the table with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SIDERSBEZID")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Child constructor called by VNRETable.CreateChildTables with the owning table.
            ''' </summary>
            Public Sub New(parentTable As VNRETable)
                ' SIDERSBEZID is the key under which VNREView.CreateColumns and
                ' VNRERow.SIDERSBEZID_Row look this table up.
                MyBase.New("SIDERSBEZID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built through the Protected parameterless constructor, so it gets
                ' new column instances and no parent table before InitClone completes it.
                Return InitClone(New SIDERSBEZIDTable())
            End Function

            Protected Sub AddColumns()

                ' Same column order as AMTAZIDTable: PKEY, REFPKEY, IDX, then the five value
                ' columns ending with VALUEDB.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub
            ''' <summary>
            ''' The key from RowIdentifier is replaced by a GUID when SIDERSBEZID_Row creates the
            ''' row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Each row from this method has passed InitRow and so has a key when it is
                ' returned.
                Return InitRow(New SIDERSBEZIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(SIDERSBEZIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.AttributeTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of SIDERSBEZIDTable. Its properties cast _container to that table type.
            ''' </summary>
            Public Class SIDERSBEZIDRow
                Inherits ModelRow

                Public Sub New(table As SIDERSBEZIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, SIDERSBEZIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, SIDERSBEZIDTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the PKEY of the owning VNRE row, set by SIDERSBEZID_Row when it creates
                ''' the row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, SIDERSBEZIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, SIDERSBEZIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, SIDERSBEZIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, SIDERSBEZIDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written with VALUEDB by VNRERow.SIDERSBEZID and read by SIDERSBEZID_DESC. The
                ''' flat view shows it under that display name.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, SIDERSBEZIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, SIDERSBEZIDTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Exposed in the flat view as SIDERSBEZID_VALUEFIC. The VNRERow accessors use only
                ''' VALUE and VALUEDB.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, SIDERSBEZIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, SIDERSBEZIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, SIDERSBEZIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, SIDERSBEZIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, SIDERSBEZIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, SIDERSBEZIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The raw value returned by VNRERow.SIDERSBEZID. Its setter compares against it
                ''' before any write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, SIDERSBEZIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, SIDERSBEZIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Attribute table with an additional ID column group. LastModifiedBy and
        ''' LastModifiedBy_DESC touch only VALUEDB and VALUE. This table is not joined into
        ''' VNREView.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Thirteen columns: key, link, position, a five-column ID group and a five-column
            ''' VALUE group. The VNRERow accessors for this table touch PKEY, REFPKEY, VALUE and
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' The ID group repeats the suffixes of the VALUE group: ID, IDFIC, IDQMODE,
            ''' IDINFOCONDPARAM, IDDB.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. It creates the table with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from VNRETable.CreateChildTables with the owning table. USERDATAENIDBER is
            ''' the name that VNRERow.USERDATAENIDBER_Row looks up and that the relation
            ''' VNRE_USERDATAENIDBER uses.
            ''' </summary>
            Public Sub New(parentTable As VNRETable)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Built through the Protected parameterless constructor, so the copy has new
                ' column instances and no parent table. InitClone completes it.
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            Protected Sub AddColumns()

                ' The ID group is added before the VALUE group, so VALUEDB is the last of the
                ' thirteen columns.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub
            ''' <summary>
            ''' The key from RowIdentifier is replaced by a GUID when USERDATAENIDBER_Row creates
            ''' the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row passes through InitRow, so it has a key when it is returned.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.AttributeTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property casts _container to that type.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' USERDATAENIDBER_Row writes the parent's PKEY here and then finds the row again
                ''' through the REFPKEY index.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written together with VALUEDB by the LastModifiedBy setter and read by
                ''' LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Returned by LastModifiedBy. Its setter compares the new value against this
                ''' column before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Same layout as USERDATAENIDBERTable. Author and Author_DESC touch only VALUEDB and
        ''' VALUE, and this table is not joined into VNREView.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The same thirteen columns as USERDATAENIDBERTable. Author and its row accessor use
            ''' PKEY, REFPKEY, VALUE and VALUEDB.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. It creates the table with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from VNRETable.CreateChildTables. USERDATZUIDBER is the name that Author's
            ''' row accessor and the relation VNRE_USERDATZUIDBER use.
            ''' </summary>
            Public Sub New(parentTable As VNRETable)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' As in the other attribute tables, the copy starts from the parameterless
                ' constructor with fresh columns and no parent table.
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            Protected Sub AddColumns()

                ' Same column order as USERDATAENIDBERTable: key, link, IDX, the ID group, then
                ' the VALUE group.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub
            ''' <summary>
            ''' The key from RowIdentifier is replaced by a GUID when USERDATZUIDBER_Row creates the
            ''' row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row passes through InitRow, so it carries a key when it is returned.
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.AttributeTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Its properties cast _container to that type.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the parent's PKEY, copied by USERDATZUIDBER_Row when it creates the row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written together with VALUEDB by the Author setter and read by Author_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Returned by Author. Its setter compares against this column before any write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

#End Region

#Region "Row Views"

        Partial Public Class VNRERowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row type of VNREView. Every property reads and writes through the owning VNREView's
            ''' column, so _container must be a VNREView or the cast throws InvalidCastException.
            ''' For VNRE columns, DisplayName is the source column name without the VNRE_ prefix.
            ''' </summary>
            <DisplayName("ABFR")>
            Public Property VNRE_ABFR() As String
                Get
                    ' The column comes from the view, not from VNRETable. CreateColumns bound this
                    ' view column to VNRETable.ABFRColumn.
                    Return Me.Get(CType(_container, VNREView).VNRE_ABFRColumn)
                End Get

                Set(value As String)
                    ' The write goes through the view column, which CreateColumns created with
                    ' VNRETable.ABFRColumn as its source.
                    Me.Set(CType(_container, VNREView).VNRE_ABFRColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' DisplayName comes from System.ComponentModel, imported at the top. Components that
            ''' honour it, such as property grids, show AMTAZ instead of the property name
            ''' VNRE_AMTAZ.
            ''' </summary>
            <DisplayName("AMTAZ")>
            Public Property VNRE_AMTAZ() As Integer
                Get
                    ' Integer read through VNRE_AMTAZColumn, the view column that mirrors
                    ' VNRETable.AMTAZColumn.
                    Return Me.Get(CType(_container, VNREView).VNRE_AMTAZColumn)
                End Get

                Set(value As Integer)
                    Me.Set(CType(_container, VNREView).VNRE_AMTAZColumn, value)
                End Set

            End Property

            <DisplayName("ANLASS")>
            Public Property VNRE_ANLASS() As Integer
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_ANLASSColumn)
                End Get

                Set(value As Integer)
                    Me.Set(CType(_container, VNREView).VNRE_ANLASSColumn, value)
                End Set

            End Property

            <DisplayName("BEARBTXT")>
            Public Property VNRE_BEARBTXT() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_BEARBTXTColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_BEARBTXTColumn, value)
                End Set

            End Property

            <DisplayName("BEZEICHNUNG")>
            Public Property VNRE_BEZEICHNUNG() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_BEZEICHNUNGColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_BEZEICHNUNGColumn, value)
                End Set

            End Property

            <DisplayName("C01FELD")>
            Public Property VNRE_C01FELD() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_C01FELDColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_C01FELDColumn, value)
                End Set

            End Property

            <DisplayName("C01FELD2")>
            Public Property VNRE_C01FELD2() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_C01FELD2Column)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_C01FELD2Column, value)
                End Set

            End Property

            <DisplayName("GERAZ")>
            Public Property VNRE_GERAZ() As Integer
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_GERAZColumn)
                End Get

                Set(value As Integer)
                    Me.Set(CType(_container, VNREView).VNRE_GERAZColumn, value)
                End Set

            End Property

            <DisplayName("HGRUFAR")>
            Public Property VNRE_HGRUFAR() As Double
                Get
                    ' Double read through a ModelColumn(Of Double, Double) on the view, bound to
                    ' VNRETable.HGRUFARColumn.
                    Return Me.Get(CType(_container, VNREView).VNRE_HGRUFARColumn)
                End Get

                Set(value As Double)
                    Me.Set(CType(_container, VNREView).VNRE_HGRUFARColumn, value)
                End Set

            End Property

            <DisplayName("HINWTXT")>
            Public Property VNRE_HINWTXT() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_HINWTXTColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_HINWTXTColumn, value)
                End Set

            End Property

            <DisplayName("LAND")>
            Public Property VNRE_LAND() As Integer
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_LANDColumn)
                End Get

                Set(value As Integer)
                    Me.Set(CType(_container, VNREView).VNRE_LANDColumn, value)
                End Set

            End Property

            <DisplayName("NAMIZ")>
            Public Property VNRE_NAMIZ() As Integer
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_NAMIZColumn)
                End Get

                Set(value As Integer)
                    Me.Set(CType(_container, VNREView).VNRE_NAMIZColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' The VNRE key is writable here like any other column. No property in this class
            ''' treats it differently.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property VNRE_PKEY() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_PKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_PKEYColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' This display name belongs to VNRE's own column. The display name SIDERSBEZID further
            ''' down belongs to the attribute table's VALUEDB.
            ''' </summary>
            <DisplayName("SIDERSBEZ")>
            Public Property VNRE_SIDERSBEZ() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_SIDERSBEZColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_SIDERSBEZColumn, value)
                End Set

            End Property

            <DisplayName("STIWO")>
            Public Property VNRE_STIWO() As Integer
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_STIWOColumn)
                End Get

                Set(value As Integer)
                    Me.Set(CType(_container, VNREView).VNRE_STIWOColumn, value)
                End Set

            End Property

            <DisplayName("UZ")>
            Public Property VNRE_UZ() As Integer
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_UZColumn)
                End Get

                Set(value As Integer)
                    Me.Set(CType(_container, VNREView).VNRE_UZColumn, value)
                End Set

            End Property

            <DisplayName("UZOBL")>
            Public Property VNRE_UZOBL() As Integer
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_UZOBLColumn)
                End Get

                Set(value As Integer)
                    Me.Set(CType(_container, VNREView).VNRE_UZOBLColumn, value)
                End Set

            End Property

            <DisplayName("VERGLART")>
            Public Property VNRE_VERGLART() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_VERGLARTColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_VERGLARTColumn, value)
                End Set

            End Property

            <DisplayName("VERGLFID1")>
            Public Property VNRE_VERGLFID1() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_VERGLFID1Column)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_VERGLFID1Column, value)
                End Set

            End Property

            <DisplayName("VERGLFID2")>
            Public Property VNRE_VERGLFID2() As String
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_VERGLFID2Column)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).VNRE_VERGLFID2Column, value)
                End Set

            End Property

            <DisplayName("VGRUFAR")>
            Public Property VNRE_VGRUFAR() As Double
                Get
                    Return Me.Get(CType(_container, VNREView).VNRE_VGRUFARColumn)
                End Get

                Set(value As Double)
                    Me.Set(CType(_container, VNREView).VNRE_VGRUFARColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' These display names mirror the VNRERow properties. VALUE is shown as AMTAZID_DESC
            ''' and VALUEDB as AMTAZID, matching what AMTAZID_DESC and AMTAZID return on the row.
            ''' </summary>
            <DisplayName("AMTAZID_DESC")>
            Public Property AMTAZID_VALUE() As String
                Get
                    Return Me.Get(CType(_container, VNREView).AMTAZID_VALUEColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).AMTAZID_VALUEColumn, value)
                End Set

            End Property

            <DisplayName("AMTAZID")>
            Public Property AMTAZID_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, VNREView).AMTAZID_VALUEDBColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).AMTAZID_VALUEDBColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' The other AMTAZID columns keep their prefixed names as DisplayName, because VNRERow
            ''' has no properties named after them.
            ''' </summary>
            <DisplayName("AMTAZID_VALUEFIC")>
            Public Property AMTAZID_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, VNREView).AMTAZID_VALUEFICColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).AMTAZID_VALUEFICColumn, value)
                End Set

            End Property

            <DisplayName("AMTAZID_VALUEINFOCONDPARAM")>
            Public Property AMTAZID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, VNREView).AMTAZID_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).AMTAZID_VALUEINFOCONDPARAMColumn, value)
                End Set

            End Property

            <DisplayName("AMTAZID_VALUEQMODE")>
            Public Property AMTAZID_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, VNREView).AMTAZID_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).AMTAZID_VALUEQMODEColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' As with AMTAZID, VALUE is shown as SIDERSBEZID_DESC and VALUEDB as SIDERSBEZID,
            ''' matching the VNRERow properties of the same names.
            ''' </summary>
            <DisplayName("SIDERSBEZID_DESC")>
            Public Property SIDERSBEZID_VALUE() As String
                Get
                    Return Me.Get(CType(_container, VNREView).SIDERSBEZID_VALUEColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).SIDERSBEZID_VALUEColumn, value)
                End Set

            End Property

            <DisplayName("SIDERSBEZID")>
            Public Property SIDERSBEZID_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, VNREView).SIDERSBEZID_VALUEDBColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).SIDERSBEZID_VALUEDBColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' As in the AMTAZID group, the three remaining SIDERSBEZID columns are shown under
            ''' their prefixed view names.
            ''' </summary>
            <DisplayName("SIDERSBEZID_VALUEFIC")>
            Public Property SIDERSBEZID_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, VNREView).SIDERSBEZID_VALUEFICColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).SIDERSBEZID_VALUEFICColumn, value)
                End Set

            End Property

            <DisplayName("SIDERSBEZID_VALUEINFOCONDPARAM")>
            Public Property SIDERSBEZID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, VNREView).SIDERSBEZID_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).SIDERSBEZID_VALUEINFOCONDPARAMColumn, value)
                End Set

            End Property

            <DisplayName("SIDERSBEZID_VALUEQMODE")>
            Public Property SIDERSBEZID_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, VNREView).SIDERSBEZID_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    Me.Set(CType(_container, VNREView).SIDERSBEZID_VALUEQMODEColumn, value)
                End Set

            End Property

        End Class

#End Region

    End Class

#End Region

End Namespace
