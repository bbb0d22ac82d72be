Option Strict On

Imports System.ComponentModel

''' <summary>
''' Task wizard definition read from the bb_dorvetec_taskwizard namespace. Beyond the schema, only
''' the resource key rule is checked.
''' </summary>
<System.Serializable(), _
System.Diagnostics.DebuggerStepThrough(), _
System.ComponentModel.DesignerCategory("code"), _
System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_taskwizard"), _
System.Xml.Serialization.XmlRoot(Namespace:="bb_dorvetec_taskwizard", IsNullable:=False), _
System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public NotInheritable Class TaskWizardSpec
    Inherits CatalogBase

#Region " Members "

    ''' <summary>
    ''' Compiled once for the type and shared by every validating load.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = _
        Common.CreateSchemaSet("TaskWizardSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")

#Region " Public Members "

    ''' <summary>
    ''' The resource file associated with the task wizard.
    ''' </summary>
    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' The resourcekey corresponding to the name of this task wizard. 
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue("")> _
    Public NameResourceKey As String = ""

    ''' <summary>
    ''' The resourcekey corresponding to the description of this task wizard.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue("")> _
    Public DescriptionResourceKey As String = ""

#End Region

#End Region

#Region " Public Methods and Shared "

    ''' <summary>
    ''' With validateSpec False the XML is only deserialized, so the schema and the resource key
    ''' rule are skipped.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal validateSpec As Boolean) As TaskWizardSpec
        If Not validateSpec Then
            Return Common.CreateFromXML(Of TaskWizardSpec)(xml)
        End If

        Dim spec As TaskWizardSpec = Common.CreateFromXML(Of TaskWizardSpec)(xml, _schemaSet)
        Validate(spec)
        Return spec
    End Function

    Public Shared Sub Validate(ByVal spec As TaskWizardSpec)
        ' An empty string counts as unset, the same as with Len in TaskSpec. Setting either
        ' key without a ResourceFile fails.
        If Not String.IsNullOrEmpty(spec.NameResourceKey) OrElse Not String.IsNullOrEmpty(spec.DescriptionResourceKey) Then
            If spec.ResourceFile Is Nothing Then
                Throw New System.Exception("A resourcekey has been specified but the ResourceFile element has not been defined for this task wizard.")
            End If
        End If

    End Sub
#End Region

End Class
