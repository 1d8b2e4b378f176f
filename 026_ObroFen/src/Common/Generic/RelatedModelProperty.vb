Imports ObroFen.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace Common.Generic

    Partial Public Class RelatedModelProperty(Of TProperty)
        Inherits ModelProperty(Of TProperty)
        Implements IRelatedPropertyRequestObserver(Of TProperty)

        ''' <summary>
        ''' Creates a new instance of the RelatedModelProperty class.
        ''' </summary>
        Public Sub New(callback As GetParentPropertyCallback, Optional parentProperty As ModelProperty(Of TProperty) = Nothing)
            ' Creates the property without a column.
            Me.New(callback, Nothing, parentProperty)
        End Sub

        ''' <summary>
        ''' Creates a new instance of the RelatedModelProperty class.
        ''' </summary>
        Public Sub New(callback As GetParentPropertyCallback, column As ModelColumn(Of TProperty), Optional parentProperty As ModelProperty(Of TProperty) = Nothing)
            MyBase.New(column)
            _callback = callback
            SetInnerProperty(parentProperty)
            If parentProperty IsNot Nothing Then
                ' The initial value is copied without raising an event.
                _current = parentProperty.Current
            End If
        End Sub

        Public Overrides Property Current As TProperty
            Get
                ' While linked, the value is read live from the parent. The stored value is used
                ' only without a parent.
                If _innerProperty IsNot Nothing Then
                    Return _innerProperty.Current
                End If
                Return MyBase.Current
            End Get
            Set(value As TProperty)
                Me.SuspendEvents()
                If _callback IsNot Nothing Then
                    ' The callback maps the assigned value to a parent property. If it returns
                    ' Nothing, the link, the stored value and the value passed in are all left
                    ' unchanged.
                    Dim parentProperty = _callback.Invoke(Me, value)
                    If parentProperty IsNot Nothing Then
                        SetInnerProperty(parentProperty)
                        ' The stored value comes from the parent, not from the assigned value.
                        MyBase.Current = parentProperty.Current
                    End If
                Else

                    ' here, we dont know and shouldnt care whether or not to set the MyBase.Current = value
                    ' since we dont know the parentProperty, it could refer to a value which was not a virtualcolumn,
                    ' so then the comparision would not represent whether the relatedmodelproperty.current has to be updated or not
                    ' by simply testing whether MyBase.Current = value, we dont know whether the value really was not updated, since the parentProperty might IGNORE the Current
                    ' this problem does not exists for innerproperty setter, since we dont request from the parent in this case -> we dont know anything about the parent in this case
                    If _innerProperty Is Nothing Then
                        MyBase.Current = value
                    End If
                End If
                Me.ResumeEvents()
            End Set
        End Property

        Public Overrides Sub Initialize(current As TProperty, original As TProperty)
            If _callback IsNot Nothing Then
                ' The parent is resolved again on each initialize. A Nothing result clears the
                ' link, and the given current value is kept.
                SetInnerProperty(_callback.Invoke(Me, current))
                If _innerProperty IsNot Nothing Then
                    current = _innerProperty.Current
                End If
            End If
            MyBase.Initialize(current, original)
        End Sub

        Public Overrides Sub Initialize(current As Object, original As Object)
            If _callback IsNot Nothing Then
                ' The conversion to TProperty fails at run time if the object cannot be converted.
                SetInnerProperty(_callback.Invoke(Me, CType(current, TProperty)))
                If _innerProperty IsNot Nothing Then
                    current = _innerProperty.Current
                End If
            End If
            MyBase.Initialize(current, original)
        End Sub

        Public Overrides ReadOnly Property InnerProperty As ModelProperty
            Get
                Return _innerProperty
            End Get
        End Property

        Private Sub SetInnerProperty(innerProperty As ModelProperty)
            If _innerProperty IsNot Nothing Then
                _innerProperty.RemoveObserver(Me)
            End If
            _innerProperty = innerProperty

            If innerProperty IsNot Nothing Then
                innerProperty.AddObserver(Me)
            End If
        End Sub

        Private Sub IModelPropertyBaseObserver_OnCurrentChanged(mp As ModelProperty, e As PropertyChangedEventArgs) Implements IModelPropertyBaseObserver.OnCurrentChanged
            Dim old = Me.Refreshing

            Me.SuspendEvents()
            ' The parent's change is forwarded under this property's name before the stored copy
            ' is synced.
            OnCurrentChanged(e.Copy(Me.Name, mp))
            Me.Refreshing = True
            MyBase.Current = _innerProperty.Current
            ' The previous Refreshing value is restored rather than False, so an enclosing refresh
            ' keeps its flag.
            Me.Refreshing = old
            Me.ResumeEvents()

        End Sub

        Private Sub IModelPropertyBaseObserver_OnDisposed(mp As ModelProperty) Implements IModelPropertyBaseObserver.OnDisposed
            Dispose()
        End Sub

        Private Sub IModelPropertyRequestObserver_OnRelatedPropertyRequest(mp As ModelProperty, e As ModelProperty(Of TProperty).RelatedModelPropertyRequestEventArgs) Implements IRelatedPropertyRequestObserver(Of TProperty).OnRelatedPropertyRequest
            ' Answers a request for related properties by adding itself to the result.
            e.Add(Me)
        End Sub

        Public Overrides Sub Refresh(current As TProperty, original As TProperty)
            If _callback IsNot Nothing Then
                SetInnerProperty(_callback.Invoke(Me, current))
                If _innerProperty IsNot Nothing Then
                    current = _innerProperty.Current
                End If
            End If
            MyBase.Refresh(current, original)
        End Sub

        Public Overrides Sub Refresh(current As Object, original As Object)
            If _callback IsNot Nothing Then
                SetInnerProperty(_callback.Invoke(Me, CType(current, TProperty)))
                If _innerProperty IsNot Nothing Then
                    current = _innerProperty.Current
                End If
            End If

            MyBase.Refresh(current, original)

        End Sub

        Public Overrides Sub Update(value As TProperty, mulId As String, version As DataRowVersion)
            ' The parent is resolved again only when the version includes the Current flag. For
            ' example, Default (1536) contains Current (512), but Original (256) alone keeps the
            ' existing link.
            If _callback IsNot Nothing AndAlso (version And DataRowVersion.Current) = DataRowVersion.Current Then
                SetInnerProperty(_callback.Invoke(Me, value))
                If _innerProperty IsNot Nothing Then
                    value = _innerProperty.Current
                End If
            End If
            ' Without a parent, Update stores nothing.
            If _innerProperty IsNot Nothing Then
                _innerProperty.Update(value, mulId, version)
            End If
        End Sub
    End Class

End Namespace
