Namespace OmniPageHlp.Status

    ''' <summary>
    ''' File status of a Document item. ReturnHandler summarizes these, and Document.Modify only
    ''' overwrites None.
    ''' </summary>
    Public Enum [Attribute]
        ''' <summary>
        ''' checks if file exists and file readonly
        ''' </summary>
        None
        ''' <summary>
        ''' after successful recognition
        ''' </summary>
        Ok
        Canceled
        ''' <summary>
        ''' Set by Append when the file's extension is not in the supported list.
        ''' </summary>
        NotSupported
        ''' <summary>
        ''' checks if file exists
        ''' </summary>
        ErrorFileNotExists
        ''' <summary>
        ''' checks if file is readonly
        ''' </summary>
        ErrorFileReadOnly
        ''' <summary>
        ''' unable to guess most occured filestatus
        ''' </summary>
        Incomplete
    End Enum

End Namespace
