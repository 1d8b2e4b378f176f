' Polls a condition every 10 ms until it returns True or a time limit passes; ShortTime, MidTime
' and LongTime fix the limit at 10, 60 and 300 seconds.
Option Strict On
Option Infer Off
Option Explicit On

Imports System.Threading

Namespace Threading
  Public Class Wait

    Public Shared Sub ShortTime(func As Func(Of Boolean))
      Until(10, func)
    End Sub

    Public Shared Sub MidTime(func As Func(Of Boolean))
      Until(60, func)
    End Sub

    Public Shared Sub LongTime(func As Func(Of Boolean))
      Until(300, func)
    End Sub

    Public Shared Sub Until(ByVal sec As Integer, func As Func(Of Boolean))
      Dim _now_ As DateTime = DateTime.Now
      ' The time is checked before func, so a limit of zero or less returns without calling it,
      ' and the caller is not told which of the two ended the wait.
      While _now_.AddSeconds(sec) > DateTime.Now AndAlso Not func.Invoke()
        Thread.Sleep(10)
      End While
    End Sub

  End Class
End Namespace
