' XML-serializable specification of how a catalog's configuration data is exported, imported and
' filtered across parent and child tables. It loads with or without schema validation against a
' shared schema set. It also reports its implementation kind from the runtime type of the Item
' choice element, which feeds the HasCLRImplementation override.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel

<Serializable(), _
 XmlType(Namespace:="bb_dorvetec_configurationdata"), _
 DesignerCategory("code"), _
 System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038"), _
 XmlRoot(Namespace:="bb_dorvetec_configurationdata", IsNullable:=False), _
 DebuggerStepThrough()> _
Public NotInheritable Class ConfigurationDataSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Built once per type and shared by every validating load.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet( _
       "ConfigurationDataSpec.xsd", _
       "CommonTypes.xsd", _
       "microsoft.wsdl.types.xsd")

    ''' <summary>
    ''' The element name picks the runtime type, so ImplementationType can tell the two choices
    ''' apart by type alone.
    ''' </summary>
    <XmlElement("TableValuedFunctionImplementation", GetType(TableValuedFunctionImplementationType)), XmlElement("CLRExportImplementation", GetType(CLRExportImplementationType))> _
        Public Item As Object

    Public CLRImportImplementation As CLRCustomImportComponentType

   ''' <summary>
   ''' Both choice elements share one type, so Item1ElementName records which one was read, and it
   ''' must be set correctly before serializing.
   ''' </summary>
   <XmlElement("ChildTablesToInclude", GetType(ChildTableListType)), XmlElement("ChildTablesToExclude", GetType(ChildTableListType)), XmlChoiceIdentifier("Item1ElementName")> _
    Public Item1 As ChildTableListType

   <XmlIgnore()> _
    Public Item1ElementName As Item1ChoiceType

    <XmlArrayItem("ColumnToExclude", IsNullable:=False)> _
   Public ColumnsToExclude As ColumnToExcludeType()

   <XmlAttribute()> _
    Public ParentTableName As String

    <XmlAttribute(), DefaultValue("ID")> _
    Public PrimaryKeyColumnName As String = "ID"

   <XmlAttribute(), DefaultValue(true)> _
    Public IncludeChildTables As Boolean = True

    <XmlAttribute()> _
    Public DisplayName As String

    <XmlAttribute("Description")> _
    Public Description1 As String

    <XmlAttribute()> _
    Public ConfigurationDataFolder As String

    ''' <summary>
    ''' Without validation, the XML is only deserialized. With validation, the schema check runs
    ''' first, then Validate.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal validateSpec As Boolean) As ConfigurationDataSpec
        If Not validateSpec Then
            Return Common.CreateFromXML(Of ConfigurationDataSpec)(xml)
        End If
        Dim spec As ConfigurationDataSpec = Common.CreateFromXML(Of ConfigurationDataSpec)(xml, _schemaSet)
        Validate(spec)
        Return spec
    End Function

    Public Shared Sub Validate(ByVal configurationDataSpec As ConfigurationDataSpec)

    End Sub

    Public ReadOnly Property ImplementationType() As CatalogImplementationType
        Get
            ' Anything other than the CLR export type yields SP, including Nothing when neither
            ' element is present.
            If TypeOf Me.Item Is CLRExportImplementationType Then
                Return CatalogImplementationType.CLR
            Else
                Return CatalogImplementationType.SP
            End If
        End Get
    End Property

    <XmlIgnore()> _
    Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
        Get
            Return (Me.ImplementationType = CatalogImplementationType.CLR)
        End Get
    End Property

End Class
