' Defines a package catalog spec read from XML whose only own member is an AlterExistingPages
' element in the page-definition namespace. Its schema set therefore also loads
' PageDefinitionSpec.xsd. CreateFromXML takes one of two paths: without validation it uses the
' overload that takes no schema set, and with validation it passes the schema set and then
' requires a dependency list.
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Xml.Schema

<System.Serializable()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_package")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_package", IsNullable:=False)> _
Partial Public NotInheritable Class PackageSpec
    Inherits CatalogBase

    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_pagedefinition")> _
    Public AlterExistingPages As AlterExistingPagesDescriptor

#Region "Schema sets"

    Private Shared ReadOnly _schemaSet As XmlSchemaSet

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet(New String() {"PackageSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd", "PageDefinitionSpec.xsd"})
    End Sub

#End Region

#Region "Methods"

    Public Shared Function CreateFromXML(ByVal xml As String, ByVal validateSpec As Boolean) As PackageSpec
        ' The schema set is not passed on this path, and Validate is skipped.
        If (Not validateSpec) Then Return Common.CreateFromXML(Of PackageSpec)(xml)
        Dim spec As PackageSpec = Common.CreateFromXML(Of PackageSpec)(xml, _schemaSet)
        Validate(spec)
        Return spec
    End Function

    Public Shared Sub Validate(ByVal spec As PackageSpec)
        ' A spec with no DependencyList raises a plain Exception, so a validated load fails
        ' instead of returning it.
        If (spec.DependencyList Is Nothing) Then Throw New Exception("DependencyList is required in this context.")
    End Sub

#End Region

End Class
