' Twelve hex color constants in wheel order, plus helpers that mirror a color to its complement or
' shift its brightness. The nested Palette walks the wheel backwards and hands out each wheel
' color followed by its complement. It restarts at the first color when the wheel runs out.
' NextLight and NextDark pass each Palette result through LightenDarkenColor.
Imports System.Globalization

Namespace Drawing

    Public Class Color
        Public Const Red As String = "#FE2712"
        Public Const RedOrange As String = "#FC600A"
        Public Const Orange As String = "#FB9902"
        Public Const YellowOrange As String = "#FCCC1A"
        Public Const Yellow As String = "#FEFE33"
        Public Const YellowGreen As String = "#B2D732"
        Public Const Green As String = "#66B032"
        Public Const BlueGreen As String = "#347C98"
        Public Const Blue As String = "#0247FE"
        Public Const BluePurple As String = "#4424D6"
        Public Const Purple As String = "#8601AF"
        Public Const RedPurple As String = "#C21460"

        ''' <summary>
        ''' Kreisartige Auflistung
        ''' </summary>
        Public Shared ReadOnly Property Wheel As String()
            Get
                ' A new array is built on every read, so changes a caller makes to it never reach
                ' later reads.
                Return {Yellow, YellowOrange, Orange, RedOrange, Red, RedPurple,
                        Purple, BluePurple, Blue, BlueGreen, Green, YellowGreen}
            End Get
        End Property

        ''' <summary>
        ''' Auf Basis einer festen Farbpalette
        ''' </summary>
        Public Class Palette
            ''' <summary>
            ''' Reversed, so the walk starts at YellowGreen and moves on to Green, BlueGreen and so
            ''' on toward Yellow.
            ''' </summary>
            Private _colors As IEnumerator(Of String) = New List(Of String)(Color.Wheel.Reverse()).GetEnumerator
            Private _currentColor As String = ""

            Public Sub New()
                Reset()
            End Sub

            ''' <summary>
            ''' Leaves _currentColor as it is, so a following Next still derives its result from the
            ''' last color handed out.
            ''' </summary>
            Public Sub Reset()
                _colors.Reset()
                _colors.MoveNext()
            End Sub

            Public Function [Next]() As String
                If String.IsNullOrEmpty(_currentColor) Then
                    _currentColor = _colors.Current()
                Else
                    ' When the complement equals the current wheel color, the last result was
                    ' itself a complement, so the wheel advances. For example: YellowGreen, then
                    ' its complement, then the complement's complement, which is YellowGreen
                    ' again, so Green is returned.
                    Dim nextColor As String = Color.GetComplementaryFrom(_currentColor)
                    If nextColor = _colors.Current Then
                        If Not _colors.MoveNext() Then
                            ' Jetzt wieder von vorne beginnen..
                            Me.Reset()
                        End If
                        nextColor = _colors.Current
                    End If
                    _currentColor = nextColor
                End If
                Return _currentColor
            End Function

            Public Function NextLight() As String
                Return Color.LightenDarkenColor(Me.Next(), 30)
            End Function

            Public Function NextDark() As String
                Return Color.LightenDarkenColor(Me.Next(), -30)
            End Function
        End Class

        ''' <summary>
        ''' Komplement-Wert einer Farbe ermitteln
        ''' </summary>
        Shared Function GetComplementaryFrom(color As String) As String
            Dim safeColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromHtml(color)
            Dim rgb As Byte() = {safeColor.R, safeColor.G, safeColor.B}
            ' CInt lifts the sum out of Byte arithmetic, where 254 + 18 would overflow. Red
            ' #FE2712 (254, 39, 18) gives a modifier of 272 and the result #12E9FE. Results stay
            ' between min and max, so applying this twice returns the input.
            Dim modifier As Integer = CInt(rgb.Max()) + rgb.Min()
            Return System.Drawing.ColorTranslator.ToHtml(System.Drawing.Color.FromArgb(modifier - safeColor.R,
                                                                   modifier - safeColor.G,
                                                                   modifier - safeColor.B))
        End Function

        Shared Function LightenDarkenColor(color As String, amt As Int32) As String
            Dim colorValue As Int32 = Int32.Parse(color.TrimStart({"#"c}), NumberStyles.HexNumber)
            ' Expects #RRGGBB. Each channel moves by amt and is clamped to 0..255, so #FE2712 with
            ' 30 gives 255, 69, 48, i.e. #FF4530.
            Dim r As Int32 = Math.Max(0, Math.Min(255, (colorValue >> 16) + amt))
            Dim b As Int32 = Math.Max(0, Math.Min(255, (colorValue And &HFF) + amt))
            Dim g As Int32 = Math.Max(0, Math.Min(255, (colorValue >> 8 And &HFF) + amt))

            colorValue = (b Or (g << 8) Or (r << 16))
            Return System.Drawing.ColorTranslator.ToHtml(System.Drawing.Color.FromArgb(colorValue))
        End Function
    End Class

End Namespace
