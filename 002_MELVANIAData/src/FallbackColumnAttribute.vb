Imports System

''' <summary>
''' Spalten-Index-Attributdefinition: Liste von Spaltennamen, die als Column-Indizes aufgelöst werden, falls einer der vorhergehenden
''' Spalten-Indizes nicht gefunden werden kann.
''' Bei Existenzabfrage des Datenfelds (DataRecord.ContainsField("FeldName", ...)) wird das Ergebnis der 1. positiver Feldexistenz am Puffer zurückgegeben
''' </summary>
Public Class FallbackColumnAttribute
    Inherits Attribute

    ''' <summary>
    ''' The array is stored and returned as passed, without a copy. Calling with no arguments gives
    ''' an empty array.
    ''' </summary>
    Private _columnNames As String()

    Public ReadOnly Property ColumnNames As String()
        Get
            Return Me._columnNames
        End Get
    End Property

    Public Sub New(ByVal ParamArray columnNames As String())
        Me._columnNames = columnNames
    End Sub
End Class
