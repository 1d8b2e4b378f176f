' Builds random strings of letters and digits through a single private instance.
Namespace Common
Public Class RandomString
   Private Shared _rndStr As New RandomString()
   ''' <summary>
   ''' Starts from a hash of the current time. Interlocked.Increment then gives each call its own
   ''' seed, so back-to-back calls do not share a Random sequence.
   ''' </summary>
   Private Shared Seed As Integer = System.Math.Abs(DateTime.Now.ToString("yyyyMMddHHmmssf").GetHashCode)

   Private Sub New()

   End Sub

   Public Shared Function NewString(ByVal length As Integer) As String
      Return _rndStr.GetRandomString(length)
   End Function

   Private Function GetRandomString(ByVal length As Integer) As Object
      Dim random As New Random(Global.System.Threading.Interlocked.Increment(Seed))

      Const POOL As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz1234567890"
      Dim builder As New Text.StringBuilder()

      ' A length of zero or less returns an empty string.
      While length > 0
         ' Next returns a value below the pool length, so the index stays between 0 and 61, inside the pool.
         Dim strIdx As Integer = random.Next(POOL.Length)
         builder.Append(POOL.Chars(strIdx))
         length -= 1
      End While
      Return builder.ToString()
   End Function


End Class
End Namespace
