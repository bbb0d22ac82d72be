' XML-serializable shape of custom UI model metadata, with the resource file, form metadata,
' update source and header and help attributes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

<Serializable(), _
 DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038"), _
 XmlRoot(Namespace:="bb_dorvetec_customuimodelmetadata", IsNullable:=False), _
 XmlType(Namespace:="bb_dorvetec_customuimodelmetadata"), _
 DesignerCategory("code")> _
Partial Public NotInheritable Class CustomUIModelMetadata
    Inherits CatalogBase

    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' This element lives in the common-types namespace, not in the document's own namespace.
    ''' </summary>
    <XmlElement(Namespace:="bb_dorvetec_commontypes")>
   Public FormMetaData As FormMetaData

    Public LastUpdatedSource As DataLastUpdatedSource

    ''' <summary>
    ''' Empty-string defaults mean these attributes are omitted when blank and read back as ""
    ''' rather than Nothing.
    ''' </summary>
    <DefaultValue("")>
    <XmlAttribute()>
    Public HelpKey As String = ""

    <XmlAttribute()>
    <DefaultValue("")>
    Public FormHeader As String = ""

    <DefaultValue("")>
    <XmlAttribute()>
    Public FormHeaderResourceKey As String = ""

    <XmlAttribute()>
    <DefaultValue(False)>
    Public ViewOnly As Boolean = False

End Class 
