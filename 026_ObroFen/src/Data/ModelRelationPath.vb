' Finds how two row containers connect through their NestedInRelation parent links and returns the
' route as a doubly linked chain of ModelRelationPath nodes, each holding a container and the
' relation to its neighbours. GetRelationPath handles the simple cases itself: the same container,
' or a direct parent and child. Containers that share a Root go to Factory, which climbs from both
' ends toward the root on two walkers and joins the climbs at their lowest shared ancestor. When a
' route exists, the returned node holds the start container, so Next leads toward the end.
' Otherwise the shared empty path comes back, whose Success is False.
Imports System.Threading
Imports ObroFen.Threading

Namespace Data

    Partial Public Class ModelRelationPath

        ''' <summary>
        ''' Shared failure result: no container, so Success is False, and no neighbours.
        ''' </summary>
        Private Shared _empty As ModelRelationPath

        Shared Sub New()
            _empty = New ModelRelationPath(Nothing, Nothing, Nothing, False)
        End Sub

        Public Shared Function GetRelationPath(startContainer As ModelRowContainer, endContainer As ModelRowContainer) As ModelRelationPath

            Dim relation As ModelRelation = Nothing

            If startContainer Is endContainer Then
                Return New ModelRelationPath(startContainer, Nothing, Nothing, False)

            ElseIf DirectRelated(startContainer, endContainer, relation) Then
                ' One relation links the two containers. reverse = True places the start node in
                ' front of the end node, so start.Next is the end node and both sides carry the
                ' relation.
                Return New ModelRelationPath(startContainer, relation, New ModelRelationPath(endContainer, Nothing, Nothing, False), True)

            ElseIf startContainer.Root Is endContainer.Root Then
                ' Different containers under one Root can only meet at a common ancestor above
                ' them, which Factory searches for.
                Dim f As New Factory(startContainer, endContainer)
                Return f.Result

            Else
                ' Different roots leave no shared ancestor, so no route can exist.
                Return _empty
            End If

        End Function

        ''' <summary>
        ''' Checks one parent link in both directions, x as a child of y or y as a child of x, and
        ''' reports the linking relation through the ByRef argument. When neither holds, the
        ''' function falls through to its default False.
        ''' </summary>
        Private Shared Function DirectRelated(x As ModelRowContainer, y As ModelRowContainer, ByRef relation As ModelRelation) As Boolean

            relation = x.NestedInRelation
            If relation IsNot Nothing AndAlso relation.ParentContainer Is y Then
                Return True
            End If

            relation = y.NestedInRelation
            If relation IsNot Nothing AndAlso relation.ParentContainer Is x Then
                Return True
            End If

        End Function

        ''' <summary>
        ''' Links the new node to lastPath on both sides. With reverse the new node goes in front of
        ''' lastPath (new.Next = lastPath); otherwise it goes behind it (lastPath.Next = new). The
        ''' same relation is stored on both ends of the link, and a Nothing lastPath leaves a lone
        ''' node.
        ''' </summary>
        Private Sub New(currentContainer As ModelRowContainer, currentRelation As ModelRelation, lastPath As ModelRelationPath, reverse As Boolean)

            Me.CurrentContainer = currentContainer

            If lastPath IsNot Nothing Then

                If reverse Then

                    _next = lastPath
                    _nextRelation = currentRelation
                    lastPath._previous = Me
                    lastPath._previousRelation = currentRelation

                Else

                    _previous = lastPath
                    _previousRelation = currentRelation
                    lastPath._next = Me
                    lastPath._nextRelation = currentRelation

                End If

            End If

        End Sub

        Private _next As ModelRelationPath
        Private _nextRelation As ModelRelation
        Private _previous As ModelRelationPath
        Private _previousRelation As ModelRelation

        ''' <summary>
        ''' Follows Previous links recursively to the first node; Tail does the same over Next.
        ''' </summary>
        Public ReadOnly Property Head As ModelRelationPath
            Get
                If _previous Is Nothing Then
                    Return Me
                Else
                    Return _previous.Head
                End If
            End Get
        End Property

        Public ReadOnly Property [Next] As ModelRelationPath
            Get
                Return _next
            End Get
        End Property

        Public ReadOnly Property NextRelation As ModelRelation
            Get
                Return _nextRelation
            End Get
        End Property

        Public ReadOnly Property Previous As ModelRelationPath
            Get
                Return _previous
            End Get
        End Property

        Public ReadOnly Property PreviousRelation As ModelRelation
            Get
                Return _previousRelation
            End Get
        End Property

        ''' <summary>
        ''' False for the shared empty path, whose container is Nothing.
        ''' </summary>
        Public ReadOnly Property Success As Boolean
            Get
                Return Me.CurrentContainer IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property Tail As ModelRelationPath
            Get
                If _next Is Nothing Then
                    Return Me
                Else
                    Return _next.Tail
                End If
            End Get
        End Property

        ''' <summary>
        ''' Runs the whole search in its constructor. The start walker climbs from the start
        ''' container and appends nodes after it. The end walker climbs from the end container and
        ''' prepends nodes before it. Whichever reaches the other container first publishes its
        ''' chain in _result, which also stops the other walker.
        ''' </summary>
        Private Class Factory

            Public Sub New(startContainer As ModelRowContainer, endContainer As ModelRowContainer)

                ' Auto-reset event that the start walker sets when it finishes, so the lambda
                ' below can wait for it.
                _ewh = New EventWaitHandle(False, EventResetMode.AutoReset)

                ' Only the start walker signals (ewhSet True), because it is the one handed off to
                ' run separately; the end walker runs inline in the lambda.
                Dim bottomUpS As New BottomUp(Me, False, True, startContainer, endContainer)
                Dim bottomUpE As New BottomUp(Me, True, False, endContainer, startContainer)

                With New ObroFen.Threading.Parallel(2, True)

                    .ExecuteParallel(Sub(parallel As ObroFen.Threading.Parallel)

                                         ' The start walk is passed to parallel.ExecuteParallel,
                                         ' while the end walk runs directly in this lambda.
                                         parallel.ExecuteParallel(AddressOf bottomUpS.Find)

                                         bottomUpE.Find(parallel)

                                         ' The end walk finished without a result, so the start
                                         ' walk gets up to 5000 ms to finish or publish one.
                                         If _result Is Nothing Then
                                             _ewh.WaitOne(5000)
                                         End If

                                         ' Neither walk met the other container, so each holds a
                                         ' full climb: start → … → root, and root → … → end.
                                         If _result Is Nothing Then

                                             _result = bottomUpS.Result
                                             Dim m As ModelRelationPath = bottomUpE.Result
                                             ' c starts at the top of the start climb, and m at
                                             ' the top of the end climb.
                                             Dim c As ModelRelationPath = _result.Tail

                                             ' Different topmost containers mean different roots,
                                             ' which leaves no path.
                                             If c.CurrentContainer Is m.CurrentContainer Then
                                                 ' Steps down both climbs while they share a
                                                 ' container, leaving c and m at the first containers
                                                 ' that differ. Example: start A under B under R, end
                                                 ' E under D under R. First c = R and m = R match;
                                                 ' then c = B and m = D differ, and the loop stops.
                                                 While c.CurrentContainer Is m.CurrentContainer AndAlso Not m._next Is Nothing AndAlso Not c._previous Is Nothing
                                                     m = m._next
                                                     c = c._previous
                                                 End While
                                                 ' (m = c is matched and both are nothing elsewhere)
                                                 c._next = m._previous
                                                 ' With c._next already pointing at it, m._previous
                                                 ' (the lowest shared ancestor in the end climb, R in
                                                 ' the example) points back at c and takes over c's
                                                 ' relation, which gives A → B → R → D → E.
                                                 m._previous._previous = c
                                                 m._previous._previousRelation = c._nextRelation

                                             Else
                                                 _result = _empty

                                             End If

                                         End If

                                     End Sub)

                End With

                ' Disposes the event under the same lock the walkers take before calling Set. The
                ' field is cleared so a walker that finishes later skips Set instead of touching a
                ' disposed handle.
                SyncLock Me
                    _ewh.Dispose()
                    _ewh = Nothing
                End SyncLock

            End Sub

            ''' <summary>
            ''' _result is written by whichever walker reaches its target first, and both walkers
            ''' read it as a stop flag.
            ''' </summary>
            Private _ewh As EventWaitHandle
            Private _result As ModelRelationPath

            Partial Private Class BottomUp

                Public Sub New(owner As Factory, reverse As Boolean, ewhSet As Boolean, startContainer As ModelRowContainer, endContainer As ModelRowContainer)

                    _owner = owner
                    _ewhSet = ewhSet
                    _reverse = reverse
                    _startContainer = startContainer
                    _endContainer = endContainer

                End Sub

                ''' <summary>
                ''' Climbs from _startContainer through each NestedInRelation parent, adding one
                ''' node per step in the walker's direction. It stops when the end container is
                ''' reached, the root has been passed, or the other walker has published. For a
                ''' forward walker the first node stays the head; for a reverse walker the newest
                ''' node is the head, so Result is reassigned when the walk ends.
                ''' </summary>
                Public Sub Find(parallel As ObroFen.Threading.Parallel)

                    With Me

                        Try

                            Dim c As ModelRowContainer = ._startContainer
                            Dim r As New ModelRelationPath(c, Nothing, Nothing, ._reverse)

                            .Result = r

                            Do

                                ' _result is changing by ever other thread, so this is an interrupt function
                                If ._owner._result IsNot Nothing Then
                                    ' path found or no path possible
                                    Exit Sub

                                ElseIf c Is ._endContainer Then
                                    ' path found
                                    If ._reverse Then
                                        ' In reverse the newest node r is the head, and here it
                                        ' holds the start container, because the end walker's
                                        ' target is the start container.
                                        .Result = r
                                    End If
                                    ._owner._result = .Result
                                    Exit Sub

                                Else

                                    Dim relation As ModelRelation = c.NestedInRelation

                                    ' A container with no NestedInRelation is a root, so c becomes
                                    ' Nothing and the climb ends.
                                    c = If(relation Is Nothing, Nothing, relation.ParentContainer)

                                    If c Is Nothing Then
                                        ' no more path
                                        If ._reverse Then
                                            .Result = r
                                        End If
                                        Exit Sub

                                    Else
                                        r = New ModelRelationPath(c, relation, r, ._reverse)

                                    End If

                                End If

                            Loop

                        Finally
                            ' Runs on every exit, including exceptions and early stops, so the
                            ' waiting lambda is released without sitting out the full timeout.
                            If ._ewhSet Then
                                SyncLock ._owner
                                    If ._owner._ewh IsNot Nothing Then ._owner._ewh.Set()
                                End SyncLock
                            End If
                        End Try

                    End With

                End Sub

                Private ReadOnly _owner As Factory
                Private ReadOnly _reverse As Boolean
                Private _ewhSet As Boolean
                Public Result As ModelRelationPath

            End Class

            Public ReadOnly Property Result As ModelRelationPath
                Get
                    Return _result
                End Get
            End Property

        End Class

    End Class

End Namespace
