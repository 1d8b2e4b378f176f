' Holds per-firm settings in P6Environment, copied once from three model rows and kept as an XML
' string, plus three small value structures. The full constructor reads columns of the k000 row
' into fields, builds the SprSl list, splits the fipa PERSFKTIDBER text into a dictionary keyed by
' two characters, pulls up to three integers out of the fibu krelimitber text and finally
' serializes the instance. SerializedXMLString hands out that cached XML, and DeSerialize rebuilds
' an instance from it through the parameterless constructor. XmlSerializer writes only public
' read/write properties and public fields, so USEngl, Standort and the PersFktEl lookup come back
' empty or default after a round trip.
Imports CytaRia.Common
Imports ObroFen.Data
Imports System.IO
Imports System.Text


Namespace P6
#Disable Warning BC42105 ' Funktion erreicht nicht immer das Ende und gibt keinen Wert zurück
#Disable Warning BC42106 ' Variable wird zurückgegeben, bevor ein Wert zugewiesen wird
#Disable Warning BC42353 ' Funktion kann keinen Wert zurückgeben, da nicht alle Codepfade einen Wert zurückgeben
#Disable Warning BC42104 ' Variable wurde verwendet, bevor ein Wert zugewiesen wurde
    '----------------------------------------------------------------------------------
    Namespace DOCL
    ''' <summary>
    ''' Two independent integer fields; nothing enforces Min &lt;= Max, and a default instance holds
    ''' 0 and 0.
    ''' </summary>
    Public Structure MinMax
        Public Min As Integer
        Public Max As Integer
    End Structure
    ''' <summary>
    ''' Two independent integer fields; a default instance has both at 0.
    ''' </summary>
    Public Structure Frequency
        Public Numerator As Integer
        Public Denumerator As Integer
    End Structure
    Namespace Data
    ''' <summary>
    ''' Four independent integer fields; no ordering between x0 and x1 or y0 and y1 is enforced.
    ''' </summary>
    Public Structure Position
        Public x0 As Integer
        Public y0 As Integer
        Public x1 As Integer
        Public y1 As Integer
    End Structure
    End Namespace

    End Namespace ' DOCL

    ''' <summary>
    ''' XmlSerializer ignores the Serializable attribute; what it needs is a public type with a
    ''' public parameterless constructor, which is provided below.
    ''' </summary>
    <Serializable()>
    Public Class P6Environment : Inherits MarshalByRefObject
        ''' <summary>
        ''' Cache of the Serialize output, filled at the end of the full constructor or lazily by
        ''' SerializedXMLString; being private, it is not itself written into the XML.
        ''' </summary>
        Dim _serializedXMLString As String

        ''' <summary>
        ''' Builds no instance itself; the per-firm lookup is delegated to
        ''' CommonFunctions.DataProvider.
        ''' </summary>
        Public Shared Function GetP6Environment(firm As String) As P6Environment

            Return Common.CommonFunctions.DataProvider.GetP6Environment(firm)
        End Function

        ''' <summary>
        ''' Used by XmlSerializer in DeSerialize; every field starts at its default and the cache is
        ''' empty, so SerializedXMLString serializes on first read.
        ''' </summary>
        Public Sub New()
            ' for serialization only
        End Sub

        ''' <summary>
        ''' Row values arrive as Object and are converted implicitly to each field's type, for
        ''' example the Boolean _USEngl from the USENGL column.
        ''' </summary>
        Public Sub New(firm As String, k000Row As ModelRow, fipaRow As ModelRow, fibuRow As ModelRow)
            _Firm = firm
            _USEngl = k000Row("USENGL")
            _UZLng = k000Row("UZLNG")
            _UZBldVor = k000Row("UZBLDVOR")
            _UZAufBer = k000Row("UZAUFBER")
            ' Column names keep the umlaut while field names spell it out: UZÄNDERBAR fills
            ' _UZAenderbar and INLWÄHRKRZL fills _InlWaehrSl.
            _UZAenderbar = k000Row("UZÄNDERBAR")
            _ADRLng = k000Row("ADRLNG")
            _InLandSl = k000Row("INLANDSL")
            _InlWaehrSl = k000Row("INLWÄHRKRZL")
            _AdrAufbMitLd = k000Row("ADRAUFBMITLD")
            _AdrAufbOrtUCase = k000Row("ADRAUFBORTUCASE")
            _AdrAufbLndSpr = k000Row("ADRAUFBLNDSPR")
            _AdrAufbLdUCase = k000Row("ADRAUFBLDUCASE")
            _StatusTx = k000Row("STATUSTX")
            _LagOrt = k000Row("LAGORT")
            _C11C12 = k000Row("C11C12")
            _C11C12Fkt = k000Row("C11C12FKT")
            _VerprobC16 = k000Row("VERPROBC16")
            _Standort = k000Row("STANDORT")
            ' These are assigned through the properties and then appended to SprSl in order, so
            ' SprSl(0) to SprSl(4) match SprSlEl01 to SprSlEl05 right after construction.
            SprSlEl01 = k000Row("SPRSLEL01")
            SprSlEl02 = k000Row("SPRSLEL02")
            SprSlEl03 = k000Row("SPRSLEL03")
            SprSlEl04 = k000Row("SPRSLEL04")
            SprSlEl05 = k000Row("SPRSLEL05")
            ' SprSl starts empty from its field initializer and gets exactly these five entries
            ' here, empty values included.
            SprSl.Add(SprSlEl01)
            SprSl.Add(SprSlEl02)
            SprSl.Add(SprSlEl03)
            SprSl.Add(SprSlEl04)
            SprSl.Add(SprSlEl05)
            ' PersFkt und IDBer
            Dim persFktIdberString = fipaRow("PERSFKTIDBER")?.ToString
            Dim persFktEntries = If(persFktIdberString?.Split("¤"), New String() {})
            ' The field initializer has already created an empty dictionary, so this Clear only
            ' confirms the empty start.
            _DictPersFktIdber.Clear()
            For Each persFktEntry In persFktEntries
                ' Entries of two characters or fewer are skipped. Longer ones split into a key of
                ' the first two characters and the rest as value, e.g. "01ANT¤42X" gives 01 -> ANT
                ' and 42 -> X. A repeated key makes Add throw.
                If (persFktEntry?.Length > 2) Then
                    _DictPersFktIdber.Add(persFktEntry.Substring(0, 2), persFktEntry.Substring(2))
                End If
            Next
            ' Each run of digits in krelimitber fills the next KreLimitEl field, first three only:
            ' "5/10/20/40" sets 5, 10 and 20 and ignores 40, while "7" sets El01 = 7 and leaves
            ' El02 and El03 at 0.
            Dim re As New RegularExpressions.Regex("\d+")
            Dim matches = re.Matches(fibuRow!krelimitber)
            If (matches.Count > 0) Then
                KreLimitEl01 = Common.CommonFunctions.ToInteger(matches(0).Value)
            End If
            If (matches.Count > 1) Then
                KreLimitEl02 = Common.CommonFunctions.ToInteger(matches(1).Value)
            End If
            If (matches.Count > 2) Then
                KreLimitEl03 = Common.CommonFunctions.ToInteger(matches(2).Value)
            End If
            EZBRefKurs = fibuRow!EZBRefKurs
            EZBArchiv = fibuRow!EZBArchiv

            ' Serializing last captures every value set above; later property changes do not
            ' refresh this cached string.
            _serializedXMLString = Serialize()
        End Sub

        ''' <summary>
        ''' Returns the cached XML, serializing now if the cache is empty, as it is after the
        ''' parameterless constructor.
        ''' </summary>
        Public ReadOnly Property SerializedXMLString As String
            Get
                If String.IsNullOrEmpty(_serializedXMLString) Then
                    _serializedXMLString = Serialize()
                End If
                Return _serializedXMLString
            End Get
        End Property

        ''' <summary>
        ''' A StringWriter reports UTF-16, so the XML declaration in the returned string names
        ''' utf-16.
        ''' </summary>
        Private Function Serialize() As String
            Dim serializer = New System.Xml.Serialization.XmlSerializer(GetType(P6Environment))
            Dim writer = New StringWriter()
            serializer.Serialize(writer, Me)
            Return writer.ToString
        End Function

        ''' <summary>
        ''' Passing Nothing makes StringReader throw ArgumentNullException; the Object returned by
        ''' Deserialize is converted implicitly to P6Environment.
        ''' </summary>
        Public Shared Function DeSerialize(serializedXMLString As String) As P6Environment
            Dim serializer = New System.Xml.Serialization.XmlSerializer(GetType(P6Environment))
            Return serializer.Deserialize(New StringReader(serializedXMLString))
        End Function

        ''' <summary>
        ''' Filled only by the full constructor from PERSFKTIDBER and read through the PersFktEl
        ''' indexer.
        ''' </summary>
        Private _DictPersFktIdber As New Dictionary(Of String, String)

        ''' <summary>
        ''' DataTab: FIPA, Theme: PVO; Preset: 01-Anmelder; Childs: 42-Rechtsnachfolge; 46-Patz-Inh; 43-PLZeich-Besitz; 75-PLZb-Batz; 87-CC-Bewilligung; desktp->14
        ''' </summary>
        Default Public ReadOnly Property PersFktEl(Id As String) As String
            Get
                ' e.g. 01 ANT (ACK) 42¤65P  46¤60V 43C     75F    87N  
                If String.IsNullOrEmpty(Id) Then Return Nothing
                ' As the default property, callers can write env("01"); an empty Id and an unknown
                ' key both yield Nothing, because TryGetValue leaves pf as Nothing on a miss.
                Dim pf As String = Nothing
                If _DictPersFktIdber.TryGetValue(Id, pf) Then
                    Return pf
                End If
                Return pf
            End Get
        End Property

        ' Mandantendaten

        Private _Firm As String
        ''' <summary>
        ''' The only value taken from a constructor argument rather than from a row.
        ''' </summary>
        Public Property Firm As String
            Get
                Return _Firm
            End Get
            Set(value As String)
                _Firm = value
            End Set
        End Property

        Private _UZLng As Integer
        Public Property UZLng As Integer
            Get
                Return _UZLng
            End Get
            Set(value As Integer)
                _UZLng = value
            End Set
        End Property

        Private _UZBldVor As String
        Public Property UZBldVor As String
            Get
                Return _UZBldVor
            End Get
            Set(value As String)
                _UZBldVor = value
            End Set
        End Property

        Private _UZAufBer As String
        Public Property UZAufBer As String
            Get
                Return _UZAufBer
            End Get
            Set(value As String)
                _UZAufBer = value
            End Set
        End Property

        Private _UZAenderbar As Boolean
        Public Property UZAenderbar As Boolean
            Get
                Return _UZAenderbar
            End Get
            Set(value As Boolean)
                _UZAenderbar = value
            End Set
        End Property

        Private _USEngl As Boolean
        ''' <summary>
        ''' No setter: only the full constructor assigns USEngl.
        ''' </summary>
        Public ReadOnly Property USEngl As Boolean
            Get
                Return _USEngl
            End Get
        End Property

        Private _ADRLng As Integer
        Public Property ADRLng As Integer
            Get
                Return _ADRLng
            End Get
            Set(value As Integer)
                _ADRLng = value
            End Set
        End Property

        Private _InLandSl As String
        Public Property InLandSl As String
            Get
                Return _InLandSl
            End Get
            Set(value As String)
                _InLandSl = value
            End Set
        End Property

        Private _InlWaehrSl As String
        Public Property InlWaehrSl As String
            Get
                Return _InlWaehrSl
            End Get
            Set(value As String)
                _InlWaehrSl = value
            End Set
        End Property

        Private _AdrAufbMitLd As Boolean
        Public Property AdrAufbMitLd As Boolean
            Get
                Return _AdrAufbMitLd
            End Get
            Set(value As Boolean)
                _AdrAufbMitLd = value
            End Set
        End Property

        Private _AdrAufbOrtUCase As Boolean
        Public Property AdrAufbOrtUCase As Boolean
            Get
                Return _AdrAufbOrtUCase
            End Get
            Set(value As Boolean)
                _AdrAufbOrtUCase = value
            End Set
        End Property

        Private _AdrAufbLndSpr As String
        Public Property AdrAufbLndSpr As String
            Get
                Return _AdrAufbLndSpr
            End Get
            Set(value As String)
                _AdrAufbLndSpr = value
            End Set
        End Property

        Private _AdrAufbLdUCase As Boolean
        Public Property AdrAufbLdUCase As Boolean
            Get
                Return _AdrAufbLdUCase
            End Get
            Set(value As Boolean)
                _AdrAufbLdUCase = value
            End Set
        End Property

        Private _SprSlEl01 As String
        Public Property SprSlEl01 As String
            Get
                Return _SprSlEl01
            End Get
            Set(value As String)
                _SprSlEl01 = value
            End Set
        End Property

        Private _SprSlEl02 As String
        Public Property SprSlEl02 As String
            Get
                Return _SprSlEl02
            End Get
            Set(value As String)
                _SprSlEl02 = value
            End Set
        End Property

        Private _SprSlEl03 As String
        Public Property SprSlEl03 As String
            Get
                Return _SprSlEl03
            End Get
            Set(value As String)
                _SprSlEl03 = value
            End Set
        End Property

        Private _SprSlEl04 As String
        Public Property SprSlEl04 As String
            Get
                Return _SprSlEl04
            End Get
            Set(value As String)
                _SprSlEl04 = value
            End Set
        End Property

        Private _SprSlEl05 As String
        Public Property SprSlEl05 As String
            Get
                Return _SprSlEl05
            End Get
            Set(value As String)
                _SprSlEl05 = value
            End Set
        End Property


        Private _SprSl As List(Of String) = New List(Of String)
        ''' <summary>
        ''' Replacing this list does not update SprSlEl01 to SprSlEl05, and setting those does not
        ''' touch the list; the two only agree right after the full constructor.
        ''' </summary>
        Public Property SprSl As List(Of String)
            Get
                Return _SprSl
            End Get
            Set(value As List(Of String))
                _SprSl = value
            End Set
        End Property

        Private _Standort As String
        ''' <summary>
        ''' No setter: only the full constructor assigns Standort.
        ''' </summary>
        Public ReadOnly Property Standort As String
            Get
                Return _Standort
            End Get
        End Property

        ''' <summary>
        ''' Public fields that stay 0 unless the constructor found a matching digit run in
        ''' krelimitber.
        ''' </summary>
        Public KreLimitEl01 As Integer
        Public KreLimitEl02 As Integer
        Public KreLimitEl03 As Integer

        Private _StatusTx As Boolean
        Public Property StatusTx As Boolean
            Get
                Return _StatusTx
            End Get
            Set(value As Boolean)
                _StatusTx = value
            End Set
        End Property

        Private _LagOrt As Boolean
        Public Property LagOrt As Boolean
            Get
                Return _LagOrt
            End Get
            Set(value As Boolean)
                _LagOrt = value
            End Set
        End Property

        Private _C11C12 As Boolean
        Public Property C11C12 As Boolean
            Get
                Return _C11C12
            End Get
            Set(value As Boolean)
                _C11C12 = value
            End Set
        End Property

        Private _C11C12Fkt As String
        Public Property C11C12Fkt As String
            Get
                Return _C11C12Fkt
            End Get
            Set(value As String)
                _C11C12Fkt = value
            End Set
        End Property

        Private _VerprobC16 As Boolean
        Public Property VerprobC16 As Boolean
            Get
                Return _VerprobC16
            End Get
            Set(value As Boolean)
                _VerprobC16 = value
            End Set
        End Property
        ''' <summary>
        ''' Public fields read from fibuRow and converted implicitly to Boolean.
        ''' </summary>
        Public EZBRefKurs As Boolean
        Public EZBArchiv As Boolean
    End Class

End Namespace ' P6
#Enable Warning BC42104 ' Variable wurde verwendet, bevor ein Wert zugewiesen wurde
#Enable Warning BC42353 ' Funktion kann keinen Wert zurückgeben, da nicht alle Codepfade einen Wert zurückgeben
#Enable Warning BC42105 ' Funktion erreicht nicht immer das Ende und gibt keinen Wert zurück
#Enable Warning BC42106 ' Variable wird zurückgegeben, bevor ein Wert zugewiesen wird
