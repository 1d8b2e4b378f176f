Namespace Common
#Disable Warning BC42105 ' Funktion erreicht nicht immer das Ende und gibt keinen Wert zurück
#Disable Warning BC42106 ' Variable wird zurückgegeben, bevor ein Wert zugewiesen wird
#Disable Warning BC42353 ' Funktion kann keinen Wert zurückgeben, da nicht alle Codepfade einen Wert zurückgeben
#Disable Warning BC42104 ' Variable wurde verwendet, bevor ein Wert zugewiesen wurde
    ''' <summary>
    ''' none (0) is the value an unset field holds.
    ''' </summary>
    Public Enum enumDataDirection
        none
        read
        write
    End Enum

    ''' <summary>
    ''' Move (3) is Copy (1) plus Remove (2), so HasFlag(Copy) and HasFlag(Remove) both hold for
    ''' Move.
    ''' </summary>
    <Flags()>
    Public Enum enumSplitMode
        None = 0
        Copy = 1
        Move = 3
        Remove = 2
        ''' <summary>The item is copied into the result (same as Copy).</summary>
        add = Copy
        ''' <summary>The item goes to the parent record: moved out of the source into the result.</summary>
        Parent = Move
    End Enum

    Public Enum EnumValueReturnCode
        OK
        AccessDenied
    End Enum


End Namespace ' Common
#Enable Warning BC42104 ' Variable wurde verwendet, bevor ein Wert zugewiesen wurde
#Enable Warning BC42353 ' Funktion kann keinen Wert zurückgeben, da nicht alle Codepfade einen Wert zurückgeben
#Enable Warning BC42105 ' Funktion erreicht nicht immer das Ende und gibt keinen Wert zurück
#Enable Warning BC42106 ' Variable wird zurückgegeben, bevor ein Wert zugewiesen wird
