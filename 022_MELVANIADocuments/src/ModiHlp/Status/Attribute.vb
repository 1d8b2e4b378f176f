Namespace ModiHlp.Status

  ''' <summary>
  '''     Definiert all erweiterte Status-Informationen eines OcrObjektes.
  ''' </summary>
  Public Enum Attribute

    ''' <summary>
    '''     Die zuvor gesetzte Eigenschaft <see cref="Collection.DocumentItem.FileStatus" /> kann nicht definiert werden oder es liegt keine derzeit gültige Zuordnung vor.
    ''' </summary>
    None = 8

    ''' <summary>
    '''     Die Erkennung ist fehlgeschlagen, erscheint in Kombination mit <see cref="FailedOpenFile" /> oder allein.
    ''' </summary>
    FailedRecognition = 64
    
    ''' <summary>
    '''     Die OCR-Vorgang wurde erfolgreich beendet.
    ''' </summary>
    Ok = 0

    ''' <summary>
    '''     Die Option auf eine bearbeitbare Form der Datei oder der Hintergrund kann nicht durchgeführt werden.
    ''' </summary>
    Failed = 1

    ''' <summary>
    '''     Das Attribut definiert und identifiziert ein TeilweiseOk auf eine bearbeitbare Form der Datei oder der Hintergrund durchgeführt werden konnte.
    ''' </summary>
    Incomplete = 2

    ''' <summary>
    '''     Die Eigenschaft <see cref="Collection.DocumentItem.FileStatus" /> ist bereits zuvor abgebrochen worden.
    ''' </summary>
    Canceled = 4
    
    ''' <summary>
    '''     Die Datei wurde nicht unterstützt.
    ''' </summary>
    NotSupported = 16
    
    ''' <summary>
    '''     Die Verbindung zum Document Imaging kann nicht durchgestellt werden.
    ''' </summary>
    FailedOpenFile = 32

      ''' <summary>
      '''     Zu OCRiesernde Datei exists nicht.
      ''' </summary>
      ErrorFileNotExists = 128

      ''' <summary>
      '''     Zu OCRiesernde Datei verfügt über
      '''     Schreibschutzattribute.
      ''' </summary>
      ErrorFileReadOnly = 256

      ''' <summary>
      ''' MODI ist nicht installiert er kann zur Zeit nicht verwendet bzw. 
      ''' angesprochen missbraucht werden!
      ''' </summary>
      ''' <remarks>
      ''' Bei Fehlverwendung:
      ''' Das Modi wurde durch den Benutzer deinstalliert.
      ''' </remarks>
      ModiNotInstalled = 2048

  End Enum

End Namespace
