' Mirrors the native GDI LOGFONT record so a .NET Font can be read as its logical-font description
' and reduced to a comparable key. CreateInstance has GDI fill the record behind a temporary font
' handle and copies it into this structure. GetIdentifier copies the structure's marshalled bytes
' back out and returns the result of ComputeSHA1Hash as Base64, so equal records give equal
' strings. The face name lives in 32 separate UInt16 fields that FaceName reads and writes one by
' one. Option Strict Off is needed for the implicit conversions from Object, Array and Integer
' used below.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Namespace Drawing

    ''' <summary>
    ''' Fields are marshalled in declaration order to match the native record byte for byte, so
    ''' reordering, adding or removing fields changes what GetObject reads and what GetIdentifier
    ''' hashes.
    ''' </summary>
    Public Structure LogFont
        Public lfHeight As Int32
        Public lfWidth As Int32
        Public lfEscapement As Int32
        Public lfOrientation As Int32
        Public lfWeight As fontWeight
        Public lfItalic As Byte
        Public lfUnderline As Byte
        Public lfStrikeOut As Byte
        Public lfCharSet As Byte
        Public lfOutPrecision As Byte
        Public lfClipPrecision As Byte
        Public lfQuality As Byte
        Public lfPitchAndFamily As Byte
        'If LayoutKind.Explicit is used "SizeConst = 32" can't be added and the compiler will
        'raise an error "Cannot marshal field 'FaceName' of type 'Lib04.Drawing.LogFont': Explicit layout classes are not allowed".
        Private lfFaceName0 As UInt16
        Private lfFaceName1 As UInt16
        Private lfFaceName2 As UInt16
        Private lfFaceName3 As UInt16
        Private lfFaceName4 As UInt16
        Private lfFaceName5 As UInt16
        Private lfFaceName6 As UInt16
        Private lfFaceName7 As UInt16
        Private lfFaceName8 As UInt16
        Private lfFaceName9 As UInt16
        Private lfFaceName10 As UInt16
        Private lfFaceName11 As UInt16
        Private lfFaceName12 As UInt16
        Private lfFaceName13 As UInt16
        Private lfFaceName14 As UInt16
        Private lfFaceName15 As UInt16
        Private lfFaceName16 As UInt16
        Private lfFaceName17 As UInt16
        Private lfFaceName18 As UInt16
        Private lfFaceName19 As UInt16
        Private lfFaceName20 As UInt16
        Private lfFaceName21 As UInt16
        Private lfFaceName22 As UInt16
        Private lfFaceName23 As UInt16
        Private lfFaceName24 As UInt16
        Private lfFaceName25 As UInt16
        Private lfFaceName26 As UInt16
        Private lfFaceName27 As UInt16
        Private lfFaceName28 As UInt16
        Private lfFaceName29 As UInt16
        Private lfFaceName30 As UInt16
        Private lfFaceName31 As UInt16

        Public Shared Function CreateInstance(font As System.Drawing.Font) As LogFont
            ' The buffer is sized to the marshalled structure. GetObject copies the font's record
            ' into it, PtrToStructure turns it into a managed value, and then both the buffer and
            ' the handle are released.
            Dim pLogFont As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(LogFont)))
            Dim hFont As IntPtr = font.ToHfont()
            GetObject(hFont, Marshal.SizeOf(GetType(LogFont)), pLogFont)
            ' Assigning to the function name sets the return value while the cleanup lines still
            ' run.
            CreateInstance = Marshal.PtrToStructure(pLogFont, GetType(LogFont))
            Marshal.FreeHGlobal(pLogFont)
            ' ToHfont creates a new GDI object on each call, so it is deleted here once its record
            ' has been read.
            DeleteObject(hFont)
        End Function
        Public Function GetIdentifier() As String
            Dim iStructSize As Integer = Marshal.SizeOf(GetType(LogFont))
            Dim hNewStructGlobal As IntPtr = Marshal.AllocHGlobal(iStructSize)
            Dim arrNewStruct As Byte() = Array.CreateInstance(GetType(Byte), iStructSize)

            ' False because the buffer is freshly allocated and holds no earlier structure whose
            ' references would need freeing.
            Marshal.StructureToPtr(Me, hNewStructGlobal, False)
            Marshal.Copy(hNewStructGlobal, arrNewStruct, 0, iStructSize)
            Marshal.FreeHGlobal(hNewStructGlobal)
            ' Every marshalled byte goes into the hash input, including all 32 face-name slots, so
            ' a difference in any field, such as height or weight, changes the identifier.
            Return Global.System.Convert.ToBase64String(Common.CommonFunctions.CommonFunctions.ComputeSHA1Hash(arrNewStruct,
                                                                                                 20))
        End Function

        ''' <summary>
        ''' With CharSet.Unicode the runtime binds to the wide GetObjectW, so the face name arrives
        ''' as UTF-16 units matching the UInt16 fields.
        ''' </summary>
        <DllImport("GDI32.dll", EntryPoint:="GetObject", CharSet:=CharSet.Unicode)>
        Private Shared Function GetObject(handle As IntPtr, cbBuffer As Integer, buffer As IntPtr) As Integer
        End Function
        <DllImport("GDI32.DLL", EntryPoint:="DeleteObject")>
        Private Shared Function DeleteObject([handle] As IntPtr) As Boolean
        End Function

        Public Property FaceName() As String
            Get
                Dim sReturn As String = Nothing
                Dim tMe As Type = GetType(LogFont)
                ' Reads slots lfFaceName0 to lfFaceName31 by building each field name and fetching
                ' it through reflection on this value. A zero unit ends the name; otherwise all 32
                ' units are returned.
                For i As Integer = 0 To 31
                    Dim fiField As Reflection.FieldInfo = tMe.GetField("lfFaceName" & CStr(i),
                                                                       Reflection.BindingFlags.IgnoreCase _
                                                                       Or Reflection.BindingFlags.NonPublic _
                                                                       Or Reflection.BindingFlags.Instance _
                                                                       Or Reflection.BindingFlags.GetField)
                    Dim lngValue As UInt16 = CUShort(fiField.GetValue(Me))
                    ' A zero in the first slot returns Nothing rather than an empty string.
                    If lngValue = 0 Then Return sReturn
                    sReturn += ChrW(lngValue)
                Next
                Return sReturn
            End Get
            Set
                Dim sNewValue As New System.Text.StringBuilder(Value)
                Dim tMe As Type = GetType(LogFont)
                ' Pads with NUL and cuts to 32 so every slot is written. For example, "Arial"
                ' fills slots 0 to 4 and zeroes 5 to 31, clearing leftovers from an earlier,
                ' longer name. A Nothing value gives an all-zero name.
                If sNewValue.Length < 32 Then
                    sNewValue.Append(Chr(0), 32 - sNewValue.Length)
                End If
                Value = sNewValue.ToString.Substring(0, 32)
                For i As Integer = 0 To Value.Length - 1
                    ' Maps index i to field lfFaceName<i>. AscW yields the UTF-16 code unit, which
                    ' is stored as UInt16.
                    Select Case i
                        Case 0 : lfFaceName0 = AscW(Value(i))
                        Case 1 : lfFaceName1 = AscW(Value(i))
                        Case 2 : lfFaceName2 = AscW(Value(i))
                        Case 3 : lfFaceName3 = AscW(Value(i))
                        Case 4 : lfFaceName4 = AscW(Value(i))
                        Case 5 : lfFaceName5 = AscW(Value(i))
                        Case 6 : lfFaceName6 = AscW(Value(i))
                        Case 7 : lfFaceName7 = AscW(Value(i))
                        Case 8 : lfFaceName8 = AscW(Value(i))
                        Case 9 : lfFaceName9 = AscW(Value(i))
                        Case 10 : lfFaceName10 = AscW(Value(i))
                        Case 11 : lfFaceName11 = AscW(Value(i))
                        Case 12 : lfFaceName12 = AscW(Value(i))
                        Case 13 : lfFaceName13 = AscW(Value(i))
                        Case 14 : lfFaceName14 = AscW(Value(i))
                        Case 15 : lfFaceName15 = AscW(Value(i))
                        Case 16 : lfFaceName16 = AscW(Value(i))
                        Case 17 : lfFaceName17 = AscW(Value(i))
                        Case 18 : lfFaceName18 = AscW(Value(i))
                        Case 19 : lfFaceName19 = AscW(Value(i))
                        Case 20 : lfFaceName20 = AscW(Value(i))
                        Case 21 : lfFaceName21 = AscW(Value(i))
                        Case 22 : lfFaceName22 = AscW(Value(i))
                        Case 23 : lfFaceName23 = AscW(Value(i))
                        Case 24 : lfFaceName24 = AscW(Value(i))
                        Case 25 : lfFaceName25 = AscW(Value(i))
                        Case 26 : lfFaceName26 = AscW(Value(i))
                        Case 27 : lfFaceName27 = AscW(Value(i))
                        Case 28 : lfFaceName28 = AscW(Value(i))
                        Case 29 : lfFaceName29 = AscW(Value(i))
                        Case 30 : lfFaceName30 = AscW(Value(i))
                        Case 31 : lfFaceName31 = AscW(Value(i))
                    End Select
                Next
            End Set
        End Property

    End Structure

End Namespace
