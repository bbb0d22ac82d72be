' Maps the translation-function XML root onto a class that XmlSerializer reads and writes, holding
' either a CLR or a SQL implementation in the single Item field. CreateFromXML builds an instance
' from text. When validation is asked for, it uses a schema set built once in the shared
' constructor and then runs Validate for rules the schema does not express. The typed accessors
' all go through ImplementationType, so each read works out the implementation kind from Item
' again rather than storing it.
#Region " Imports "

Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

''' <summary>
''' Represents the TranslationFunctionSpec object.
''' </summary>
<DebuggerStepThrough(),
 GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
 SerializableAttribute(),
 DesignerCategoryAttribute("code"),
 XmlTypeAttribute(Namespace:="bb_dorvetec_translationfunction"),
 XmlRootAttribute(Namespace:="bb_dorvetec_translationfunction", IsNullable:=False)>
Public NotInheritable Class TranslationFunctionSpec
  Inherits CatalogBase

#Region " Shared variables "

  ''' <summary>
  ''' Built once per process by the shared constructor and reused by every validating CreateFromXML
  ''' call.
  ''' </summary>
  Private Shared ReadOnly _schemaSet As XmlSchemaSet

#End Region

#Region " Shared constructor "

  ''' <summary>
  ''' Runs before the class is first used, so _schemaSet is ready before CreateFromXML can read it.
  ''' </summary>
  Shared Sub New()
    _schemaSet = Common.CreateSchemaSet( _
      "TranslationFunctionSpec.xsd", _
      "CommonTypes.xsd", _
      "microsoft.wsdl.types.xsd")
  End Sub

#End Region

#Region " Public variables "

  ''' <remarks/>
  <XmlElement("CLRTranslationFunction", GetType(CLRCatalogImplementation)),
   XmlElement("SQLTranslationFunction", GetType(FNCatalogImplementation))>
  Public Item As Object

  ''' <remarks/>
  Public Parameters As TranslationFunctionParameterInfo

  ''' <remarks/>
  <XmlAttributeAttribute()>
  Public RecordType As String

  ''' <summary>
  ''' DefaultValue(False) matches the initializer, so XmlSerializer leaves the attribute out when it
  ''' is False, and a missing attribute leaves it False.
  ''' </summary>
  <XmlAttributeAttribute(),
   DefaultValue(False)>
  Public RequiresDecryption As Boolean = False

#End Region

#Region " Public methods "

  ''' <summary>
  ''' With bValidate False the XML is read without the schema set and Validate is skipped. With True
  ''' both apply, so a spec that passes the schema can still throw from Validate.
  ''' </summary>
  Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As TranslationFunctionSpec
    If Not bValidate Then
      Return Common.CreateFromXML(Of TranslationFunctionSpec)(xml)
    End If
    Dim spec As TranslationFunctionSpec = Common.CreateFromXML(Of TranslationFunctionSpec)(xml, _schemaSet)
    Validate(spec)
    Return spec
  End Function

  Public Shared Sub Validate(ByVal spec As TranslationFunctionSpec)
    ' Serializes FormMetaData back to XML and parses it with FormMetaData.CreateFromXML, so any
    ' error that parse raises surfaces here; the parsed result is discarded.
    If spec.Parameters IsNot Nothing AndAlso spec.Parameters.FormMetaData IsNot Nothing Then
      FormMetaData.CreateFromXML(Common.ObjectToXML(spec.Parameters.FormMetaData))
    End If

    ' Only SP-kind specs are checked: the trimmed FNName must occur as a case-sensitive substring
    ' of CreateFunctionSQL. For example, FNName " USR_FN " passes against "create function
    ' dbo.USR_FN(...)" but fails against "create function dbo.usr_fn(...)".
    If spec.ImplementationType = CatalogImplementationType.SP Then
      If Not spec.SQLImplementation.CreateFunctionSQL.Contains(Trim(spec.SQLImplementation.FNName)) Then
        Throw New Exception("The FNName attribute '" & spec.SQLImplementation.FNName & "' specified is not a part of the CreateFunctionSQL element.")
      End If
    End If
  End Sub

#End Region

#Region " Public properties "

  Public ReadOnly Property ImplementationType() As CatalogImplementationType
    Get
      ' Recomputed from Item on every read, so replacing Item changes the result of every accessor
      ' below.
      Return Common.GetCatalogImplementationType(Item)
    End Get
  End Property

  Public ReadOnly Property CLRImplementation() As CLRCatalogImplementation
    Get
      ' Returns Nothing for any other kind, so callers must test for Nothing or check
      ' ImplementationType first.
      If (ImplementationType = CatalogImplementationType.CLR) Then
        Return DirectCast(Item, CLRCatalogImplementation)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property SQLImplementation() As FNCatalogImplementation
    Get
      If (ImplementationType = CatalogImplementationType.SP) Then
        Return DirectCast(Item, FNCatalogImplementation)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property CreateFunctionSQL() As String
    Get
      ' Returns an empty string rather than Nothing when the spec is not SQL-backed, so callers
      ' can use the result without a null check.
      If (ImplementationType = CatalogImplementationType.SP AndAlso SQLImplementation IsNot Nothing) Then
        Return SQLImplementation.CreateFunctionSQL
      End If

      Return String.Empty
    End Get
  End Property

  Public ReadOnly Property DBFunctionName() As String
    Get
      If (ImplementationType = CatalogImplementationType.SP AndAlso SQLImplementation IsNot Nothing) Then
        Return SQLImplementation.FNName
      End If

      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' XmlIgnore keeps this derived override out of the serialized XML.
  ''' </summary>
  <XmlIgnore()>
  Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
    Get
      Return (ImplementationType = CatalogImplementationType.CLR)
    End Get
  End Property

#End Region

End Class
