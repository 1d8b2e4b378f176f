Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Namespace P6.AKLI

''' <summary>
''' <para>Diese Klasse repräsentiert eine typisierte Sicht auf die Daten des Typs AKLIDocument.</para>
''' <para>Anwender der Klasse erzeugen neue Instanzen direkt oder mit den Möglichkeiten von <see cref="ModelView"/></para> 
''' <para>Anwender können neue typisierte Zeilen direkt oder mit Funktionen der Oberklassen erzeugen und der Sicht hinzufügen.</para> 
''' </summary>
Partial Public Class AKLIView
    Inherits BaseTypes.P6.AKLI.AKLIView


    ''' <summary>
    ''' Creates a new AKLITable for the document and makes it the table of this main view.
    ''' </summary>
    Public Sub New(ByVal document As AKLIDocument)
        MyClass.New(New AKLITable(document))
    End Sub

    Public Sub New(ByVal mt As AKLITable)
        MyBase.new(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKLIRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKLITable.AKLIRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Wraps each inner row in an AKLIRowView. Any other row type ends in an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKLIRowView(Me, DirectCast(innerRow, AKLITable.AKLIRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKLIRowView)
        End Get
    End Property

#Region "Untertyp AKLITable"

    ''' <summary>
    ''' <para>		Basierend auf dem Datencontainer 'Tabellen' stellt diese Klasse eine typisierte Sicht auf die Daten des Typs AKLI dar.	</para>
    ''' <para>(nicht geschachtelte Hauptsicht).	</para>
    ''' <para>Anwender der Klasse können selbst neue Instanzen anlegen, entweder direkt oder mit Hilfe der Funktionen von 	ModelTable.</para>
    ''' <para>Sie können typisierte Zeilen aufnehmen, entweder direkt oder mit Funktionen der Oberklassen.</para> 
    ''' </summary>
    Partial Public Class AKLITable
        Inherits BaseTypes.P6.AKLI.AKLIView.AKLITable


        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As AKLIDocument)
            MyBase.New(document)
        End Sub

        ''' <summary>
        ''' The protected parameterless constructor gives an empty table, which InitClone then
        ''' fills.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKLITable())
        End Function

        ''' <summary>
        ''' Builds the child tables with this table as parent. AKLIST01 and AKLIST02 resolve to the
        ''' classes of this file, so their rows get the behaviour defined here.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim lChildTabelle As ObroFen.Data.ModelTable

            lChildTabelle = New AKLIST01View.AKLIST01Table(Me)
            lChildTabelle = New AKLIST02View.AKLIST02Table(Me)
            lChildTabelle = New AKLIST03View.AKLIST03Table(Me)
            lChildTabelle = New AKLIST04View.AKLIST04Table(Me)
            lChildTabelle = New AKLIST05View.AKLIST05Table(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIView.ANLASSTable(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIView.STATUSTable(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIView.USERDATAENIDBERTable(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIView.USERDATZUIDBERTable(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIView.VERSCHIEBBARKEITTable(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIView.VERWARTTable(Me)
        End Sub

        ''' <summary>
        ''' Always returns a new main view over this table, whatever relation or parent row is
        ''' passed.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New AKLIView(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKLIRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKLIRow)
            End Get
        End Property

#Region "Untertyp AKLITable.AKLIRow"

        ''' <summary>
        ''' <para>	Diese Klasse stellt eine Datenzeile der Klasse AKLITable dar	</para>
        ''' <para>Anwender der Klasse können selber neue Instanzen von ihr anlegen, entweder direkt oder mit den Funktionen von ModelTable.</para>
        ''' <para>Sie können solche Zeilen dann über <see cref="AKLITable.NewRow()"/> aufnehmen.</para>
        ''' </summary>
        Partial Public Class AKLIRow
            Inherits BaseTypes.P6.AKLI.AKLIView.AKLITable.AKLIRow


            Public Sub New(ByVal table As AKLITable)
                MyBase.New(table)
            End Sub

        End Class

#End Region 'Untertyp AKLITable.AKLIRow 

    End Class

#End Region 'Untertyp AKLITable 

#Region "Untertyp AKLIRowView"


    ''' <summary>
    ''' 	Diese Klasse stellt eine typisierte Sicht auf eine Zeile des Typs AKLI bereit (Hauptsicht).
    ''' </summary>
    Partial Public Class AKLIRowView
        Inherits BaseTypes.P6.AKLI.AKLIView.AKLIRowView

        Public Sub New(ByVal container As AKLIView, ByVal innerRow As AKLITable.AKLIRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
#End Region 'Untertyp AKLIRowView 

End Class

#Region "Untertyp AKLIST01View"

''' <summary>
''' <para>Diese Klasse repräsentiert eine typisierte Sicht auf die Daten des Typs AKLIST01.</para>
''' <para>(nicht geschachtelte Unteransicht).	</para>
''' <para>Anwender der Klasse erzeugen neue Instanzen über die Möglichkeiten von <see cref="ModelView"/></para> 
''' <para>Anwender können neue typisierte Zeilen direkt oder mit Funktionen der Oberklassen erzeugen und der Sicht hinzufügen.</para> 
''' </summary>
Partial Public Class AKLIST01View
    Inherits BaseTypes.P6.AKLI.AKLIST01View

    Public Sub New(ByVal mt As AKLIST01Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKLIView.AKLIRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKLIView.AKLITable.AKLIRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKLIST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKLIST01Table.AKLIST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKLIST01RowView(Me, DirectCast(innerRow, AKLIST01Table.AKLIST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKLIST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Fills the two helper columns from VALUE_VALUEDB before the row joins the view. This happens
    ''' only for rows whose ID_VALUEDB is "V". Other rows, a null value or a value shorter than six
    ''' characters leave the helpers as they are. Example: "ABCDEFxyz" sets HLP1 to "ABCDEFxyz" and
    ''' HLP2 to "xyz". A row that is not an AKLIST01RowView ends in an InvalidCastException.
    ''' </summary>
    Public Overrides Function AddRow(ByVal row As ObroFen.Data.ModelRowBase) As Integer
        Dim lRowView As AKLIST01RowView = DirectCast(row, AKLIST01RowView)
        If lRowView.ID_VALUEDB = "V" Then
            If Not lRowView.VALUE_VALUEDB Is Nothing Then
                Dim lVALUE As String = lRowView.VALUE_VALUEDB
                If lVALUE.Length >= 6 Then
                    ' HLP1 gets the full value here. Whenever this change reaches
                    ' OnPropertyChanged, it is cut to six characters there.
                    lRowView.AKLIST01_VALUEHLP1 = lVALUE
                End If
                ' HLP2 is set after HLP1 because a change of HLP1 sets HLP2 anew in
                ' OnPropertyChanged.
                If lVALUE.Length > 6 Then
                    lRowView.AKLIST01_VALUEHLP2 = lVALUE.Substring(6)
                End If
            End If
        End If

        Return MyBase.AddRow(row)
    End Function
#Region "Untertyp AKLIST01Table"
    Partial Public Class AKLIST01Table
        Inherits BaseTypes.P6.AKLI.AKLIST01View.AKLIST01Table

        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As AKLIView.AKLITable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' The protected parameterless constructor gives an empty table, which InitClone then
        ''' fills.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKLIST01Table())
        End Function

        Protected Overrides Sub CreateChildTables()
            Dim lChildTabelle As ObroFen.Data.ModelTable

            lChildTabelle = New BaseTypes.P6.AKLI.AKLIST01View.IDTable(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIST01View.REFERENCETYPETable(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIST01View.VALUETable(Me)
        End Sub
        ''' <summary>
        ''' Picks the constructor by the type of the parent row. Without a parent row the view is
        ''' top-level, and any other row type goes to the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKLIST01View(Me)
            End If
            If TypeOf parentRow Is AKLIView.AKLIRowView Then
                Return New AKLIST01View(DirectCast(parentRow, AKLIView.AKLIRowView), parentRelation)
            End If
            If TypeOf parentRow Is AKLIView.AKLITable.AKLIRow Then
                Return New AKLIST01View(DirectCast(parentRow, AKLIView.AKLITable.AKLIRow), parentRelation)
            End If
            If TypeOf parentRow Is AKLIST01RowView Then
                Return New AKLIST01View(DirectCast(parentRow, AKLIST01RowView), parentRelation)
            End If
            If TypeOf parentRow Is AKLIST01Table.AKLIST01Row Then
                Return New AKLIST01View(DirectCast(parentRow, AKLIST01Table.AKLIST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKLIST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKLIST01Row)
            End Get
        End Property
#Region "Untertyp AKLIST01Table.AKLIST01Row"
        ''' <summary>
        ''' <para>	Diese Klasse stellt eine Datenzeile der Klasse AKLIST01Table dar	</para>
        ''' <para>Anwender der Klasse können selber neue Instanzen von ihr anlegen, entweder direkt oder mit den Funktionen von ModelTable.</para>
        ''' <para>Sie können solche Zeilen dann über <see cref="AKLIST01Table.NewRow()"/> aufnehmen.</para>
        ''' </summary>
        Partial Public Class AKLIST01Row
            Inherits BaseTypes.P6.AKLI.AKLIST01View.AKLIST01Table.AKLIST01Row

            Public Sub New(ByVal table As AKLIST01Table)
                MyBase.New(table)
            End Sub

        End Class
#End Region ' Untertyp AKLIST01Table.AKLIST01Row
    End Class
#End Region ' Untertyp AKLIST01Table
#Region "Untertyp AKLIST01RowView"


    ''' <summary>
    ''' 	Diese Klasse stellt eine typisierte Sicht auf eine Zeile des Typs AKLIST01 bereit (nicht geschachtelt).
    ''' </summary>
    Partial Public Class AKLIST01RowView
        Inherits BaseTypes.P6.AKLI.AKLIST01View.AKLIST01RowView

        Public Sub New(ByVal container As AKLIST01View, ByVal innerRow As AKLIST01Table.AKLIST01Row)
            MyBase.New(container, innerRow)
        End Sub


        ''' <summary>
        ''' Keeps VALUE_VALUEDB in step with its two helper columns: HLP1 holds the first six
        ''' characters and HLP2 the rest. This handler reacts only to the helper columns, not to
        ''' VALUE_VALUEDB itself. The base handler runs after the columns are brought in line.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
            Dim lView As AKLIST01View = DirectCast(Me.View, AKLIST01View)

            If e.Column Is lView._AKLIST01_VALUEHLP1Column Then
                ' HLP1 is forced to exactly six characters so the tail of VALUE_VALUEDB starts at
                ' index 6. If the assignment raises this handler again, the length is then six and
                ' no further assignment follows.
                If AKLIST01_VALUEHLP1.Length < 6 Then
                    AKLIST01_VALUEHLP1 = AKLIST01_VALUEHLP1.PadRight(6)
                ElseIf AKLIST01_VALUEHLP1.Length > 6 Then
                    AKLIST01_VALUEHLP1 = AKLIST01_VALUEHLP1.Substring(0, 6)
                End If

                ' Example: HLP1 "AB" with a stored "123456xyz" gives "AB    xyz". With a stored
                ' value of six characters or fewer, or none, the value becomes HLP1 alone.
                If Not VALUE_VALUEDB Is Nothing Then
                    If VALUE_VALUEDB.Length > 6 Then
                        VALUE_VALUEDB = AKLIST01_VALUEHLP1 & VALUE_VALUEDB.Substring(6)
                    Else
                        VALUE_VALUEDB = AKLIST01_VALUEHLP1
                    End If
                Else
                    VALUE_VALUEDB = AKLIST01_VALUEHLP1
                End If

                ' HLP2 takes the tail kept above, so the HLP2 branch below rebuilds the same value.
                If VALUE_VALUEDB.Length > 6 Then
                    AKLIST01_VALUEHLP2 = VALUE_VALUEDB.Substring(6)
                Else
                    AKLIST01_VALUEHLP2 = String.Empty
                End If
            ElseIf e.Column Is lView._AKLIST01_VALUEHLP2Column Then
                ' With a stored value shorter than six characters, or none, a change of HLP2 does
                ' not touch VALUE_VALUEDB. Example: "AB    xyz" with HLP2 "q" gives "AB    q".
                If Not VALUE_VALUEDB Is Nothing AndAlso VALUE_VALUEDB.Length >= 6 Then
                    VALUE_VALUEDB = VALUE_VALUEDB.Substring(0, 6) & AKLIST01_VALUEHLP2
                End If
            End If

            lView = Nothing
            MyBase.OnPropertyChanged(e)
        End Sub
    End Class
#End Region ' Untertyp AKLIST01RowView 

End Class
#End Region ' Untertyp AKLIST01View

#Region "Untertyp AKLIST02View"

''' <summary>
''' <para>Diese Klasse repräsentiert eine typisierte Sicht auf die Daten des Typs AKLIST02.</para>
''' <para>(nicht geschachtelte Unteransicht).	</para>
''' <para>Anwender der Klasse erzeugen neue Instanzen über die Möglichkeiten von <see cref="ModelView"/></para> 
''' <para>Anwender können neue typisierte Zeilen direkt oder mit Funktionen der Oberklassen erzeugen und der Sicht hinzufügen.</para> 
''' </summary>
Partial Public Class AKLIST02View
    Inherits BaseTypes.P6.AKLI.AKLIST02View

    Public Sub New(ByVal mt As AKLIST02Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKLIView.AKLIRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKLIView.AKLITable.AKLIRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKLIST02RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKLIST02Table.AKLIST02Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Wraps each inner row in an AKLIST02RowView. Any other row type ends in an
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKLIST02RowView(Me, DirectCast(innerRow, AKLIST02Table.AKLIST02Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKLIST02RowView)
        End Get
    End Property

#Region "Untertyp AKLIST02Table"
    Partial Public Class AKLIST02Table
        Inherits BaseTypes.P6.AKLI.AKLIST02View.AKLIST02Table

        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As AKLIView.AKLITable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' The protected parameterless constructor gives an empty table, which InitClone then
        ''' fills.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKLIST02Table())
        End Function

        ''' <summary>
        ''' Builds the two child tables with this table as parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim lChildTabelle As ObroFen.Data.ModelTable

            lChildTabelle = New BaseTypes.P6.AKLI.AKLIST02View.BDMERKPERSTable(Me)
            lChildTabelle = New BaseTypes.P6.AKLI.AKLIST02View.K095AKLIIDTable(Me)
        End Sub
        ''' <summary>
        ''' Picks the constructor by the type of the parent row. Without a parent row the view is
        ''' top-level, and any other row type goes to the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKLIST02View(Me)
            End If
            If TypeOf parentRow Is AKLIView.AKLIRowView Then
                Return New AKLIST02View(DirectCast(parentRow, AKLIView.AKLIRowView), parentRelation)
            End If
            If TypeOf parentRow Is AKLIView.AKLITable.AKLIRow Then
                Return New AKLIST02View(DirectCast(parentRow, AKLIView.AKLITable.AKLIRow), parentRelation)
            End If
            If TypeOf parentRow Is AKLIST02RowView Then
                Return New AKLIST02View(DirectCast(parentRow, AKLIST02RowView), parentRelation)
            End If
            If TypeOf parentRow Is AKLIST02Table.AKLIST02Row Then
                Return New AKLIST02View(DirectCast(parentRow, AKLIST02Table.AKLIST02Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKLIST02Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKLIST02Row)
            End Get
        End Property
#Region "Untertyp AKLIST02Table.AKLIST02Row"
        ''' <summary>
        ''' <para>	Diese Klasse stellt eine Datenzeile der Klasse AKLIST02Table dar	</para>
        ''' <para>Anwender der Klasse können selber neue Instanzen von ihr anlegen, entweder direkt oder mit den Funktionen von ModelTable.</para>
        ''' <para>Sie können solche Zeilen dann über <see cref="AKLIST02Table.NewRow()"/> aufnehmen.</para>
        ''' </summary>
        Partial Public Class AKLIST02Row
            Inherits BaseTypes.P6.AKLI.AKLIST02View.AKLIST02Table.AKLIST02Row

            Public Sub New(ByVal table As AKLIST02Table)
                MyBase.New(table)
            End Sub

        End Class
#End Region ' Untertyp AKLIST02Table.AKLIST02Row
    End Class
#End Region ' Untertyp AKLIST02Table
#Region "Untertyp AKLIST02RowView"


    ''' <summary>
    ''' 	Diese Klasse stellt eine typisierte Sicht auf eine Zeile des Typs AKLIST02 bereit (nicht geschachtelt).
    ''' </summary>
    Partial Public Class AKLIST02RowView
        Inherits BaseTypes.P6.AKLI.AKLIST02View.AKLIST02RowView

        Public Sub New(ByVal container As AKLIST02View, ByVal innerRow As AKLIST02Table.AKLIST02Row)
            MyBase.New(container, innerRow)
        End Sub
    End Class
#End Region ' Untertyp AKLIST02RowView 

End Class

#End Region ' Untertyp AKLIST02View
End Namespace
