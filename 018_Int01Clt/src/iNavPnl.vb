Public Interface INavPnl
    Inherits IViewPanel

    Sub ResetFTSEResult()
    ''' <summary>
    ''' The event args carry QueryPKey and ListPKey, the same keys that SetRowCount takes.
    ''' </summary>
    Event NeedRowCount(ByVal sender As Object, ByVal e As INeedRowCountEventArgs)
    ''' <summary>
    ''' Zeigt die Anzahl der Treffer im Navigationspanel an 
    ''' </summary>
    Sub SetRowCount(ByVal queryPKey As String, ByVal listPKey As String, ByVal rowCount As Integer)

End Interface
