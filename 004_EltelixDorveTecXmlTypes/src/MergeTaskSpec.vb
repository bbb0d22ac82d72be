' Defines a merge task catalog spec read from XML, which links a stored procedure implementation
' and a form definition to a record type and UI folders. The one-argument CreateFromXml forwards
' with validateSpec False. The two-argument form parses using the shared schema set and calls
' Validate only when asked. NamespaceStrings collects the XML namespace names used across these
' spec types as constants.
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Xml.Schema

<System.Serializable()> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mergetask")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_mergetask", IsNullable:=False)> _
Public Class MergeTaskSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Fields without serialization attributes become child elements named after the field.
    ''' </summary>
    Public SpImplementation As MergeTaskStoredProcedure
    Public MergeTaskFormDefinition As MergeTaskFormDefinition
    <System.Xml.Serialization.XmlAttributeAttribute()> Public RecordType As String
    <System.Xml.Serialization.XmlAttributeAttribute()> Public UIFolder As String
    ''' <summary>
    ''' Qualified form puts this attribute in the common types namespace, the same string as
    ''' NamespaceStrings.CommonTypes, while the other attributes stay unqualified.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String

#Region "Schema sets"

    Private Shared ReadOnly _schemaSet As XmlSchemaSet

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet(New String() {"MergeTaskSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})
    End Sub

#End Region

#Region "Factory methods"

    Public Shared Function CreateFromXml(ByVal xml As String) As MergeTaskSpec
        ' Parsing through this overload never calls Validate.
        Return MergeTaskSpec.CreateFromXml(xml, False)
    End Function

    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As MergeTaskSpec

        Dim spec As MergeTaskSpec = Common.CreateFromXML(Of MergeTaskSpec)(xml, _schemaSet)
        If validateSpec Then spec.Validate()
        Return spec

    End Function

#End Region

#Region "Validation"

#End Region

    Public Sub Validate()

    End Sub

End Class

''' <summary>
''' Const strings that callers read through the class name, such as when building or matching
''' namespaced XML.
''' </summary>
Public NotInheritable Class NamespaceStrings
    Public Const CommonTypes As String = "bb_dorvetec_commontypes"
    Public Const SearchList As String = "bb_dorvetec_searchlist"
    Public Const AddDataFormTemplate As String = "bb_dorvetec_adddataformtemplate"
    Public Const SmartQuery As String = "bb_dorvetec_smartquery"
    Public Const ViewDataFormTemplate As String = "bb_dorvetec_viewdataformtemplate"
    Public Const EditDataFormTemplate As String = "bb_dorvetec_editdataformtemplate"
    Public Const SimpleDataList As String = "bb_dorvetec_simpledatalist"

    ''' <summary>
    ''' A private constructor means no instances can be created. Only the constants are meant to be
    ''' used.
    ''' </summary>
    Private Sub New()
    End Sub

End Class
