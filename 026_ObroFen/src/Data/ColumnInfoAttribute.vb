Namespace Data

    ''' <summary>
    ''' Marks a typed row property that stands for a model column (the generated row classes of
    ''' PO7DataClassLibrary put it on PKEY, REFPKEY, IDX, ...). It carries no data.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)>
    Public NotInheritable Class ColumnInfoAttribute
        Inherits Attribute
    End Class

End Namespace
