Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.FIPA
    ''' <summary>
    ''' This class represents the data access table object for the table FIPA.
    ''' </summary>
    Public Class FIPAView
      Inherits ObroFen.Data.Specialized.ModelView

#Region " Table Extension: FIPATable "

      ''' <summary>
      ''' Table of the FIPA record. The document constructor also creates the child tables FIPAST02,
      ''' PERSFKTIDBER, USERDATAENIDBER and USERDATZUIDBER, and links each one's REFPKEY to PKEY.
      ''' </summary>
      Public Class FIPATable

        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
        ''' <summary>
        ''' Gets the column "PKEY".
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "DATUMÄN1".
        ''' </summary>
        Public ReadOnly DATUMÄN1Column As ModelColumn(Of DateTime)
        ''' <summary>
        ''' Gets the column "USERÄN1".
        ''' </summary>
        Public ReadOnly USERÄN1Column As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "DATUMÄN2".
        ''' </summary>
        Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
        ''' <summary>
        ''' Gets the column "USERÄN2".
        ''' </summary>
        Public ReadOnly USERÄN2Column As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "DATUMÄN3".
        ''' </summary>
        Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
        ''' <summary>
        ''' Gets the column "USERÄN3".
        ''' </summary>
        Public ReadOnly USERÄN3Column As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "DATUMZU".
        ''' </summary>
        Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
        ''' <summary>
        ''' Gets the column "USERZU".
        ''' </summary>
        Public ReadOnly USERZUColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "SEURI".
        ''' </summary>
        Public ReadOnly SEURIColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "SEDATASOURCE".
        ''' </summary>
        Public ReadOnly SEDATASOURCEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "ADAKTY".
        ''' </summary>
        Public ReadOnly ADAKTYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "SEURICRAWLFILE".
        ''' </summary>
        Public ReadOnly SEURICRAWLFILEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "SEURICRAWLPO5".
        ''' </summary>
        Public ReadOnly SEURICRAWLPO5Column As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "COMMDOCCAT".
        ''' </summary>
        Public ReadOnly COMMDOCCATColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "SEABFRADRS".
        ''' </summary>
        Public ReadOnly SEABFRADRSColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "SEABFRAKTE".
        ''' </summary>
        Public ReadOnly SEABFRAKTEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "SEABFRDOVE".
        ''' </summary>
        Public ReadOnly SEABFRDOVEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "SEABFRFRST".
        ''' </summary>
        Public ReadOnly SEABFRFRSTColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "LASTCMISSYNCID".
        ''' </summary>
        Public ReadOnly LASTCMISSYNCIDColumn As ModelColumn(Of Decimal)
        ''' <summary>
        ''' Gets the column "OPSUSERNAME".
        ''' </summary>
        Public ReadOnly OPSUSERNAMEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "OPSPASSWORD".
        ''' </summary>
        Public ReadOnly OPSPASSWORDColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "DPMAUSERNAME".
        ''' </summary>
        Public ReadOnly DPMAUSERNAMEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "DPMAPASSWORD".
        ''' </summary>
        Public ReadOnly DPMAPASSWORDColumn As ModelColumn(Of String)
#End Region ' Columns

