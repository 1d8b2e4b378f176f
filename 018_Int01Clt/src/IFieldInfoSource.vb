''' <summary>
''' There are two FieldInfoDone overloads, one for a start from a control and one for a start from a
''' row and column; implementers must supply both.
''' </summary>
Public Interface IFieldInfoSource

    ''' <summary>
    ''' Sobald die Fieldinfo beendet ist, wird das Control gemeldet, aus dem die FieldInfo aktiviert wurde
    ''' </summary>
    ''' <param name="ctr">Source-Control welches die Fieldinfo ausgelöst hat</param>
    Sub FieldInfoDone(ByVal ctr As System.Windows.Forms.Control)

    ''' <summary>
    ''' Sobald die Fieldinfo beendet ist, wird die Row und die ColumnName gemeldet, aus der die FieldInfo aktiviert wurde
    ''' </summary>
    ''' <param name="row">Source-Row welches die Fieldinfo ausgelöst hat</param>
    ''' <param name="columnname">ColumnName welches die Fieldinfo ausgelösthat</param>
    Sub FieldInfoDone(ByVal row As ObroFen.Data.ModelRowBase, ByVal columnname As String)
End Interface
