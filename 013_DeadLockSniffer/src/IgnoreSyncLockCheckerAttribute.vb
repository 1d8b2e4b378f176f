' Marks members whose locks SyncLockChecker leaves out of the lock-order check.
''' <summary>
''' A lock taken while a method, property, event or constructor with this attribute is on the
''' call stack is not recorded by SyncLockChecker, so it reports no lock-order inversion for it.
''' </summary>
<AttributeUsage(AttributeTargets.Method Or AttributeTargets.Property Or AttributeTargets.Event Or AttributeTargets.Constructor, AllowMultiple:=False, Inherited:=True)>
Public NotInheritable Class IgnoreSyncLockCheckerAttribute
    Inherits Attribute
End Class
