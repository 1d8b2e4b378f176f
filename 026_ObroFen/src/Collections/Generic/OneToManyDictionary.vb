' Restricts a many-to-many dictionary so each value belongs to at most one key: adding a value
' already stored under any key is silently ignored, and the value-indexed default property returns
' that single key.
Option Strict On
Option Explicit On

Imports System

Namespace Collections.Generic

    Public Class OneToManyDictionary(Of TKey, TValue)
        Inherits ManyToManyDictionary(Of TKey, TValue)

#Region "Constructors"

        Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Methods"

        Public Overrides Sub Add(ByVal key As TKey, ByVal value As TValue)
            ' Holding the lock across both the check and the add stops another caller that takes
            ' the same lock from adding the value in between.
            SyncLock _syncObject
                If Not ContainsValue(value) Then
                    MyBase.Add(key, value)
                End If
            End SyncLock
        End Sub

#End Region

#Region "Properties"

        Default Public Overloads ReadOnly Property Key(ByVal item As TValue) As TKey
            Get
                SyncLock _syncObject
                    ' An absent value yields Nothing, the default of TKey, rather than an
                    ' exception.
                    If Not ContainsValue(item) Then Return Nothing
                    Return MyBase.FirstKey(item)
                End SyncLock
            End Get
        End Property

        Public Overrides ReadOnly Property Keys(ByVal item As TValue) As TKey()
            Get
                Return MyBase.Keys(item)
            End Get
        End Property

#End Region

    End Class


End Namespace
