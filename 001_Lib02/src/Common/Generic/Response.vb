Namespace Common.Generic

  ''' <summary>
  ''' The result of a call: either Success (a value of T) or Failure (the exception that stopped it).
  ''' Both convert without a cast, so a function returns a value or an exception alike.
  ''' </summary>
  Public Class Response(Of T)

    Public ReadOnly Success As T
    Public ReadOnly Failure As Exception

    Public Sub New(success As T)
      Me.Success = success
    End Sub

    Public Sub New(failure As Exception)
      Me.Failure = failure
    End Sub

    ''' <summary>The value of a successful call (the same as Success).</summary>
    Public ReadOnly Property Value As T
      Get
        Return Success
      End Get
    End Property

    ''' <summary>Success, or defaultValue where the call failed.</summary>
    Public Function GetSuccess(Optional defaultValue As T = Nothing) As T
      Return If(Failure Is Nothing, Success, defaultValue)
    End Function

    Public Shared Widening Operator CType(value As T) As Response(Of T)
      Return New Response(Of T)(value)
    End Operator

    ''' <summary>The value of a successful call, Nothing (default) where it failed.</summary>
    Public Shared Narrowing Operator CType(value As Response(Of T)) As T
      Return If(value Is Nothing, Nothing, value.GetSuccess())
    End Operator

    Public Shared Widening Operator CType(value As Exception) As Response(Of T)
      Return New Response(Of T)(value)
    End Operator

  End Class

  ''' <summary>
  ''' A value that may be unset, also for reference types (HasValue tells whether it was given).
  ''' </summary>
  Public Structure Nullable(Of T)

    Private ReadOnly _hasValue As Boolean
    Private ReadOnly _value As T

    Public Sub New(value As T)
      _value = value
      _hasValue = True
    End Sub

    Public ReadOnly Property HasValue As Boolean
      Get
        Return _hasValue
      End Get
    End Property

    Public ReadOnly Property Value As T
      Get
        If Not _hasValue Then Throw New InvalidOperationException("Nullable object must have a value.")
        Return _value
      End Get
    End Property

    Public Shared Widening Operator CType(value As T) As Nullable(Of T)
      Return New Nullable(Of T)(value)
    End Operator

  End Structure

  ''' <summary>
  ''' An instance with an expiration date (now plus the given period, renewable).
  ''' </summary>
  Public Class Lifetime(Of T)

    Public ReadOnly Instance As T
    Private _expirationDate As DateTime

    Public Sub New(instance As T, lifetimePeriod As TimeSpan)
      Me.Instance = instance
      RenewExpirationDate(lifetimePeriod)
    End Sub

    ''' <summary>UTC date after which the instance is expired.</summary>
    Public ReadOnly Property ExpirationDate As DateTime
      Get
        Return _expirationDate
      End Get
    End Property

    Public Sub RenewExpirationDate(lifetimePeriod As TimeSpan)
      _expirationDate = DateTime.UtcNow.Add(lifetimePeriod)
    End Sub

  End Class

End Namespace