#Region " Constructors "

        ''' <summary>
        ''' (1) Used in resource load or loading in table maintenance mode.
        ''' </summary>
        Protected Sub New()
          ' Builds the columns only. No child tables or relations are created here, so a table
          ' made this way has no children to reach through the relation properties. Clone uses
          ' this constructor.
          MyBase.New("FIPA")

          ' The primary key column does not get a filter assigned.
          PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
          PKEYColumn.IsPKey = True
          ' DATUMÄN1 is declared DateTime and the other dates Date. In Visual Basic both name
          ' System.DateTime, so all four date columns have the same type.
          DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", Nothing)
          USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
          DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
          USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
          DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
          USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
          DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
          USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
          SEURIColumn = New ModelColumn(Of String)("SEURI", Nothing)
          SEDATASOURCEColumn = New ModelColumn(Of String)("SEDATASOURCE", Nothing)
          ADAKTYColumn = New ModelColumn(Of String)("ADAKTY", Nothing)
          SEURICRAWLFILEColumn = New ModelColumn(Of String)("SEURICRAWLFILE", Nothing)
          SEURICRAWLPO5Column = New ModelColumn(Of String)("SEURICRAWLPO5", Nothing)
          COMMDOCCATColumn = New ModelColumn(Of String)("COMMDOCCAT", Nothing)
          SEABFRADRSColumn = New ModelColumn(Of String)("SEABFRADRS", Nothing)
          SEABFRAKTEColumn = New ModelColumn(Of String)("SEABFRAKTE", Nothing)
          SEABFRDOVEColumn = New ModelColumn(Of String)("SEABFRDOVE", Nothing)
          SEABFRFRSTColumn = New ModelColumn(Of String)("SEABFRFRST", Nothing)
          LASTCMISSYNCIDColumn = New ModelColumn(Of Decimal)("LASTCMISSYNCID", Nothing)
          OPSUSERNAMEColumn = New ModelColumn(Of String)("OPSUSERNAME", Nothing)
          OPSPASSWORDColumn = New ModelColumn(Of String)("OPSPASSWORD", Nothing)
          DPMAUSERNAMEColumn = New ModelColumn(Of String)("DPMAUSERNAME", Nothing)
          DPMAPASSWORDColumn = New ModelColumn(Of String)("DPMAPASSWORD", Nothing)

          ' AddColumns adds the column fields as they are at this moment. Every field must be
          ' assigned above first, or Nothing would be added in its place.
          AddColumns()

          ' Initialize the class object.
          InitClass()

        End Sub ' New

        ''' <summary>
        ''' (2) Used in create instance.
        ''' </summary>
        Public Sub New(document As PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPADocument)
          ' This is the document constructor. It alone creates the child tables and the four
          ' relations; the parameterless one builds the columns only.
          MyBase.New("FIPA", document)

          ' The primary key column does not get a filter assigned.
          PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
          PKEYColumn.IsPKey = True
          DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", Nothing)
          USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
          DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
          USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
          DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
          USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
          DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
          USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
          SEURIColumn = New ModelColumn(Of String)("SEURI", Nothing)
          SEDATASOURCEColumn = New ModelColumn(Of String)("SEDATASOURCE", Nothing)
          ADAKTYColumn = New ModelColumn(Of String)("ADAKTY", Nothing)
          SEURICRAWLFILEColumn = New ModelColumn(Of String)("SEURICRAWLFILE", Nothing)
          SEURICRAWLPO5Column = New ModelColumn(Of String)("SEURICRAWLPO5", Nothing)
          COMMDOCCATColumn = New ModelColumn(Of String)("COMMDOCCAT", Nothing)
          SEABFRADRSColumn = New ModelColumn(Of String)("SEABFRADRS", Nothing)
          SEABFRAKTEColumn = New ModelColumn(Of String)("SEABFRAKTE", Nothing)
          SEABFRDOVEColumn = New ModelColumn(Of String)("SEABFRDOVE", Nothing)
          SEABFRFRSTColumn = New ModelColumn(Of String)("SEABFRFRST", Nothing)
          LASTCMISSYNCIDColumn = New ModelColumn(Of Decimal)("LASTCMISSYNCID", Nothing)
          OPSUSERNAMEColumn = New ModelColumn(Of String)("OPSUSERNAME", Nothing)
          OPSPASSWORDColumn = New ModelColumn(Of String)("OPSPASSWORD", Nothing)
          DPMAUSERNAMEColumn = New ModelColumn(Of String)("DPMAUSERNAME", Nothing)
          DPMAPASSWORDColumn = New ModelColumn(Of String)("DPMAPASSWORD", Nothing)

          ' Order matters here: columns are registered first, because the relations below find
          ' PKEY through Columns.Column("PKEY"). The child tables are created next, because each
          ' relation looks up REFPKEY in its child table. InitClass runs last.
          AddColumns()

          ' Create all child tables.
          CreateChildTables()

          ' The FIPA table needs relations to all child tables.
          CreateRelation("FIPA_FIPAST02", Columns.Column("PKEY"), Column("FIPAST02", "REFPKEY"), True)
          ' Each relation joins this table's PKEY to REFPKEY of one child table. All four are
          ' created with the same flag.
          CreateRelation("FIPA_PERSFKTIDBER", Columns.Column("PKEY"), Column("PERSFKTIDBER", "REFPKEY"), True)
          CreateRelation("FIPA_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
          CreateRelation("FIPA_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
          ' Initialize the class object.
          InitClass()

        End Sub ' New

#End Region ' Constructors

#Region " Overridable functions "

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The instance handed to InitClone comes from the parameterless constructor, so it
          ' starts without child tables or relations of its own.
          Return InitClone(New FIPATable)
        End Function

        ''' <summary>
        ''' This is the central function to add the named columns on a cloned row to the table.
        ''' </summary>
        Protected Sub AddColumns()
          ' Both constructors call this method. A new column needs its field, a creation line in
          ' both constructors and an entry here.
          Columns.Add(PKEYColumn)
          Columns.Add(DATUMÄN1Column)
          Columns.Add(USERÄN1Column)
          Columns.Add(DATUMÄN2Column)
          Columns.Add(USERÄN2Column)
          Columns.Add(DATUMÄN3Column)
          Columns.Add(USERÄN3Column)
          Columns.Add(DATUMZUColumn)
          Columns.Add(USERZUColumn)
          Columns.Add(SEURIColumn)
          Columns.Add(SEDATASOURCEColumn)
          Columns.Add(ADAKTYColumn)
          Columns.Add(SEURICRAWLFILEColumn)
          Columns.Add(SEURICRAWLPO5Column)
          Columns.Add(COMMDOCCATColumn)
          Columns.Add(SEABFRADRSColumn)
          Columns.Add(SEABFRAKTEColumn)
          Columns.Add(SEABFRDOVEColumn)
          Columns.Add(SEABFRFRSTColumn)
          Columns.Add(LASTCMISSYNCIDColumn)
          Columns.Add(OPSUSERNAMEColumn)
          Columns.Add(OPSPASSWORDColumn)
          Columns.Add(DPMAUSERNAMEColumn)
          Columns.Add(DPMAPASSWORDColumn)

        End Sub ' AddColumns

#Region " Child Tables Management "

        ''' <summary>
        ''' A method to create all child tables in a row table.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
          ' The local only holds each new instance briefly and none is stored here. Each child
          ' table is kept only through what its constructor does with Me.
          Dim childTable As Object
          childTable = New FIPAST02View.FIPAST02Table(Me)
          childTable = New PERSFKTIDBERView.PERSFKTIDBERTable(Me)
          childTable = New USERDATAENIDBERTable(Me)
          childTable = New USERDATZUIDBERTable(Me)
        End Sub ' CreateChildTables

#End Region ' Child Tables Management

        ''' <summary>
        ''' Both arguments are ignored; every call returns a new view over this table.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
          Return New FIPAView(Me)
        End Function

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' Every new FIPA row starts with the library's initial key value. Child rows instead get
          ' their RowIdentifier, which the relation accessors then replace with a GUID.
          result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
          Return result
        End Function ' InitRow

        ''' <summary>
        ''' Creates a new row for this table with all columns initialized.
        ''' </summary>
        ''' <returns>A new ModelRow instance</returns>
        Public Overrides Function NewRow() As ModelRowBase
          ' Creates a FIPARow, the type RowType reports; the two must stay in line.
          Return InitRow(New FIPARow(Me))
        End Function ' NewRow

        ''' <summary>
        ''' Gets the type of the strong typed rows of this table.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
          Get
            ' Must match the type created by NewRow.
            Return GetType(FIPARow)
          End Get
        End Property ' RowType

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
          Get
            ' Nothing as an enum return value is the enum's zero value, not a null reference.
            Return Nothing
          End Get
        End Property

#End Region ' Overridable functions

#Region " datarow class "

        ''' <summary>
        ''' Represents strong typed row in the FIPA table.
        ''' </summary>
        Public Class FIPARow
          Inherits ObroFen.Data.ModelRow

#Region " Column Properties "

          ''' <summary>
          ''' Holds or sets the value of the column "PKEY".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property PKEY() As String
            Get
              ' The row must belong to a FIPATable; DirectCast throws InvalidCastException for any
              ' other container. The same holds for every column property of this row.
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).PKEYColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).PKEYColumn, value)
            End Set
          End Property ' PKEY

          ''' <summary>
          ''' Holds or sets the value of the column "DATUMÄN1".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property DATUMÄN1() As DateTime
            Get
              Return Me.[Get](Of DateTime)(DirectCast(_container, FIPATable).DATUMÄN1Column)
            End Get
            Set(value As DateTime)
              Me.[Set](Of DateTime)(DirectCast(_container, FIPATable).DATUMÄN1Column, value)
            End Set
          End Property ' DATUMÄN1

          ''' <summary>
          ''' Holds or sets the value of the column "USERÄN1".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property USERÄN1() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).USERÄN1Column)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).USERÄN1Column, value)
            End Set
          End Property ' USERÄN1

          ''' <summary>
          ''' Holds or sets the value of the column "DATUMÄN2".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property DATUMÄN2() As Date
            Get
              Return Me.[Get](Of Date)(DirectCast(_container, FIPATable).DATUMÄN2Column)
            End Get
            Set(value As Date)
              Me.[Set](Of Date)(DirectCast(_container, FIPATable).DATUMÄN2Column, value)
            End Set
          End Property ' DATUMÄN2

          ''' <summary>
          ''' Holds or sets the value of the column "USERÄN2".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property USERÄN2() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).USERÄN2Column)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).USERÄN2Column, value)
            End Set
          End Property ' USERÄN2

          ''' <summary>
          ''' Holds or sets the value of the column "DATUMÄN3".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property DATUMÄN3() As Date
            Get
              Return Me.[Get](Of Date)(DirectCast(_container, FIPATable).DATUMÄN3Column)
            End Get
            Set(value As Date)
              Me.[Set](Of Date)(DirectCast(_container, FIPATable).DATUMÄN3Column, value)
            End Set
          End Property ' DATUMÄN3

          ''' <summary>
          ''' Holds or sets the value of the column "USERÄN3".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property USERÄN3() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).USERÄN3Column)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).USERÄN3Column, value)
            End Set
          End Property ' USERÄN3

          ''' <summary>
          ''' Holds or sets the value of the column "DATUMZU".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property DATUMZU() As Date
            Get
              Return Me.[Get](Of Date)(DirectCast(_container, FIPATable).DATUMZUColumn)
            End Get
            Set(value As Date)
              Me.[Set](Of Date)(DirectCast(_container, FIPATable).DATUMZUColumn, value)
            End Set
          End Property ' DATUMZU

          ''' <summary>
          ''' Holds or sets the value of the column "USERZU".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property USERZU() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).USERZUColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).USERZUColumn, value)
            End Set
          End Property ' USERZU

          ''' <summary>
          ''' Holds or sets the value of the column "SEURI".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property SEURI() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).SEURIColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).SEURIColumn, value)
            End Set
          End Property ' SEURI

          ''' <summary>
          ''' Holds or sets the value of the column "SEDATASOURCE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property SEDATASOURCE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).SEDATASOURCEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).SEDATASOURCEColumn, value)
            End Set
          End Property ' SEDATASOURCE

          ''' <summary>
          ''' Holds or sets the value of the column "ADAKTY".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property ADAKTY() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).ADAKTYColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).ADAKTYColumn, value)
            End Set
          End Property ' ADAKTY

          ''' <summary>
          ''' Holds or sets the value of the column "SEURICRAWLFILE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property SEURICRAWLFILE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).SEURICRAWLFILEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).SEURICRAWLFILEColumn, value)
            End Set
          End Property ' SEURICRAWLFILE

          ''' <summary>
          ''' Holds or sets the value of the column "SEURICRAWLPO5".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property SEURICRAWLPO5() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).SEURICRAWLPO5Column)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).SEURICRAWLPO5Column, value)
            End Set
          End Property ' SEURICRAWLPO5

          ''' <summary>
          ''' Holds or sets the value of the column "COMMDOCCAT".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property COMMDOCCAT() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).COMMDOCCATColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).COMMDOCCATColumn, value)
            End Set
          End Property ' COMMDOCCAT

          ''' <summary>
          ''' Holds or sets the value of the column "SEABFRADRS".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property SEABFRADRS() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).SEABFRADRSColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).SEABFRADRSColumn, value)
            End Set
          End Property ' SEABFRADRS

          ''' <summary>
          ''' Holds or sets the value of the column "SEABFRAKTE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property SEABFRAKTE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).SEABFRAKTEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).SEABFRAKTEColumn, value)
            End Set
          End Property ' SEABFRAKTE

          ''' <summary>
          ''' Holds or sets the value of the column "SEABFRDOVE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property SEABFRDOVE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).SEABFRDOVEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).SEABFRDOVEColumn, value)
            End Set
          End Property ' SEABFRDOVE

          ''' <summary>
          ''' Holds or sets the value of the column "SEABFRFRST".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property SEABFRFRST() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).SEABFRFRSTColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).SEABFRFRSTColumn, value)
            End Set
          End Property ' SEABFRFRST

          ''' <summary>
          ''' Holds or sets the value of the column "LASTCMISSYNCID".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property LASTCMISSYNCID() As Decimal
            Get
              Return Me.[Get](Of Decimal)(DirectCast(_container, FIPATable).LASTCMISSYNCIDColumn)
            End Get
            Set(value As Decimal)
              Me.[Set](Of Decimal)(DirectCast(_container, FIPATable).LASTCMISSYNCIDColumn, value)
            End Set
          End Property ' LASTCMISSYNCID

          ''' <summary>
          ''' Holds or sets the value of the column "OPSUSERNAME".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property OPSUSERNAME() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).OPSUSERNAMEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).OPSUSERNAMEColumn, value)
            End Set
          End Property ' OPSUSERNAME

          ''' <summary>
          ''' Holds or sets the value of the column "OPSPASSWORD".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property OPSPASSWORD() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).OPSPASSWORDColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).OPSPASSWORDColumn, value)
            End Set
          End Property ' OPSPASSWORD

          ''' <summary>
          ''' Holds or sets the value of the column "DPMAUSERNAME".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property DPMAUSERNAME() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).DPMAUSERNAMEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).DPMAUSERNAMEColumn, value)
            End Set
          End Property ' DPMAUSERNAME

          ''' <summary>
          ''' Holds or sets the value of the column "DPMAPASSWORD".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property DPMAPASSWORD() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, FIPATable).DPMAPASSWORDColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, FIPATable).DPMAPASSWORDColumn, value)
            End Set
          End Property ' DPMAPASSWORD

