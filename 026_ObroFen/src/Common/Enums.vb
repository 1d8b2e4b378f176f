' HideModuleName keeps the Enums module out of IntelliSense, while VB already lets its members be
' used unqualified; Flags types give each member its own bit.
Namespace Common
  <HideModuleName>
  Public Module Enums

    Public Enum enumCreatedByMode
      custom = 0
      system
    End Enum

    ''' <summary>
    ''' Each action is a separate bit, so a combined value such as itemAdd Or itemChange is 3.
    ''' </summary>
    <Flags>
    Public Enum enumCollectionChangedAction
      itemAdd = 1
      itemChange = 2
      itemDelete = 4
      itemDeleteFailure = 8
      reset = 16
    End Enum

    Public Enum enumCardinality
      zero = 0
      one = 1
      multi = 2
    End Enum

    Public Enum enumOrderMode
      preOrder = 0
      postOrder = 1
      traverse = 2
    End Enum

    <Flags>
    Public Enum enumTryRemoveResult As Byte
      unknown = 0
      removed = 1
      valueIsValid = 2
    End Enum

    <Flags>
    Public Enum enumContentType
      none = 0
      data = 1
      metadata = 2
      ''' <summary>
      ''' unrestricted sets every bit below &amp;H1000000, so it already contains data and metadata;
      ''' the two 64-bit flags lie above it and are added with Or.
      ''' </summary>
      [unrestricted] = &HFFFFFF
      [is64BitOS] = &H1000000
      [is64BitProcess] = &H2000000
    End Enum

    Public Enum enumBindingPartSourceType
      binding = 0
      pathWalk = 1
      source = 2
      ''' <summary>
      ''' The first part of a path, read from the data context.
      ''' </summary>
      data = 3
    End Enum

    Friend Enum enumClearStorageReason
      disposing = 0
      removeRow = 1
    End Enum

    Public Enum enumDBNullSupport
      none = 0
      asNothing = 1
      asNaN = 2
    End Enum

    Public Enum enumGetDataStatus
      none = 0
      pending = 1
      available = 2
    End Enum

    Public Enum enumRowFilterVersion
      original = 0
      optimized = 1
      ' The names PO7DataClassLibrary's views set their RowFilter under; a filter set under any
      ' version reads back under original.
      Version_1 = 2
      Extended = 3
      Current = 4
    End Enum

    Public Enum enumTriState
      [False] = 0
      [True] = 1
      undefined = -1
    End Enum

    Public Enum enumTrieLinkedToScope
      ''' <summary>
      ''' &amp;H80000000 is a negative Integer literal; full also sets bit 30, so full And
      ''' childrenOnly equals childrenOnly.
      ''' </summary>
      childrenOnly = &H80000000
      full = &HC0000000
    End Enum

  End Module
End Namespace
