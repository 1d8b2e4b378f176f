Imports System.Threading

' ObroFen.PO7Utility.RunOnThreadPool, which AdminCollection.GetOrCreateAdmin calls (only the member
' called here).
Namespace Global.ObroFen.PO7Utility

    Friend Module PO7Utility
        ''' <summary>Runs action on a thread-pool thread and returns at once.</summary>
        Friend Sub RunOnThreadPool(ByVal action As Action)
            ThreadPool.QueueUserWorkItem(Sub(state) action())
        End Sub
    End Module

End Namespace