#End Region ' Column Properties

#Region " Constructors "

          Public Sub New(table As FIPATable)
            MyBase.New(table)
          End Sub ' New

#End Region ' Constructors

#Region " Relation Properties "

          ''' <summary>
          ''' Returns the rows of the child FIPAST02 via index defined by column(s) "REFPKEY" of table FIPAST02.
          ''' Does NOT create any row, if not existing.
          ''' </summary>
          ''' <param name="rowIndex">Index of that element to return if multiple elements are returned.</param>
          ''' <param name="ensureRow">If TRUE it ensures the row exists. DEFAULTS to FALSE.</param>
          ''' <value>No value handler provided as this is a read only property.</value>
          ''' <returns></returns>
          ''' <remarks>Use NOT in Value handlers to set a value, because it is create ALWAYS a new default row.</remarks>
          Default Public Overloads ReadOnly Property FIPAST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FIPAST02View.FIPAST02Table.FIPAST02Row
            Get
              Dim result As FIPAST02View.FIPAST02Table.FIPAST02Row = Nothing
              With DirectCast(GetSafeChildTableProperties("FIPAST02"), FIPAST02View.FIPAST02Table)
                ' Children are matched by REFPKEY equal to this row's PKEY as it is at the time of
                ' the call.
                Dim r As ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' With ensureRow False, a missing row yields Nothing and no row is added.
                If (r.Count > rowIndex) Then
                  result = DirectCast(r(rowIndex), FIPAST02View.FIPAST02Table.FIPAST02Row)
                ElseIf (ensureRow) Then
                  ' Creates every missing row up to and including rowIndex, so no gap is left in
                  ' the positions. The loop ends only because r.Count grows with each AddRow.
                  ' result ends as the row added last, the one at position rowIndex. Example: with
                  ' no child rows and rowIndex 2, rows with IDX 0, 1 and 2 are added and the IDX 2
                  ' row is returned.
                  While r.Count <= rowIndex
                    result = DirectCast(.NewRow, FIPAST02View.FIPAST02Table.FIPAST02Row)
                    ' The key given by the child's InitRow is replaced by a fresh GUID in "N"
                    ' format: 32 hex digits without hyphens.
                    result.PKEY = Guid.NewGuid.ToString("N")
                    ' REFPKEY ties the row to this parent, so the REFPKEY index above finds it on
                    ' the next call.
                    result.REFPKEY = PKEY
                    ' IDX takes the count before this row is added, so new rows number on from the
                    ' existing ones. With 2 rows present, the next gets IDX 2.
                    result.IDX = r.Count
                    .AddRow(result)
                  End While
                End If
              End With
              Return result
            End Get
          End Property ' FIPAST02_Row

          ''' <summary>
          ''' Returns all rows of the child FIPAST02 via index defined by column(s) "REFPKEY" of table FIPAST02.
          ''' Does NOT create any row, if not existing.
          ''' </summary>
          ''' <value>No value handler provided as this is a read only property.</value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public ReadOnly Property FIPAST02_Rows() As IEnumerable(Of FIPAST02View.FIPAST02Table.FIPAST02Row)
            Get
              With DirectCast(GetSafeChildTableProperties("FIPAST02"), FIPAST02View.FIPAST02Table)
                ' Returns an empty sequence when no child exists; nothing is added.
                Return .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of FIPAST02View.FIPAST02Table.FIPAST02Row)()
              End With
            End Get
          End Property ' FIPAST02_Rows

          ''' <summary>
          ''' Returns the rows of the child PERSFKTIDBER via index defined by column(s) "REFPKEY" of table PERSFKTIDBER.
          ''' Does NOT create any row, if not existing.
          ''' </summary>
          ''' <param name="rowIndex">Index of that element to return if multiple elements are returned.</param>
          ''' <param name="ensureRow">If TRUE it ensures the row exists. DEFAULTS to FALSE.</param>
          ''' <value>No value handler provided as this is a read only property.</value>
          ''' <returns></returns>
          ''' <remarks>Use NOT in Value handlers to set a value, because it is create ALWAYS a new default row.</remarks>
          Public Overloads ReadOnly Property PERSFKTIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow
            Get
              Dim result As PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow = Nothing
              With DirectCast(GetSafeChildTableProperties("PERSFKTIDBER"), PERSFKTIDBERView.PERSFKTIDBERTable)
                Dim r As ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                ' With ensureRow False, a missing row yields Nothing and no row is added.
                If (r.Count > rowIndex) Then
                  result = DirectCast(r(rowIndex), PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow)
                ElseIf (ensureRow) Then
                  ' Same fill-up as FIPAST02_Row: every missing position up to rowIndex gets a
                  ' row, and the last one added is returned.
                  While r.Count <= rowIndex
                    result = DirectCast(.NewRow, PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow)
                    result.PKEY = Guid.NewGuid.ToString("N")
                    result.REFPKEY = PKEY
                    result.IDX = r.Count
                    .AddRow(result)
                  End While
                End If
              End With
              Return result
            End Get
          End Property ' PERSFKTIDBER_Row

          ''' <summary>
          ''' Returns the rows of the child PERSFKTIDBER via index defined by column(s) "REFPKEY, IDDB" of table PERSFKTIDBER.
          ''' Does NOT create any row, if not existing.
          ''' </summary>
          ''' <param name="id">The id to specify the regarded set of elements.</param>
          ''' <param name="ensureRow">If TRUE it ensures the row exists. DEFAULTS to FALSE.</param>
          ''' <param name="skipRows">The index in the result set to be returned.</param>
          ''' <value>No value handler provided as this is a read only property.</value>
          ''' <returns></returns>
          ''' <remarks>Use NOT in Value handlers to set a value, because it is create ALWAYS a new default row.</remarks>
          Public Overloads ReadOnly Property PERSFKTIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow
            Get
              Dim result As PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow = Nothing
              With DirectCast(GetSafeChildTableProperties("PERSFKTIDBER"), PERSFKTIDBERView.PERSFKTIDBERTable)
                ' Two-column index: only rows matching both this parent's PKEY and id are counted,
                ' so skipRows is a position within that id.
                Dim r As ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn, .IDDBColumn}).Rows(PKEY, id)
                ' With ensureRow False, a missing row yields Nothing and no row is added.
                If (r.Count > skipRows) Then
                  result = DirectCast(r(skipRows), PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow)
                ElseIf (ensureRow) Then
                  ' Same fill-up as the positional overload, but counted within one id only.
                  ' Example: with two rows for id "A" and skipRows 3, rows with IDX 2 and 3 are
                  ' added for "A" and the IDX 3 row is returned.
                  While r.Count <= skipRows
                    result = DirectCast(.NewRow, PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow)
                    result.PKEY = Guid.NewGuid.ToString("N")
                    result.REFPKEY = PKEY
                    ' IDX counts the rows that share this parent and this id, not all children of
                    ' the parent.
                    result.IDX = r.Count
                    ' IDDB is set before AddRow so the row joins the (REFPKEY, IDDB) group that r
                    ' counts. A row added without it would not count toward skipRows.
                    result.IDDB = id
                    .AddRow(result)
                  End While
                End If
              End With
              Return result
            End Get
          End Property ' PERSFKTIDBER_Row

          ''' <summary>
          ''' Returns all rows of the child PERSFKTIDBER via index defined by column(s) "REFPKEY" of table PERSFKTIDBER.
          ''' Does NOT create any row, if not existing.
          ''' </summary>
          ''' <value>No value handler provided as this is a read only property.</value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public ReadOnly Property PERSFKTIDBER_Rows() As IEnumerable(Of PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow)
            Get
              With DirectCast(GetSafeChildTableProperties("PERSFKTIDBER"), PERSFKTIDBERView.PERSFKTIDBERTable)
                ' Returns an empty sequence when no child exists; nothing is added.
                Return .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow)()
              End With
            End Get
          End Property ' PERSFKTIDBER_Rows

          ''' <summary>
          ''' Returns all rows of the child PERSFKTIDBER via index defined by column(s) "REFPKEY, IDDB" of table PERSFKTIDBER.
          ''' Does NOT create any row, if not existing.
          ''' </summary>
          ''' <param name="id">The id to specify the regarded set of elements.</param>
          ''' <value>No value handler provided as this is a read only property.</value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public ReadOnly Property PERSFKTIDBER_Rows(id As String) As IEnumerable(Of PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow)
            Get
              With DirectCast(GetSafeChildTableProperties("PERSFKTIDBER"), PERSFKTIDBERView.PERSFKTIDBERTable)
                ' Only rows with both this parent's PKEY and the given id are returned; the
                ' sequence is empty when none match.
                Return .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn, .IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow)()
              End With
            End Get
          End Property ' PERSFKTIDBER_Rows

          ''' <summary>
          ''' Gets or sets the value in the column PERSFKTIDBER.IDDB.
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property PERSFKTId(index As Integer) As String
            Get
              Dim row As PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow = PERSFKTIDBER_Row(index)
              ' A missing row reads as Nothing; the getter never creates one.
              If row Is Nothing Then Return Nothing
              Return row.IDDB
            End Get
            Set(value As String)
              ' The row at index is created when missing, filling the lower positions as well,
              ' before IDDB is set on it.
              PERSFKTIDBER_Row(index, True).IDDB = value
            End Set
          End Property ' PERSFKTId

          ''' <summary>
          ''' Gets or sets the value in the column PERSFKTIDBER.VALUEDB.
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property PERSFKTEl(id As String, Optional skipRows As Integer = 0) As String
            Get
              Dim row As PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow = PERSFKTIDBER_Row(id, False, skipRows)
              ' A missing row reads as Nothing; the getter never creates one.
              If row Is Nothing Then Return Nothing
              Return row.VALUEDB
            End Get
            Set(value As String)
              ' Creates rows for this id up to skipRows when missing, then sets VALUEDB on the
              ' last one.
              PERSFKTIDBER_Row(id, True, skipRows).VALUEDB = value
            End Set
          End Property ' PERSFKTEl

          ''' <summary>
          ''' Gets or sets the value in the column PERSFKTIDBER.VALUEDB.
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property PERSFKTEl(index As Integer) As String
            Get
              Dim row As PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow = PERSFKTIDBER_Row(index)
              ' A missing row reads as Nothing; the getter never creates one.
              If row Is Nothing Then Return Nothing
              Return row.VALUEDB
            End Get
            Set(value As String)
              ' The row at index is created when missing, filling the lower positions as well,
              ' before VALUEDB is set.
              PERSFKTIDBER_Row(index, True).VALUEDB = value
            End Set
          End Property ' PERSFKTEl

          ''' <summary>
          ''' Returns (creates if not existing with defaults) the row of the child USERDATAENIDBER 
          ''' via index defined by column(s) "REFPKEY" of table USERDATAENIDBER.
          ''' </summary>
          ''' <value>No value handler provided as this is a read only property.</value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
            Get
              Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
              With DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                Dim r As ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                If (0 <> r.Count) Then
                  ' Only the first row under this parent is used; further rows with the same
                  ' REFPKEY are not reached here.
                  result = DirectCast(r(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                Else
                  ' This accessor has no ensureRow switch. A read on a parent without this child
                  ' adds a row, so even the LastModifiedBy and LastModifiedBy_DESC getters add to
                  ' the child table.
                  result = DirectCast(.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                  ' No IDX is set, so the single row keeps the IDX that NewRow gave it.
                  result.PKEY = Guid.NewGuid.ToString("N")
                  result.REFPKEY = PKEY
                  .AddRow(result)
                End If
              End With
              Return result
            End Get
          End Property ' USERDATAENIDBER_Row

          Public Property LastModifiedBy() As String
            Get
              ' Goes through USERDATAENIDBER_Row, which adds the child row when it is missing, so
              ' this getter never returns from an absent row.
              Return Me.USERDATAENIDBER_Row().VALUEDB
            End Get
            Set(ByVal Value As String)
              With Me.USERDATAENIDBER_Row()
                ' Both fields are written only when Compare.String reports a difference, so
                ' setting the current value leaves the row untouched.
                If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                  .VALUEDB = Value
                  ' VALUE gets the same raw value as VALUEDB, so LastModifiedBy_DESC returns the
                  ' set value until VALUE is written by other code.
                  .VALUE = Value
                End If
              End With
            End Set
          End Property ' LastModifiedBy

          Public ReadOnly Property LastModifiedBy_DESC() As String
            Get
              ' Returns VALUE, whereas LastModifiedBy returns VALUEDB; both come from the same
              ' child row.
              Return Me.USERDATAENIDBER_Row().VALUE
            End Get
          End Property ' LastModifiedBy_DESC

          ''' <summary>
          ''' Returns (creates if not existing with defaults) the row of the child USERDATZUIDBER 
          ''' via index defined by column(s) "REFPKEY" of table USERDATZUIDBER.
          ''' </summary>
          ''' <value>No value handler provided as this is a read only property.</value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
            Get
              Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
              With DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                Dim r As ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                If (0 <> r.Count) Then
                  ' Only the first row under this parent is used.
                  result = DirectCast(r(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                Else
                  ' As with USERDATAENIDBER_Row, a plain read adds the row when missing, so the
                  ' Author getters can change the child table.
                  result = DirectCast(.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                  result.PKEY = Guid.NewGuid.ToString("N")
                  result.REFPKEY = PKEY
                  .AddRow(result)
                End If
              End With
              Return result
            End Get
          End Property ' USERDATZUIDBER_Row

          Public Property Author() As String
            Get
              ' Goes through USERDATZUIDBER_Row, which adds the child row when it is missing.
              Return Me.USERDATZUIDBER_Row().VALUEDB
            End Get
            Set(ByVal Value As String)
              With Me.USERDATZUIDBER_Row()
                ' Both fields are written only when Compare.String reports a difference, so
                ' setting the current value leaves the row untouched.
                If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                  .VALUEDB = Value
                  ' VALUE gets the same raw value as VALUEDB, so Author_DESC returns the set value
                  ' until VALUE is written by other code.
                  .VALUE = Value
                End If
              End With
            End Set
          End Property ' Author

          Public ReadOnly Property Author_DESC() As String
            Get
              ' Returns VALUE, whereas Author returns VALUEDB; both come from the same child row.
              Return Me.USERDATZUIDBER_Row().VALUE
            End Get
          End Property ' Author_DESC

#End Region ' Relation Properties

        End Class ' FIPARow

#End Region ' datarow class

      End Class ' FIPATable

#End Region ' Table Extension: FIPATable

#Region " ChildTable Extension: USERDATAENIDBERTable "

      ''' <summary>
      ''' Child table for the last-editor entry of a FIPA row, read through
      ''' FIPARow.USERDATAENIDBER_Row and LastModifiedBy. VALUEDB holds the value returned by
      ''' LastModifiedBy, and VALUE holds the value returned by LastModifiedBy_DESC.
      ''' </summary>
      Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
        ''' <summary>
        ''' Gets the column "PKEY".
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "REFPKEY".
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDX".
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' Gets the column "ID".
        ''' </summary>
        Public ReadOnly IDColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDFIC".
        ''' </summary>
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDQMODE".
        ''' </summary>
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDINFOCONDPARAM".
        ''' </summary>
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDDB".
        ''' </summary>
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUE".
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUEFIC".
        ''' </summary>
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUEQMODE".
        ''' </summary>
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUEINFOCONDPARAM".
        ''' </summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUEDB".
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region ' Columns

#Region " Constructors "

        ''' <summary>
        ''' (1) Used in resource load or loading in table maintenance mode.
        ''' </summary>
        Protected Sub New()
          ' Builds the columns only and passes no parent table; Clone uses this constructor.
          MyBase.New("USERDATAENIDBER")

          ' The primary key column does not get a filter assigned.
          PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
          PKEYColumn.IsPKey = True
          REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
          IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
          IDColumn = New ModelColumn(Of String)("ID", Nothing)
          IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
          IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
          IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
          IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
          VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
          VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
          VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
          VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
          VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

          AddColumns()

          ' Initialize the class object.
          InitClass()

        End Sub ' New

        ''' <summary>
        ''' (2) Used in instance creation.
        ''' </summary>
        ''' <param name="parentTable">The parent table of this child table.</param>
        Public Sub New(parentTable As FIPATable)
          ' No relation is created here. The relation FIPA_USERDATAENIDBER comes from the FIPA
          ' table's document constructor.
          MyBase.New("USERDATAENIDBER", parentTable)

          PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
          PKEYColumn.IsPKey = True
          REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
          IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
          IDColumn = New ModelColumn(Of String)("ID", Nothing)
          IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
          IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
          IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
          IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
          VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
          VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
          VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
          VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
          VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

          ' Every column field is assigned above before AddColumns registers them.
          AddColumns()

          ' Initialize the class object.
          InitClass()

        End Sub ' New

#End Region ' Constructors

#Region " Overridable functions "

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          Return InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' This is the central function to add the named columns on a cloned row to the table.
        ''' </summary>
        Protected Sub AddColumns()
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
        End Sub ' AddColumns

        ''' <summary>
        ''' Initializes the primary key of a new row with its row identifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' Each new row starts with its RowIdentifier as key. FIPARow.USERDATAENIDBER_Row
          ' replaces it with a GUID before adding the row.
          result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function ' InitRow

        ''' <summary>
        ''' Creates a new row for this table with all columns initialized.
        ''' </summary>
        ''' <returns>A new ModelRow instance</returns>
        Public Overrides Function NewRow() As ModelRowBase
          Return InitRow(New USERDATAENIDBERRow(Me))
        End Function ' NewRow

        ''' <summary>
        ''' Gets the type of the strong typed rows of this table.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
          Get
            Return GetType(USERDATAENIDBERRow)
          End Get
        End Property ' RowType

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
          Get
            Return CType(2, PatConstants.enumTableKind)
          End Get
        End Property

#End Region ' Overridable Functions

#Region " datarow class "

        ''' <summary>
        ''' Represents strong typed row in the USERDATAENIDBER table.
        ''' </summary>
        Public Class USERDATAENIDBERRow
          Inherits ObroFen.Data.ModelRow

#Region " Column Properties "
          ''' <summary>
          ''' Gets the column value of column "PKEY".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property PKEY() As String
            Get
              ' The row must belong to a USERDATAENIDBERTable; DirectCast throws
              ' InvalidCastException for any other container.
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
            End Set
          End Property ' PKEY

          ''' <summary>
          ''' Gets the column value of column "REFPKEY".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property REFPKEY() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
            End Set
          End Property ' REFPKEY

          ''' <summary>
          ''' Holds or sets the value of the column "IDX".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDX() As Integer
            Get
              Return Me.[Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
            End Get
            Set(value As Integer)
              Me.[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
            End Set
          End Property ' IDX

          ''' <summary>
          ''' Holds or sets the value of the column "ID".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property ID() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
            End Set
          End Property ' ID

          ''' <summary>
          ''' Holds or sets the value of the column "IDFIC".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDFIC() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
            End Set
          End Property ' IDFIC

          ''' <summary>
          ''' Holds or sets the value of the column "IDQMODE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDQMODE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
            End Set
          End Property ' IDQMODE

          ''' <summary>
          ''' Holds or sets the value of the column "IDINFOCONDPARAM".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDINFOCONDPARAM() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
            End Set
          End Property ' IDINFOCONDPARAM

          ''' <summary>
          ''' Holds or sets the value of the column "IDDB".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDDB() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
            End Set
          End Property ' IDDB

          ''' <summary>
          ''' Holds or sets the value of the column "VALUE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
            End Set
          End Property ' VALUE

          ''' <summary>
          ''' Holds or sets the value of the column "VALUEFIC".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUEFIC() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
            End Set
          End Property ' VALUEFIC

          ''' <summary>
          ''' Holds or sets the value of the column "VALUEQMODE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUEQMODE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
            End Set
          End Property ' VALUEQMODE

          ''' <summary>
          ''' Holds or sets the value of the column "VALUEINFOCONDPARAM".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property ' VALUEINFOCONDPARAM

          ''' <summary>
          ''' Holds or sets the value of the column "VALUEDB".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUEDB() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
            End Set
          End Property ' VALUEDB

#End Region ' Column Properties

#Region " Constructors "

          ''' <summary>
          ''' Default constructor.
          ''' </summary>
          Public Sub New(table As USERDATAENIDBERTable)
            MyBase.New(table)
          End Sub ' New

#End Region ' Constructors

        End Class ' USERDATAENIDBERRow

#End Region ' datarow class

      End Class ' USERDATAENIDBERTable

#End Region ' ChildTable Extension: USERDATAENIDBERTable

#Region " ChildTable Extension: USERDATZUIDBERTable "

      ''' <summary>
      ''' Child table for the author entry of a FIPA row, read through FIPARow.USERDATZUIDBER_Row
      ''' and Author. VALUEDB holds the value returned by Author, and VALUE holds the value returned
      ''' by Author_DESC.
      ''' </summary>
      Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
        ''' <summary>
        ''' Gets the column "PKEY".
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "REFPKEY".
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDX".
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' Gets the column "ID".
        ''' </summary>
        Public ReadOnly IDColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDFIC".
        ''' </summary>
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDQMODE".
        ''' </summary>
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDINFOCONDPARAM".
        ''' </summary>
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "IDDB".
        ''' </summary>
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUE".
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUEFIC".
        ''' </summary>
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUEQMODE".
        ''' </summary>
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUEINFOCONDPARAM".
        ''' </summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Gets the column "VALUEDB".
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region ' Columns

#Region " Constructors "

        ''' <summary>
        ''' (1) Used in resource load or loading in table maintenance mode.
        ''' </summary>
        Protected Sub New()
          ' Builds the columns only and passes no parent table; Clone uses this constructor.
          MyBase.New("USERDATZUIDBER")

          ' The primary key column does not get a filter assigned.
          PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
          PKEYColumn.IsPKey = True
          REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
          IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
          IDColumn = New ModelColumn(Of String)("ID", Nothing)
          IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
          IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
          IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
          IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
          VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
          VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
          VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
          VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
          VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

          AddColumns()

          ' Initialize the class object.
          InitClass()

        End Sub ' New

        ''' <summary>
        ''' (2) Used in instance creation.
        ''' </summary>
        ''' <param name="parentTable">The parent table of this child table.</param>
        Public Sub New(parentTable As FIPATable)
          ' No relation is created here. The relation FIPA_USERDATZUIDBER comes from the FIPA
          ' table's document constructor.
          MyBase.New("USERDATZUIDBER", parentTable)
          PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
          PKEYColumn.IsPKey = True
          REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
          IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
          IDColumn = New ModelColumn(Of String)("ID", Nothing)
          IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
          IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
          IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
          IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
          VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
          VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
          VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
          VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
          VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

          AddColumns()

          ' Initialize the class object.
          InitClass()

        End Sub ' New

#End Region ' Constructors

#Region " Overridable functions "

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          Return InitClone(New USERDATZUIDBERTable)
        End Function

        ''' <summary>
        ''' This is the central function to add the named columns on a cloned row to the table.
        ''' </summary>
        Protected Sub AddColumns()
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
        End Sub ' AddColumns

        ''' <summary>
        ''' Initializes the primary key of a new row with its row identifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' Each new row starts with its RowIdentifier as key. FIPARow.USERDATZUIDBER_Row replaces
          ' it with a GUID before adding the row.
          result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function ' InitRow

        ''' <summary>
        ''' Creates a new row for this table with all columns initialized.
        ''' </summary>
        ''' <returns>A new ModelRow instance</returns>
        Public Overrides Function NewRow() As ModelRowBase
          Return InitRow(New USERDATZUIDBERRow(Me))
        End Function ' NewRow

        ''' <summary>
        ''' Gets the type of the strong typed rows of this table.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
          Get
            Return GetType(USERDATZUIDBERRow)
          End Get
        End Property ' RowType

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
          Get
            Return CType(2, PatConstants.enumTableKind)
          End Get
        End Property

#End Region ' Overridable functions

#Region " datarow class "

        ''' <summary>
        ''' Represents strong typed row in the USERDATZUIDBER table.
        ''' </summary>
        Public Class USERDATZUIDBERRow
          Inherits ObroFen.Data.ModelRow

#Region " Column Properties "

          ''' <summary>
          ''' Gets the column value of column "PKEY".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property PKEY() As String
            Get
              ' The row must belong to a USERDATZUIDBERTable; DirectCast throws
              ' InvalidCastException for any other container.
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
            End Set
          End Property ' PKEY

          ''' <summary>
          ''' Gets the column value of column "REFPKEY".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property REFPKEY() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
            End Set
          End Property ' REFPKEY

          ''' <summary>
          ''' Holds or sets the value of the column "IDX".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDX() As Integer
            Get
              Return Me.[Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
            End Get
            Set(value As Integer)
              Me.[Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
            End Set
          End Property ' IDX

          ''' <summary>
          ''' Holds or sets the value of the column "ID".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property ID() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
            End Set
          End Property ' ID

          ''' <summary>
          ''' Holds or sets the value of the column "IDFIC".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDFIC() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
            End Set
          End Property ' IDFIC

          ''' <summary>
          ''' Holds or sets the value of the column "IDQMODE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDQMODE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
            End Set
          End Property ' IDQMODE

          ''' <summary>
          ''' Holds or sets the value of the column "IDINFOCONDPARAM".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDINFOCONDPARAM() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
            End Set
          End Property ' IDINFOCONDPARAM

          ''' <summary>
          ''' Holds or sets the value of the column "IDDB".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property IDDB() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
            End Set
          End Property ' IDDB

          ''' <summary>
          ''' Holds or sets the value of the column "VALUE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
            End Set
          End Property ' VALUE

          ''' <summary>
          ''' Holds or sets the value of the column "VALUEFIC".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUEFIC() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
            End Set
          End Property ' VALUEFIC

          ''' <summary>
          ''' Holds or sets the value of the column "VALUEQMODE".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUEQMODE() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
            End Set
          End Property ' VALUEQMODE

          ''' <summary>
          ''' Holds or sets the value of the column "VALUEINFOCONDPARAM".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property ' VALUEINFOCONDPARAM

          ''' <summary>
          ''' Holds or sets the value of the column "VALUEDB".
          ''' </summary>
          ''' <value></value>
          ''' <returns></returns>
          ''' <remarks></remarks>
          Public Property VALUEDB() As String
            Get
              Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
            End Get
            Set(value As String)
              Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
            End Set
          End Property ' VALUEDB

#End Region ' Column Properties

#Region " Constructors "

          ''' <summary>
          ''' Default constructor.
          ''' </summary>
          Public Sub New(table As USERDATZUIDBERTable)
            MyBase.New(table)
          End Sub ' New

#End Region ' Constructors

        End Class ' USERDATZUIDBERRow

#End Region ' datarow class

      End Class ' USERDATZUIDBERTable

#End Region ' ChildTable Extension: USERDATZUIDBERTable

#Region " datarow class "

      Partial Public Class FIPARowView
        Inherits ObroFen.Data.ModelRowView

#Region " Column Properties "

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_ADAKTY".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("ADAKTY")> _
        Public Property FIPA_ADAKTY() As String
          Get
            ' Each property of this flat row reads through a view column created in CreateColumns,
            ' which maps onto the FIPA table column of the same name without the FIPA_ prefix.
            ' DisplayName shows that unprefixed name. The container must be a FIPAView, or
            ' DirectCast throws InvalidCastException.
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_ADAKTYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_ADAKTYColumn, value)
          End Set
        End Property ' FIPA_ADAKTY

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_COMMDOCCAT".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("COMMDOCCAT")> _
        Public Property FIPA_COMMDOCCAT() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_COMMDOCCATColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_COMMDOCCATColumn, value)
          End Set
        End Property ' FIPA_COMMDOCCAT

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_DATUMÄN1".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("DATUMÄN1")> _
        Public Property FIPA_DATUMÄN1() As DateTime
          Get
            ' DateTime here matches the table's Date columns, since both names denote
            ' System.DateTime.
            Return Me.[Get](Of DateTime)(DirectCast(_container, [FIPAView]).FIPA_DATUMÄN1Column)
          End Get
          Set(ByVal value As DateTime)
            Me.Set(Of DateTime)(DirectCast(_container, [FIPAView]).FIPA_DATUMÄN1Column, value)
          End Set
        End Property ' FIPA_DATUMÄN1

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_DATUMÄN2".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("DATUMÄN2")> _
        Public Property FIPA_DATUMÄN2() As DateTime
          Get
            Return Me.[Get](Of DateTime)(DirectCast(_container, [FIPAView]).FIPA_DATUMÄN2Column)
          End Get
          Set(ByVal value As DateTime)
            Me.Set(Of DateTime)(DirectCast(_container, [FIPAView]).FIPA_DATUMÄN2Column, value)
          End Set
        End Property ' FIPA_DATUMÄN2

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_DATUMÄN3".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("DATUMÄN3")> _
        Public Property FIPA_DATUMÄN3() As DateTime
          Get
            Return Me.[Get](Of DateTime)(DirectCast(_container, [FIPAView]).FIPA_DATUMÄN3Column)
          End Get
          Set(ByVal value As DateTime)
            Me.Set(Of DateTime)(DirectCast(_container, [FIPAView]).FIPA_DATUMÄN3Column, value)
          End Set
        End Property ' FIPA_DATUMÄN3

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_DATUMZU".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("DATUMZU")> _
        Public Property FIPA_DATUMZU() As DateTime
          Get
            Return Me.[Get](Of DateTime)(DirectCast(_container, [FIPAView]).FIPA_DATUMZUColumn)
          End Get
          Set(ByVal value As DateTime)
            Me.Set(Of DateTime)(DirectCast(_container, [FIPAView]).FIPA_DATUMZUColumn, value)
          End Set
        End Property ' FIPA_DATUMZU

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_DPMAPASSWORD".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("DPMAPASSWORD")> _
        Public Property FIPA_DPMAPASSWORD() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_DPMAPASSWORDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_DPMAPASSWORDColumn, value)
          End Set
        End Property ' FIPA_DPMAPASSWORD

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_DPMAUSERNAME".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("DPMAUSERNAME")> _
        Public Property FIPA_DPMAUSERNAME() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_DPMAUSERNAMEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_DPMAUSERNAMEColumn, value)
          End Set
        End Property ' FIPA_DPMAUSERNAME

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_LASTCMISSYNCID".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("LASTCMISSYNCID")> _
        Public Property FIPA_LASTCMISSYNCID() As Decimal
          Get
            Return Me.[Get](Of Decimal)(DirectCast(_container, [FIPAView]).FIPA_LASTCMISSYNCIDColumn)
          End Get
          Set(ByVal value As Decimal)
            Me.Set(Of Decimal)(DirectCast(_container, [FIPAView]).FIPA_LASTCMISSYNCIDColumn, value)
          End Set
        End Property ' FIPA_LASTCMISSYNCID

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_OPSPASSWORD".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("OPSPASSWORD")> _
        Public Property FIPA_OPSPASSWORD() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_OPSPASSWORDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_OPSPASSWORDColumn, value)
          End Set
        End Property ' FIPA_OPSPASSWORD

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_OPSUSERNAME".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("OPSUSERNAME")> _
        Public Property FIPA_OPSUSERNAME() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_OPSUSERNAMEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_OPSUSERNAMEColumn, value)
          End Set
        End Property ' FIPA_OPSUSERNAME

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_PKEY".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("PKEY")> _
        Public Property FIPA_PKEY() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_PKEYColumn, value)
          End Set
        End Property ' FIPA_PKEY

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_SEABFRADRS".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("SEABFRADRS")> _
        Public Property FIPA_SEABFRADRS() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_SEABFRADRSColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_SEABFRADRSColumn, value)
          End Set
        End Property ' FIPA_SEABFRADRS

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_SEABFRAKTE".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("SEABFRAKTE")> _
        Public Property FIPA_SEABFRAKTE() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_SEABFRAKTEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_SEABFRAKTEColumn, value)
          End Set
        End Property ' FIPA_SEABFRAKTE

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_SEABFRDOVE".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("SEABFRDOVE")> _
        Public Property FIPA_SEABFRDOVE() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_SEABFRDOVEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_SEABFRDOVEColumn, value)
          End Set
        End Property ' FIPA_SEABFRDOVE

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_SEABFRFRST".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("SEABFRFRST")> _
        Public Property FIPA_SEABFRFRST() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_SEABFRFRSTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_SEABFRFRSTColumn, value)
          End Set
        End Property ' FIPA_SEABFRFRST

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_SEDATASOURCE".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("SEDATASOURCE")> _
        Public Property FIPA_SEDATASOURCE() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_SEDATASOURCEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_SEDATASOURCEColumn, value)
          End Set
        End Property ' FIPA_SEDATASOURCE

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_SEURI".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("SEURI")> _
        Public Property FIPA_SEURI() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_SEURIColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_SEURIColumn, value)
          End Set
        End Property ' FIPA_SEURI

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_SEURICRAWLFILE".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("SEURICRAWLFILE")> _
        Public Property FIPA_SEURICRAWLFILE() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_SEURICRAWLFILEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_SEURICRAWLFILEColumn, value)
          End Set
        End Property ' FIPA_SEURICRAWLFILE

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_SEURICRAWLPO5".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("SEURICRAWLPO5")> _
        Public Property FIPA_SEURICRAWLPO5() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_SEURICRAWLPO5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_SEURICRAWLPO5Column, value)
          End Set
        End Property ' FIPA_SEURICRAWLPO5

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_USERÄN1".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("USERÄN1")> _
        Public Property FIPA_USERÄN1() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_USERÄN1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_USERÄN1Column, value)
          End Set
        End Property ' FIPA_USERÄN1

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_USERÄN2".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("USERÄN2")> _
        Public Property FIPA_USERÄN2() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_USERÄN2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_USERÄN2Column, value)
          End Set
        End Property ' FIPA_USERÄN2

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_USERÄN3".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("USERÄN3")> _
        Public Property FIPA_USERÄN3() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_USERÄN3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_USERÄN3Column, value)
          End Set
        End Property ' FIPA_USERÄN3

        ''' <summary>
        ''' Holds or sets the value of the column "FIPA_USERZU".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DisplayName("USERZU")> _
        Public Property FIPA_USERZU() As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, [FIPAView]).FIPA_USERZUColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, [FIPAView]).FIPA_USERZUColumn, value)
          End Set
        End Property ' FIPA_USERZU

