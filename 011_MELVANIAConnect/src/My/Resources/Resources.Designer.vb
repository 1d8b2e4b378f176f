Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MELVANIA.Connect.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die ConnectionDataArgumentNullExceptionMessage ähnelt.
        '''</summary>
        Friend ReadOnly Property ConnectionDataArgumentNullExceptionMessage() As String
            Get
                Return ResourceManager.GetString("ConnectionDataArgumentNullExceptionMessage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die No password provided ähnelt.
        '''</summary>
        Friend ReadOnly Property ConnectionDataArgumentNullExceptionPasswordDescription() As String
            Get
                Return ResourceManager.GetString("ConnectionDataArgumentNullExceptionPasswordDescription", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die No source provided ähnelt.
        '''</summary>
        Friend ReadOnly Property ConnectionDataArgumentNullExceptionSourceDescription() As String
            Get
                Return ResourceManager.GetString("ConnectionDataArgumentNullExceptionSourceDescription", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die No user provided ähnelt.
        '''</summary>
        Friend ReadOnly Property ConnectionDataArgumentNullExceptionUserDescription() As String
            Get
                Return ResourceManager.GetString("ConnectionDataArgumentNullExceptionUserDescription", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Fall ähnelt.
        '''</summary>
        Friend ReadOnly Property strCase() As String
            Get
                Return ResourceManager.GetString("strCase", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Dokument ähnelt.
        '''</summary>
        Friend ReadOnly Property strDocument() As String
            Get
                Return ResourceManager.GetString("strDocument", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die An exception occurred during import ähnelt.
        '''</summary>
        Friend ReadOnly Property strImportException() As String
            Get
                Return ResourceManager.GetString("strImportException", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die The choice was cancelled. ähnelt.
        '''</summary>
        Friend ReadOnly Property strNewItemTemplateChoiceCancelledExceptionMessage() As String
            Get
                Return ResourceManager.GetString("strNewItemTemplateChoiceCancelledExceptionMessage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die The choice data source is empty. ähnelt.
        '''</summary>
        Friend ReadOnly Property strNewItemTemplateChoiceExceptionEmptyChoiceDataSourceExceptionMessage() As String
            Get
                Return ResourceManager.GetString("strNewItemTemplateChoiceExceptionEmptyChoiceDataSourceExceptionMessage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die The provided choice was invalid. ähnelt.
        '''</summary>
        Friend ReadOnly Property strNewItemTemplateChoiceInvalidChoiceExceptionMessage() As String
            Get
                Return ResourceManager.GetString("strNewItemTemplateChoiceInvalidChoiceExceptionMessage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Person ähnelt.
        '''</summary>
        Friend ReadOnly Property strPerson() As String
            Get
                Return ResourceManager.GetString("strPerson", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Cannot read Response ähnelt.
        '''</summary>
        Friend ReadOnly Property strResponseExceptionMessage() As String
            Get
                Return ResourceManager.GetString("strResponseExceptionMessage", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die INVALID_CLIENT_VERSION ähnelt.
        '''</summary>
        Friend ReadOnly Property strReturnCodeOldClient() As String
            Get
                Return ResourceManager.GetString("strReturnCodeOldClient", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die INVALID_SERVER_VERSION ähnelt.
        '''</summary>
        Friend ReadOnly Property strReturnCodeOldServer() As String
            Get
                Return ResourceManager.GetString("strReturnCodeOldServer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die UNKNOWN RETURNCODE FROM SERVER ähnelt.
        '''</summary>
        Friend ReadOnly Property strReturnCodeUnknown() As String
            Get
                Return ResourceManager.GetString("strReturnCodeUnknown", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
