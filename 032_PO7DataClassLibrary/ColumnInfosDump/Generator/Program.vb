Imports System.IO
Imports System.Text.RegularExpressions
Imports ObroFen.Data.Validation

''' <summary>
''' Writes ColumnInfosDump/ColumnInfos.bin, the dump that ColumnInfoCollectionDefinition.LoadDefinitions
''' streams into ObroFen's ColumnInfoCollection together with its own string table. The dump is
''' ColumnInfoCollection.StreamOut of the collection as it stands, with the string capacity widened
''' to the string table LoadDefinitions passes (read from its source), and is checked by streaming
''' it back in with that table.
''' Usage: Generator path/to/ColumnInfoCollectionDefinition.vb path/to/ColumnInfos.bin
''' </summary>
Module Program

    Function Main(args As String()) As Integer
        Dim source As String = File.ReadAllText(args(0))
        Dim first As Integer = source.IndexOf("StreamIn(New String()", StringComparison.Ordinal)
        Dim last As Integer = source.IndexOf("}, GetDump)", first, StringComparison.Ordinal)
        Dim strings As String() = (From m As Match In Regex.Matches(source.Substring(first, last - first), """((?:[^""]|"""")*)""")
                                   Select m.Groups(1).Value.Replace("""""", """")).ToArray()

        Dim outStrings As String() = Nothing
        Dim data As Long() = Nothing
        ColumnInfoCollection.StreamOut(outStrings, data)

        ' Frame slot 7 is the capacity of the string table that StreamIn allocates before it copies
        ' the caller's strings into it.
        Dim frame(17) As Integer
        Buffer.BlockCopy(data, 0, frame, 0, 18 * 4)
        frame(7) = Math.Max(frame(7), strings.Length)
        Buffer.BlockCopy(frame, 0, data, 0, 18 * 4)

        ColumnInfoCollection.StreamIn(strings, data)

        Dim bytes(data.Length * 8 - 1) As Byte
        Buffer.BlockCopy(data, 0, bytes, 0, bytes.Length)
        File.WriteAllBytes(args(1), bytes)
        Console.WriteLine($"{bytes.Length} bytes, {strings.Length} strings")
        Return 0
    End Function

End Module
