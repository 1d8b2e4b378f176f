Namespace Common.SystemHelper

    ''' <summary>
    ''' The type of "no value": a type argument where a generic type needs one but holds nothing
    ''' (LifetimeInfo(Of Void, T)), or the result of a call made only for its effect.
    ''' </summary>
    <Serializable>
    Public Structure Void
    End Structure

    ''' <summary>
    ''' Helpers on objects (imported by callers of this namespace).
    ''' </summary>
    Public Module ObjectHelper
    End Module

    ''' <summary>
    ''' Helpers on collections (imported by callers of this namespace).
    ''' </summary>
    Public Module CollectionHelper
    End Module

End Namespace