#End Region ' Column Properties

      End Class ' FIPARowView

#End Region ' datarow class

      ' Stores the column connected with the field "ADAKTY".
      Protected _FIPA_ADAKTYColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "COMMDOCCAT".
      Protected _FIPA_COMMDOCCATColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "DATUMÄN1".
      Protected _FIPA_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)

      ' Stores the column connected with the field "DATUMÄN2".
      Protected _FIPA_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)

      ' Stores the column connected with the field "DATUMÄN3".
      Protected _FIPA_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)

      ' Stores the column connected with the field "DATUMZU".
      Protected _FIPA_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)

      ' Stores the column connected with the field "DPMAPASSWORD".
      Protected _FIPA_DPMAPASSWORDColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "DPMAUSERNAME".
      Protected _FIPA_DPMAUSERNAMEColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "LASTCMISSYNCID".
      Protected _FIPA_LASTCMISSYNCIDColumn As ModelColumn(Of Decimal, Decimal)

      ' Stores the column connected with the field "OPSPASSWORD".
      Protected _FIPA_OPSPASSWORDColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "OPSUSERNAME".
      Protected _FIPA_OPSUSERNAMEColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "PKEY".
      Protected _FIPA_PKEYColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "SEABFRADRS".
      Protected _FIPA_SEABFRADRSColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "SEABFRAKTE".
      Protected _FIPA_SEABFRAKTEColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "SEABFRDOVE".
      Protected _FIPA_SEABFRDOVEColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "SEABFRFRST".
      Protected _FIPA_SEABFRFRSTColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "SEDATASOURCE".
      Protected _FIPA_SEDATASOURCEColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "SEURI".
      Protected _FIPA_SEURIColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "SEURICRAWLFILE".
      Protected _FIPA_SEURICRAWLFILEColumn As ModelColumn(Of String, String)

      ' Stores the column connected with the field "SEURICRAWLPO5".
      Protected _FIPA_SEURICRAWLPO5Column As ModelColumn(Of String, String)

      ' Stores the column connected with the field "USERÄN1".
      Protected _FIPA_USERÄN1Column As ModelColumn(Of String, String)

      ' Stores the column connected with the field "USERÄN2".
      Protected _FIPA_USERÄN2Column As ModelColumn(Of String, String)

      ' Stores the column connected with the field "USERÄN3".
      Protected _FIPA_USERÄN3Column As ModelColumn(Of String, String)

      ' Stores the column connected with the field "USERZU".
      Protected _FIPA_USERZUColumn As ModelColumn(Of String, String)

