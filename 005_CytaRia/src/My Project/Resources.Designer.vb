Namespace My.Resources

    ''' <summary>
    ''' The common messages (My Project\Common.resx).
    ''' </summary>
    Friend Module Common
        Private _resourceManager As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If _resourceManager Is Nothing Then
                    _resourceManager = New Global.System.Resources.ResourceManager("CytaRia.My.Resources.Common", GetType(Common).Assembly)
                End If
                Return _resourceManager
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        ''' <summary>
        ''' Der Eintrag '{0}'{1} ist in der Tabelle {2} nicht vorhanden.
        ''' </summary>
        Friend ReadOnly Property ErrFnId() As String
            Get
                Return ResourceManager.GetString("ErrFnId", Culture)
            End Get
        End Property

        ''' <summary>
        ''' Die Variable '{0}' vom Typ {1} ist nicht gesetzt.
        ''' </summary>
        Friend ReadOnly Property MessageNullReferenceException() As String
            Get
                Return ResourceManager.GetString("MessageNullReferenceException", Culture)
            End Get
        End Property
    End Module

    ''' <summary>
    ''' The messages of the case checks (My Project\Akte.resx).
    ''' </summary>
    Friend Module Akte
        Private _resourceManager As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If _resourceManager Is Nothing Then
                    _resourceManager = New Global.System.Resources.ResourceManager("CytaRia.My.Resources.Akte", GetType(Akte).Assembly)
                End If
                Return _resourceManager
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        ''' <summary>
        ''' Der Bearbeiter '{0}' ist für Akten nicht erlaubt.
        ''' </summary>
        Friend ReadOnly Property ErrEABASISBEAERL() As String
            Get
                Return ResourceManager.GetString("ErrEABASISBEAERL", Culture)
            End Get
        End Property

        ''' <summary>
        ''' Es ist kein Bearbeiter eingetragen.
        ''' </summary>
        Friend ReadOnly Property ErrFNAKTE_003() As String
            Get
                Return ResourceManager.GetString("ErrFNAKTE_003", Culture)
            End Get
        End Property
    End Module
End Namespace
