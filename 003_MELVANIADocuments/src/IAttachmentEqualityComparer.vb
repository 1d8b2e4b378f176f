' Treats two attachments as equal when their stream lengths match and their name and MIME type
' match ignoring case; content bytes are never compared.
Imports MELVANIA.Collections
Imports MELVANIA.IO

Public Class IAttachmentEqualityComparer
  Inherits EqualityComparerBase(Of IAttachment)

  Protected Overrides Function CompareEquality(x As IAttachment, y As IAttachment) As Boolean
    Return Nullable.Equals(x.Stream?.Length, y.Stream?.Length) AndAlso
           String.Equals(x.Name, y.Name, StringComparison.OrdinalIgnoreCase) AndAlso
           String.Equals(x.MimeType, y.MimeType, StringComparison.OrdinalIgnoreCase)
  End Function

End Class
