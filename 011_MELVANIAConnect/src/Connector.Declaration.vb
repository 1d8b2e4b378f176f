Imports Lib04


' Create instances in your using clause to ensure the are disposed properly.
''' <summary>
''' The GUI implementation of the <see>Connect.IConnector</see> Interface
''' </summary>
Partial Public Class Connector
    Implements IDisposable, IConnector, System.ComponentModel.INotifyPropertyChanged


End Class