#Region " Constructors "

      Public Sub New(document As FIPADocument)
        ' Builds the table through its document constructor, so a view made this way has the child
        ' tables and relations.
        Me.New(New FIPATable(document))
      End Sub

      Public Sub New(mt As FIPATable)
        ' CreateColumns looks the table up under "FIPA", the same name passed here.
        MyBase.New("FIPA", mt)
      End Sub ' New

      Public Sub New(parentRow As [FIPAView].FIPARowView, relation As ModelRelation)
        MyBase.New("FIPA", parentRow, relation)
      End Sub ' New

      Public Sub New(parentRow As [FIPAView].FIPATable.FIPARow, relation As ModelRelation)
        MyBase.New("FIPA", parentRow, relation)
      End Sub ' New

      ''' <summary>
      ''' Inheriters override it to create their field accessors.
      ''' </summary>
      Protected Overrides Sub CreateColumns()
        ' All view columns below read from this one table. DirectCast throws InvalidCastException
        ' if the "FIPA" entry is not a FIPATable.
        Dim mt As FIPATable = DirectCast(_tables.Value("FIPA"), FIPATable)

        ' Create field accessor for "FIPA_ADAKTY".
        _FIPA_ADAKTYColumn = New ModelColumn(Of String, String)("FIPA_ADAKTY", mt.ADAKTYColumn, Nothing, Nothing)
        ' View columns are added in alphabetical order of field name, not in the table's column
        ' order.
        Me.Columns.Add(_FIPA_ADAKTYColumn)

        ' Create field accessor for "FIPA_COMMDOCCAT".
        _FIPA_COMMDOCCATColumn = New ModelColumn(Of String, String)("FIPA_COMMDOCCAT", mt.COMMDOCCATColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_COMMDOCCATColumn)

        ' Create field accessor for "FIPA_DATUMÄN1".
        _FIPA_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("FIPA_DATUMÄN1", mt.DATUMÄN1Column, Nothing, DateTime.MinValue)
        Me.Columns.Add(_FIPA_DATUMÄN1Column)

        ' Create field accessor for "FIPA_DATUMÄN2".
        _FIPA_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("FIPA_DATUMÄN2", mt.DATUMÄN2Column, Nothing, DateTime.MinValue)
        Me.Columns.Add(_FIPA_DATUMÄN2Column)

        ' Create field accessor for "FIPA_DATUMÄN3".
        _FIPA_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("FIPA_DATUMÄN3", mt.DATUMÄN3Column, Nothing, DateTime.MinValue)
        Me.Columns.Add(_FIPA_DATUMÄN3Column)

        ' Create field accessor for "FIPA_DATUMZU".
        _FIPA_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("FIPA_DATUMZU", mt.DATUMZUColumn, Nothing, DateTime.MinValue)
        Me.Columns.Add(_FIPA_DATUMZUColumn)

        ' Create field accessor for "FIPA_DPMAPASSWORD".
        _FIPA_DPMAPASSWORDColumn = New ModelColumn(Of String, String)("FIPA_DPMAPASSWORD", mt.DPMAPASSWORDColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_DPMAPASSWORDColumn)

        ' Create field accessor for "FIPA_DPMAUSERNAME".
        _FIPA_DPMAUSERNAMEColumn = New ModelColumn(Of String, String)("FIPA_DPMAUSERNAME", mt.DPMAUSERNAMEColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_DPMAUSERNAMEColumn)

        ' Create field accessor for "FIPA_LASTCMISSYNCID".
        _FIPA_LASTCMISSYNCIDColumn = New ModelColumn(Of Decimal, Decimal)("FIPA_LASTCMISSYNCID", mt.LASTCMISSYNCIDColumn, Nothing, Decimal.Zero)
        Me.Columns.Add(_FIPA_LASTCMISSYNCIDColumn)

        ' Create field accessor for "FIPA_OPSPASSWORD".
        _FIPA_OPSPASSWORDColumn = New ModelColumn(Of String, String)("FIPA_OPSPASSWORD", mt.OPSPASSWORDColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_OPSPASSWORDColumn)

        ' Create field accessor for "FIPA_OPSUSERNAME".
        _FIPA_OPSUSERNAMEColumn = New ModelColumn(Of String, String)("FIPA_OPSUSERNAME", mt.OPSUSERNAMEColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_OPSUSERNAMEColumn)

        ' Create field accessor for "FIPA_PKEY".
        _FIPA_PKEYColumn = New ModelColumn(Of String, String)("FIPA_PKEY", mt.PKEYColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_PKEYColumn)

        ' Create field accessor for "FIPA_SEABFRADRS".
        _FIPA_SEABFRADRSColumn = New ModelColumn(Of String, String)("FIPA_SEABFRADRS", mt.SEABFRADRSColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_SEABFRADRSColumn)

        ' Create field accessor for "FIPA_SEABFRAKTE".
        _FIPA_SEABFRAKTEColumn = New ModelColumn(Of String, String)("FIPA_SEABFRAKTE", mt.SEABFRAKTEColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_SEABFRAKTEColumn)

        ' Create field accessor for "FIPA_SEABFRDOVE".
        _FIPA_SEABFRDOVEColumn = New ModelColumn(Of String, String)("FIPA_SEABFRDOVE", mt.SEABFRDOVEColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_SEABFRDOVEColumn)

        ' Create field accessor for "FIPA_SEABFRFRST".
        _FIPA_SEABFRFRSTColumn = New ModelColumn(Of String, String)("FIPA_SEABFRFRST", mt.SEABFRFRSTColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_SEABFRFRSTColumn)

        ' Create field accessor for "FIPA_SEDATASOURCE".
        _FIPA_SEDATASOURCEColumn = New ModelColumn(Of String, String)("FIPA_SEDATASOURCE", mt.SEDATASOURCEColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_SEDATASOURCEColumn)

        ' Create field accessor for "FIPA_SEURI".
        _FIPA_SEURIColumn = New ModelColumn(Of String, String)("FIPA_SEURI", mt.SEURIColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_SEURIColumn)

        ' Create field accessor for "FIPA_SEURICRAWLFILE".
        _FIPA_SEURICRAWLFILEColumn = New ModelColumn(Of String, String)("FIPA_SEURICRAWLFILE", mt.SEURICRAWLFILEColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_SEURICRAWLFILEColumn)

        ' Create field accessor for "FIPA_SEURICRAWLPO5".
        _FIPA_SEURICRAWLPO5Column = New ModelColumn(Of String, String)("FIPA_SEURICRAWLPO5", mt.SEURICRAWLPO5Column, Nothing, Nothing)
        Me.Columns.Add(_FIPA_SEURICRAWLPO5Column)

        ' Create field accessor for "FIPA_USERÄN1".
        _FIPA_USERÄN1Column = New ModelColumn(Of String, String)("FIPA_USERÄN1", mt.USERÄN1Column, Nothing, Nothing)
        Me.Columns.Add(_FIPA_USERÄN1Column)

        ' Create field accessor for "FIPA_USERÄN2".
        _FIPA_USERÄN2Column = New ModelColumn(Of String, String)("FIPA_USERÄN2", mt.USERÄN2Column, Nothing, Nothing)
        Me.Columns.Add(_FIPA_USERÄN2Column)

        ' Create field accessor for "FIPA_USERÄN3".
        _FIPA_USERÄN3Column = New ModelColumn(Of String, String)("FIPA_USERÄN3", mt.USERÄN3Column, Nothing, Nothing)
        Me.Columns.Add(_FIPA_USERÄN3Column)

        ' Create field accessor for "FIPA_USERZU".
        _FIPA_USERZUColumn = New ModelColumn(Of String, String)("FIPA_USERZU", mt.USERZUColumn, Nothing, Nothing)
        Me.Columns.Add(_FIPA_USERZUColumn)

      End Sub ' CreateColumns

#End Region ' Constructors

#Region " Overridable functions "

#Region " Properties "

      ''' <summary>
      ''' Holds a direct link to column "ADAKTY".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_ADAKTYColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_ADAKTYColumn
        End Get
      End Property ' FIPA_ADAKTYColumn

      ''' <summary>
      ''' Holds a direct link to column "COMMDOCCAT".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_COMMDOCCATColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_COMMDOCCATColumn
        End Get
      End Property ' FIPA_COMMDOCCATColumn

      ''' <summary>
      ''' Holds a direct link to column "DATUMÄN1".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Get
          Return _FIPA_DATUMÄN1Column
        End Get
      End Property ' FIPA_DATUMÄN1Column

      ''' <summary>
      ''' Holds a direct link to column "DATUMÄN2".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Get
          Return _FIPA_DATUMÄN2Column
        End Get
      End Property ' FIPA_DATUMÄN2Column

      ''' <summary>
      ''' Holds a direct link to column "DATUMÄN3".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Get
          Return _FIPA_DATUMÄN3Column
        End Get
      End Property ' FIPA_DATUMÄN3Column

      ''' <summary>
      ''' Holds a direct link to column "DATUMZU".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
        Get
          Return _FIPA_DATUMZUColumn
        End Get
      End Property ' FIPA_DATUMZUColumn

      ''' <summary>
      ''' Holds a direct link to column "DPMAPASSWORD".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_DPMAPASSWORDColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_DPMAPASSWORDColumn
        End Get
      End Property ' FIPA_DPMAPASSWORDColumn

      ''' <summary>
      ''' Holds a direct link to column "DPMAUSERNAME".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_DPMAUSERNAMEColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_DPMAUSERNAMEColumn
        End Get
      End Property ' FIPA_DPMAUSERNAMEColumn

      ''' <summary>
      ''' Holds a direct link to column "LASTCMISSYNCID".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_LASTCMISSYNCIDColumn As ModelColumn(Of Decimal, Decimal)
        Get
          Return _FIPA_LASTCMISSYNCIDColumn
        End Get
      End Property ' FIPA_LASTCMISSYNCIDColumn

      ''' <summary>
      ''' Holds a direct link to column "OPSPASSWORD".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_OPSPASSWORDColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_OPSPASSWORDColumn
        End Get
      End Property ' FIPA_OPSPASSWORDColumn

      ''' <summary>
      ''' Holds a direct link to column "OPSUSERNAME".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_OPSUSERNAMEColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_OPSUSERNAMEColumn
        End Get
      End Property ' FIPA_OPSUSERNAMEColumn

      ''' <summary>
      ''' Holds a direct link to column "PKEY".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_PKEYColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_PKEYColumn
        End Get
      End Property ' FIPA_PKEYColumn

      ''' <summary>
      ''' Holds a direct link to column "SEABFRADRS".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_SEABFRADRSColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_SEABFRADRSColumn
        End Get
      End Property ' FIPA_SEABFRADRSColumn

      ''' <summary>
      ''' Holds a direct link to column "SEABFRAKTE".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_SEABFRAKTEColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_SEABFRAKTEColumn
        End Get
      End Property ' FIPA_SEABFRAKTEColumn

      ''' <summary>
      ''' Holds a direct link to column "SEABFRDOVE".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_SEABFRDOVEColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_SEABFRDOVEColumn
        End Get
      End Property ' FIPA_SEABFRDOVEColumn

      ''' <summary>
      ''' Holds a direct link to column "SEABFRFRST".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_SEABFRFRSTColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_SEABFRFRSTColumn
        End Get
      End Property ' FIPA_SEABFRFRSTColumn

      ''' <summary>
      ''' Holds a direct link to column "SEDATASOURCE".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_SEDATASOURCEColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_SEDATASOURCEColumn
        End Get
      End Property ' FIPA_SEDATASOURCEColumn

      ''' <summary>
      ''' Holds a direct link to column "SEURI".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_SEURIColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_SEURIColumn
        End Get
      End Property ' FIPA_SEURIColumn

      ''' <summary>
      ''' Holds a direct link to column "SEURICRAWLFILE".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_SEURICRAWLFILEColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_SEURICRAWLFILEColumn
        End Get
      End Property ' FIPA_SEURICRAWLFILEColumn

      ''' <summary>
      ''' Holds a direct link to column "SEURICRAWLPO5".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_SEURICRAWLPO5Column As ModelColumn(Of String, String)
        Get
          Return _FIPA_SEURICRAWLPO5Column
        End Get
      End Property ' FIPA_SEURICRAWLPO5Column

      ''' <summary>
      ''' Holds a direct link to column "USERÄN1".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_USERÄN1Column As ModelColumn(Of String, String)
        Get
          Return _FIPA_USERÄN1Column
        End Get
      End Property ' FIPA_USERÄN1Column

      ''' <summary>
      ''' Holds a direct link to column "USERÄN2".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_USERÄN2Column As ModelColumn(Of String, String)
        Get
          Return _FIPA_USERÄN2Column
        End Get
      End Property ' FIPA_USERÄN2Column

      ''' <summary>
      ''' Holds a direct link to column "USERÄN3".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_USERÄN3Column As ModelColumn(Of String, String)
        Get
          Return _FIPA_USERÄN3Column
        End Get
      End Property ' FIPA_USERÄN3Column

      ''' <summary>
      ''' Holds a direct link to column "USERZU".
      ''' </summary>
      ''' <returns></returns>
      ''' <remarks></remarks>
      ''' <value></value>
      Public ReadOnly Property FIPA_USERZUColumn As ModelColumn(Of String, String)
        Get
          Return _FIPA_USERZUColumn
        End Get
      End Property ' FIPA_USERZUColumn

#End Region ' Properties

#Region " Functions "
      ''' <summary>
      ''' Inheriters override this to return a strong-typed row.
      ''' </summary>
      ''' <param name="innerRow"></param>
      Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' innerRow must be a FIPARow; any other row type makes DirectCast throw
        ' InvalidCastException.
        Return New [FIPAView].FIPARowView(Me, DirectCast(innerRow, [FIPAView].FIPATable.FIPARow))
      End Function ' NewRow

      ''' <summary>
      ''' Gets the type of the strong typed row views.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' Must match the type created by NewRow above.
          Return GetType([FIPAView].FIPARowView)
        End Get
      End Property ' RowType

#End Region ' Functions

#End Region ' Overridable functions

    End Class ' FIPAView
End Namespace ' PO7DataClassLibrary.BaseTypes.P6.FIPA
