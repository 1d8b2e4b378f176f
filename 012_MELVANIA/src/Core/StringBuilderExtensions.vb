Imports System
Imports System.Text

Namespace Core
''' <summary>
''' Represents compatibility extensions for <see cref="StringBuilder"/>.
''' </summary>
Public Module StringBuilderExtensions
   Public Const DefaultNewLinesCount As Int32 = 1

   ''' <summary>
   ''' Prepends the string representation of an object to this instance.
   ''' </summary>
   ''' <param name="builder">The <see cref="StringBuilder"/>.</param>  
   ''' <param name="value">The <see cref="String"/> to prepend.</param>
   ''' <returns>A reference to this instance after the append operation has completed.</returns>  
   <Runtime.CompilerServices.Extension()>
   Public Function PreAppendLine(builder As StringBuilder, value As String) As StringBuilder
      ' Forwards to MELVANIA.StringBuilderExtensions.PrependLine, so the behaviour is defined
      ' there.
      Return MELVANIA.StringBuilderExtensions.PrependLine(builder, value)
   End Function

   ''' <summary>
   ''' Prepends the string representation of <paramref name="newLinesCount"/> <see cref="Environment.NewLine"/>'s to this instance
   ''' and waits an object to prepend thereafter.
   ''' </summary>
   ''' <param name="builder">The <see cref="StringBuilder"/>.</param>  
   ''' <param name="value">The <see cref="String"/> to prepend.</param>
   ''' <param name="newLinesCount">The new lines count.</param>
   ''' <exception cref="ArgumentException">newLinesCount - NewLinesCount has to be greater than zero.</exception>
   ''' <returns>A reference to this instance after the append operation has completed.</returns>
   <Runtime.CompilerServices.Extension()>
   Public Function PreAppendLine(builder As StringBuilder, value As String, newLinesCount As Int32) As StringBuilder
      ' Forwards newLinesCount unchanged, so PrependLine does the checking and raising described
      ' above.
      Return MELVANIA.StringBuilderExtensions.PrependLine(builder, value, newLinesCount)
   End Function
End Module
End Namespace
