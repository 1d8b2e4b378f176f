#Region " Imports"
Imports System.ComponentModel
Imports System.Reflection
Imports System.Collections.ObjectModel
Imports Lib04.Collections
Imports Lib04.Collections.Generic
Imports Lib04.ComponentModel
Imports Lib04.Interfaces
Imports Lib04.Common
Imports System.Runtime.CompilerServices
Imports Lib04.Common.TypeCast
#End Region ' Imports

Namespace Convert


  ''' <summary>
  ''' Basisklasse für die Konvertierung zwischen Datenbanktyp und
  ''' verwendetem Visual Basic dem generisch typisierten Typ
  ''' </summary>
  ''' <remarks></remarks>
  <TypeConverter(GetType(ConvertBaseConverter))> _
  Public MustInherit Class ConvertBase(Of TDataBaseType, TVisualBasicType)

    Implements IConvert
    ' -----------------------------------------------------------------------
    Shared Sub New()
      ' Every constructed generic type has its own shared list and runs this constructor. The
      ' assembly is therefore scanned once for each type-argument pair in use, and ConvertTypes
      ' shows the list of that pair.
      _convertTypes = New List(Of ConvertClassAttribute)
      ' Only the assembly holding DynamicProperty is scanned here. Converters in other assemblies
      ' are listed only after ExploreAssembly is called for them.
      ExploreAssembly(GetType(DynamicProperty).Assembly)
    End Sub


    ''' <summary>
    ''' Sucht alle Custumattribute vom Typ <see cref="ConvertClassAttribute"/>. Füllt statische Liste dementsprechend.
    ''' </summary>
    ''' <param name="assembly"></param>
    ''' <remarks></remarks>
    Public Shared Sub ExploreAssembly(assembly As Assembly)
      ' GetTypes throws ReflectionTypeLoadException if any type in the assembly fails to load.
      Dim types() As System.Type = assembly.GetTypes
      For Each type As System.Type In types
        Dim attributes() As Attribute =
          DirectCast(Lib04.Common.TypeCast.TypeCast.AType(type.GetCustomAttributes(False), GetType(Attribute)), Attribute())

        ' There is no duplicate check, so exploring the same assembly twice lists each converter
        ' twice.
        For Each classAttribute As Attribute In attributes
          If TypeOf (classAttribute) Is ConvertClassAttribute Then
            With DirectCast(classAttribute, ConvertClassAttribute)
              ' Records the class carrying the attribute, so that a registered name leads back to
              ' its converter type.
              .AssignedType = type
              _convertTypes.Add(DirectCast(classAttribute, ConvertClassAttribute))
            End With
          End If
        Next classAttribute
      Next type
    End Sub

    ''' <summary>
    ''' Liste der verfügbaren konverter-Klassen
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared _convertTypes As List(Of ConvertClassAttribute)

    ' =======================================================================
    Protected _insteadOfDbNull As TVisualBasicType
    Protected _dynamicProperties As New DynamicPropertyList

    ''' <summary>
    ''' Initialisiert die Basisklasse
    ''' </summary>
    ''' <param name="insteadOfDbNull"></param>
    ''' <param name="dynamicProperties"></param>
    ''' <remarks></remarks>
    Protected Sub New(insteadOfDbNull As TVisualBasicType, _
                      ParamArray dynamicProperties() As DynamicProperty)
      ' -------------------------------------------------------------------------
      Me._insteadOfDbNull = insteadOfDbNull
      ' Converters without settings pass nothing, which leaves the list empty.
      If dynamicProperties IsNot Nothing AndAlso dynamicProperties.Length > 0 Then
        Me._dynamicProperties.AddRange(dynamicProperties)
      End If
    End Sub

    ''' <summary>
    ''' Methode muss von abgeleiteten Klassen überschrieben werden
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public MustOverride Function ConvertFrom(value As TDataBaseType) As TVisualBasicType

    Private Function ConvertFromObject(value As Object) As Object Implements IConvert.ConvertFrom
      ' DBNull is replaced by the converter's substitute before the typed conversion.
      value = NVL(value)
      Try
        ' The Object is converted implicitly to TDataBaseType. If that conversion or the converter
        ' throws, the input is returned unchanged, still in its database form.
        Return ConvertFrom(value)
      Catch ex As Exception
        Return value
      End Try
    End Function

    ''' <summary>
    ''' Methode muss von abgeleiteten Klassen überschrieben werden
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="currentValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public MustOverride Function ConvertTo(value As TVisualBasicType, _
                                           currentValue As TDataBaseType) As TDataBaseType

    Private Function ConvertToObject(value As Object,
                                     currentValue As Object) As Object Implements IConvert.ConvertTo
      ' A DBNull current value becomes the substitute, just as in ConvertFromObject.
      currentValue = NVL(currentValue)
      If value Is DBNull.Value Then
        ' When both types are the same, the substitute is used. Otherwise Boolean gets False,
        ' other primitives get 0, and everything else gets Nothing, which for a structure such as
        ' DateTime is its default value.
        If GetType(TDataBaseType) Is GetType(TVisualBasicType) Then
          value = _insteadOfDbNull
        ElseIf GetType(TVisualBasicType) Is GetType(Boolean) Then
          value = False
        ElseIf GetType(TVisualBasicType).IsPrimitive Then
          value = 0
        Else
          value = Nothing
        End If
      End If

      Try
        ' On failure the exception is passed on to the caller, so the failed edit is reported.
        Return ConvertTo(value, currentValue)
      Catch ex As Exception
        Throw
      End Try
    End Function


    ''' <summary>
    ''' Prüft, ob ein Wert ungleich DbNull ist, 
    ''' auch wenn InsteadOfDbNullSupported False zurückgibt
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Kann von abgeleiteten Klassen überschrieben werden
    ''' </remarks>
    Protected Overridable Function NVL(value As Object) As Object
      ' -------------------------------------------------------------------------
      Return IIf(value Is DBNull.Value, _insteadOfDbNull, value)
    End Function
    ''' <summary>
    ''' Liefert zu einem Schlüssel bzw. Name einer globalen Eigenschaft die benötigten Daten
    ''' </summary>
    ''' <param name="key"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property DynamicProperty(key As String) As DynamicProperty
      Get
        ' -----------------------------------------------------------------------
        If _dynamicProperties.ContainsKey(key) Then
          ' An unknown key gives Nothing here instead of an exception.
          Return _dynamicProperties(key)
        Else
          Return Nothing
        End If

      End Get
    End Property

    ''' <summary>
    ''' Only the list is read-only; the DynamicProperty objects inside it can still be changed.
    ''' </summary>
    Public ReadOnly Property DynamicProperties As ReadOnlyCollection(Of DynamicProperty) Implements IConvert.DynamicProperties
      Get
        ' -----------------------------------------------------------------------
        Return Me._dynamicProperties.AsReadOnly()
      End Get
    End Property

    ' ---------------------------------------------------------------------
    Public ReadOnly Property InsteadOfDbNull As Object Implements IConvert.InsteadOfDbNull
      Get
        ' -------------------------------------------------------------------
        Return _insteadOfDbNull
      End Get
    End Property

    ''' <summary>
    ''' Returns the runtime converter class, not ConvertBase.
    ''' </summary>
    Private Function GetTypeOfConvertObject() As Type Implements IConvert.GetType
      Return Me.GetType()
    End Function

    ''' <summary>
    ''' Overridden to True by the XML node converters and FlagsConvert.
    ''' </summary>
    Public Overridable Function FieldInfoInsertSupported() As Boolean Implements IConvert.FieldInfoInsertSupported
      ' -------------------------------------------------------------------
      Return False
    End Function

    ''' <summary>
    ''' Liefert den Typen, mit dem die Datenbank arbeitet
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Browsable(False)>
    Public ReadOnly Property DataBaseType As Type Implements IConvert.DataBaseType
      Get
        ' -------------------------------------------------------------------
        Return GetType(TDataBaseType)
      End Get
    End Property

    ''' <summary>
    ''' Liefert den Typen, der bei der Konvertierung verwendet wird
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Browsable(False)>
    Public ReadOnly Property ResultType As Type Implements IConvert.ResultType
      Get
        ' -------------------------------------------------------------------
        Return GetType(TVisualBasicType)
      End Get
    End Property

    ''' <summary>
    ''' Definiert, ob ein <see cref="Mapping"/>-Objekt beim <see cref="IRecordset.Write(IRecord)"/>
    ''' alleine agieren kann, oder ob das <see cref="Mapping"/>-Objekt den Wert aus
    ''' <see cref="Mapping.SourcePropertyInfo"/> benötigt
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Browsable(False)>
    Public Overridable ReadOnly Property WriteDataHandled As Boolean Implements IConvert.WriteDataHandled
      Get
        ' -------------------------------------------------------------------
        Return False
      End Get
    End Property

    ''' <summary>
    ''' Holds only the list of this constructed generic type.
    ''' </summary>
    Public Shared ReadOnly Property ConvertTypes As ReadOnlyCollection(Of ConvertClassAttribute)
      Get
        ' -----------------------------------------------------------------------
        Return _convertTypes.AsReadOnly
      End Get
    End Property

    Public MustOverride Function InsteadOfDbNullSupported() As Boolean Implements IConvert.InsteadOfDbNullSupported

    ''' <summary>
    ''' Builds the design-time property list. The field is looked up with IgnoreCase because its
    ''' declared name is "_insteadOfDbNull".
    ''' </summary>
    Protected Overridable Sub AddProperties(pdc As PropertyDescriptorCollection)
      ' ----------------------------------------------------------------------
      If InsteadOfDbNullSupported() Then
        ' InsteadOfDbNull ist immer Hilfparameter und sollte deshalb
        ' Der Verwendung ColumnInfo sowieso verboten sein
        pdc.Add(New PropertyDescriptorProxy(New FieldInfoDescriptor(Me.GetType().GetField("_insteadOfDBNull",
                                                           BindingFlags.Instance Or BindingFlags.NonPublic Or
                                                           BindingFlags.GetField Or BindingFlags.SetField Or BindingFlags.IgnoreCase),
                                          "InsteadOfDBNull", True)))
      End If

      For Each dp As DynamicProperty In Me.DynamicProperties
        ' Unnamed settings are skipped. A descriptor with the same name, compared without case, is
        ' kept and not added twice.
        If dp.PropertyName <> "" AndAlso pdc.Find(dp.PropertyName, True) Is Nothing Then
          pdc.Add(New PropertyDescriptorProxy(New PropertyInfoDescriptor(GetType(DynamicProperty).GetProperty("PropertyValue",
                                                                                                              BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or
                                                                                                              BindingFlags.GetProperty Or BindingFlags.SetProperty),
                                                                         dp.PropertyName, dp.PropertyType, GetType(IConvert), dp, True)))
        End If
      Next dp
    End Sub

    ''' <summary>
    ''' Forwards the interface call so that subclass overrides of AddProperties take effect.
    ''' </summary>
    Private Sub AddProperties_Exp(pdc As PropertyDescriptorCollection) Implements IConvert.AddProperties
      ' ----------------------------------------------------------------------
      AddProperties(pdc)
    End Sub
  End Class


  ''' <summary>
  ''' Kennzeichnet eine Konvertierklasse mit einem Namen
  ''' </summary>
  ''' <remarks></remarks>
  <AttributeUsage(AttributeTargets.Class)>
  Public Class ConvertClassAttribute
    Inherits Attribute

    Sub New(name As String)
      ' -----------------------------------------------------------------------
      _name = name
    End Sub

    Private _name As String

    Public ReadOnly Property Name As String
      Get
        ' -----------------------------------------------------------------------
        Return _name
      End Get
    End Property

    ''' <summary>
    ''' Lets lists and editors show the registered name.
    ''' </summary>
    Public Overrides Function ToString() As String
      ' -----------------------------------------------------------------------
      Return _name
    End Function

    Private _assignedType As Type

    Public Property AssignedType As Type
      Get
        ' -----------------------------------------------------------------------
        Return _assignedType
      End Get
      Set(value As Type)
        ' Set by ExploreAssembly for each attribute it finds.
        _assignedType = value
      End Set
    End Property
  End Class

End Namespace
