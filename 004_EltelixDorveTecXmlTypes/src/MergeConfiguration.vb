' Defines a merge configuration read from XML: a list of merge tasks, each identified by a Guid
' and carrying named parameters. Each class builds its own shared schema set from the same three
' schema files and parses text through Common.CreateFromXML. MergeTask also has ToXML, so a single
' task can be parsed and written back on its own, apart from the whole configuration.
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Xml.Schema

<System.Serializable()> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mergeconfiguration")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
<System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_mergeconfiguration", IsNullable:=False)> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class MergeConfiguration
    ''' <summary>
    ''' Tasks are written as items inside a MergeTasks wrapper element, and Nothing entries are not
    ''' written as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public MergeTasks() As MergeTask

#Region "Schema sets"

    Private Shared ReadOnly _schemaSet As XmlSchemaSet

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet(New String() {"MergeConfiguration.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})
    End Sub

#End Region

    Public Shared Function CreateFromXml(ByVal xml As String) As MergeConfiguration

        Return Common.CreateFromXML(Of MergeConfiguration)(xml, _schemaSet)

    End Function
End Class

<System.Serializable()> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mergeconfiguration")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class MergeTask
    ''' <summary>
    ''' Each parameter is serialized as a "Parameter" element inside the Parameters wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Parameter", IsNullable:=False)> _
    Public Parameters() As MergeTaskParameter
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As System.Guid

#Region "Schema sets"

    ''' <summary>
    ''' Separate from MergeConfiguration's set even though it is built from the same files. Each
    ''' type's shared constructor runs on that type's first use.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet(New String() {"MergeConfiguration.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})
    End Sub

#End Region


    Public Shared Function CreateFromXml(ByVal xml As String) As MergeTask

        Return Common.CreateFromXML(Of MergeTask)(xml, _schemaSet)

    End Function

    ''' <summary>
    ''' Serialization is delegated to Common.ObjectToXML, which makes this the counterpart of
    ''' CreateFromXml.
    ''' </summary>
    Public Function ToXML() As String

        Return Common.ObjectToXML(Me)

    End Function

End Class
