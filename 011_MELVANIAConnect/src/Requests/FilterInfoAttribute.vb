Namespace Requests

  ''' <remarks>
  ''' Ursprï¿½nglich von ï¿½ber Connect herab deklariert, wurde FilterInfoAttribute im Rahmen des Neuaufsetzens des
  ''' VM-Layers von MELVANIA verlegt.
  ''' Die Klasse bleibt hier in Anwesenheit von Bestandscode um dessen Funktionalitï¿½t zu garantieren, ein Wechsel
  ''' je Bedarf zu FilterInfoBaseAttribute ist aber sicherlich empfehlenswert.
  ''' </remarks>
  <AttributeUsage(AttributeTargets.Method Or AttributeTargets.Property)>
  Public Class FilterInfoAttribute
    Inherits FilterInfoBaseAttribute

    ''' <summary>
    ''' With only a name, the base attribute uses that name as the description too.
    ''' </summary>
    Public Sub New(ByVal filterName As String)
      MyBase.New(filterName)
    End Sub

    Public Sub New(ByVal filterName As String, filterDescription As String)
      MyBase.New(filterName, filterDescription)
    End Sub

  End Class

End Namespace
