' Models a report definition serialized with XmlSerializer. CreateFromXML either just deserializes
' or, when validation is requested, parses against the shared schema set and then calls Validate.
' Validate enforces one rule: a NameResourceKey needs a ResourceFile. UIName and HasNameUIOverride
' both treat a NameUIOverride that is Nothing or empty as absent. The constructor sets each
' DefaultValue-backed attribute to its declared default.
Option Explicit On
Option Strict On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_report"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_report", IsNullable:=false)>  _
Partial Public NotInheritable Class ReportSpec
    Inherits Eltelix.DorveTec.XmlTypes.CatalogBase
    
    ''' <summary>
    ''' Shared by every validated parse. The shared constructor fills it before any shared member
    ''' runs.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet
    
    Public ResourceFile As Eltelix.DorveTec.XmlTypes.ComponentIdentifier
    
    Public RDLFileName As String
    
    Public Folder As String
    
    Public LinkedReport As LinkedReportDescriptor
    
    ''' <summary>
    ''' Serialized as a wrapper element with one child per entry. With IsNullable False, Nothing
    ''' entries are not written as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public DataRetrieval() As Eltelix.DorveTec.XmlTypes.CreateSQL
    
    Public IDSetFilterParameter As Eltelix.DorveTec.XmlTypes.IDSetFilter
    
    Public HelpKey As String
    
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
    Public FormMetaData As Eltelix.DorveTec.XmlTypes.FormMetaData
    
    Public DataSource As ReportSpecDataSourceDescriptor
    
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
    Public AlterExistingPages As Eltelix.DorveTec.XmlTypes.AlterExistingPagesDescriptor
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public NameUIOverride As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public NameResourceKey As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public MartKey As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public HideFromReportExplorer As Boolean
    
    Shared Sub New()
        _schemaSet = CreateSchemaSet("ReportSpec.xsd", "CommonTypes.xsd", "PageDefinitionSpec.xsd", "microsoft.wsdl.types.xsd")
    End Sub
    
    ''' <summary>
    ''' Without validation the plain overload is used. With it, the schema set is applied first and
    ''' Validate then runs on the result, throwing on the first broken rule.
    ''' </summary>
    Public Shared Overloads Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As ReportSpec
        If Not bValidate Then
            Return Common.CreateFromXML(Of ReportSpec)(xml)
        End If

        Dim spec As ReportSpec = Common.CreateFromXML(Of ReportSpec)(xml, _schemaSet)
        Validate(spec)
        Return spec
    End Function

    Public Shared Sub Validate(ByVal reportSpec As ReportSpec)
        ' For example, a NameResourceKey of 'ReportName' with no ResourceFile element throws. An
        ' empty or missing key passes even without a ResourceFile.
        If reportSpec.ResourceFile Is Nothing AndAlso Not String.IsNullOrEmpty(reportSpec.NameResourceKey) Then
            Throw New Exception("A resourcekey has been specified but the ResourceFile element has not been defined for this report spec.")
        End If
    End Sub

    Public ReadOnly Property IsLinkedReport() As Boolean
        Get
            ' True whenever a LinkedReport element was present; nothing else about the descriptor
            ' is checked.
            Return Not Me.LinkedReport Is Nothing
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
        Get
            Return Not String.IsNullOrEmpty(NameUIOverride)
        End Get
    End Property
    
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overrides ReadOnly Property UIName() As String
        Get
            ' Nothing and empty both fall back to the inherited Name.
            If String.IsNullOrEmpty(NameUIOverride) Then
                Return Me.Name
            End If
            Return NameUIOverride
        End Get
    End Property
    
    ''' <summary>
    ''' Mirrors the DefaultValue attributes, so attributes omitted from the XML keep these values.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.NameUIOverride = ""
        Me.NameResourceKey = ""
        Me.MartKey = ""
        Me.HideFromReportExplorer = false
    End Sub
End Class
