Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports System.Xml.Schema

''' <summary>
''' A spec for a simple data list, backed by either a stored procedure or CLR code. It can have
''' optional parameter form metadata.
''' </summary>
<System.SerializableAttribute(),  _
DebuggerStepThroughAttribute(),  _
GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
XmlRootAttribute(Namespace:="bb_dorvetec_simpledatalist", IsNullable:=false),  _
XmlTypeAttribute(Namespace:="bb_dorvetec_simpledatalist"),  _
DesignerCategoryAttribute("code")>  _
Public NotInheritable Class SimpleDataListSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Built once per type and shared. It is only used on the validating path of CreateFromXML.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet("SimpleDataListSpec.xsd", _
                                                                                "CommonTypes.xsd", _
                                                                                "microsoft.wsdl.types.xsd")

    ''' <summary>
    ''' The element name picks the runtime type: CLRSimpleList or SPSimpleList.
    ''' ImplementationType is derived from this value.
    ''' </summary>
    <XmlElementAttribute("CLRSimpleList", GetType(CLRCatalogImplementation)), _
     XmlElementAttribute("SPSimpleList", GetType(SPCatalogImplementation))> _
    Public Item As Object

    Public LookupView As SimpleDataListLookupView

    Public Parameters As SimpleDataListParameterInfo

    Public SiteSecurity As SimpleDataListSpecSiteSecurity

    <XmlAttributeAttribute()> _
    Public TranslationFunctionID As System.Guid

    <XmlAttributeAttribute()> _
    Public DefaultImageKey As String

    <DefaultValueAttribute(False), _
     XmlAttributeAttribute()> _
    Public NoSecurityRequired As Boolean

    <DefaultValueAttribute(""), _
     XmlAttributeAttribute()> _
    Public NameUIOverride As String

    ''' <summary>
    ''' These keep the constructed values equal to the DefaultValue attributes, so omitted
    ''' attributes read back as defaults.
    ''' </summary>
    Public Sub New()
        Me.NoSecurityRequired = False
        Me.NameUIOverride = ""
    End Sub

    ''' <summary>
''' Creates the SimpleDataListSpec instance from the provided XML.
''' </summary>
''' <param name="xml">The XML representation of the SimpleDataListSpec.</param>
    ''' <param name="bValidate">Whether or not to validate the spec XML prior to deserializing the contents into the spec object.</param>
''' <returns>An instance of the SimpleDataListSpec class.</returns>
''' <remarks></remarks>
Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As SimpleDataListSpec
        ' Without validation, no schema and no rule checks are applied.
        If Not bValidate Then
            Return Common.CreateFromXML(Of SimpleDataListSpec)(xml)
        Else
            Dim spec As SimpleDataListSpec = Common.CreateFromXML(Of SimpleDataListSpec)(xml, _schemaSet)
            Validate(spec)
            Return spec
        End If
    End Function

    ''' <summary>
    ''' Validates the SimpleDataList spec.
    ''' </summary>
    ''' <param name="spec">The SimpleDataList spec.</param>
    ''' <remarks></remarks>
    Public Shared Sub Validate(ByVal spec As SimpleDataListSpec)
        If spec.ImplementationType = CatalogImplementationType.SP Then
            Dim imp As SPCatalogImplementation = CType(spec.Item, SPCatalogImplementation)
            If Not imp Is Nothing Then
                ' This is a case-sensitive substring test, and only SPName is trimmed.
                If Not imp.CreateProcedureSQL.Contains(Trim(imp.SPName)) Then
                    Throw New Exception("The SPName attribute '" & imp.SPName & "' specified is not a part of the CreateProcedureSQL element.")
                End If
            End If
            SPCatalogImplementation.Validate(imp, spec.CatalogType)
        End If

        ' The metadata is serialized back to XML and read again only to raise errors. The
        ' resulting object is discarded, and nothing happens when Parameters or its metadata
        ' is absent.
        If Not spec.Parameters Is Nothing AndAlso Not spec.Parameters.FormMetaData Is Nothing Then
            'Deserializing the metadata performs validation.
            FormMetaData.CreateFromXML(Common.ObjectToXML(spec.Parameters.FormMetaData))
        End If
    End Sub

    ''' <summary>
    ''' Returns the type of implementation for the current SimpleDataListSpec object.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>Value is based on the to whichever element in the Item property is populated.</remarks>
Public ReadOnly Property ImplementationType() As CatalogImplementationType
Get
            ' This is recomputed from Item on every read and is not stored.
            Return Common.GetCatalogImplementationType(Item)
End Get
End Property

    ''' <summary>
    ''' Returns true if the spec has CLR code.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <XmlIgnore()> _
    Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
        Get
            Return ImplementationType = CatalogImplementationType.CLR
        End Get
    End Property

    ''' <summary>
    ''' Returns true if a custom UI name has been provided.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <XmlIgnore()> _
    Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
        Get
            ' A Nothing value and an empty string both mean that no override is set.
            Return Len(Me.NameUIOverride) > 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the value of NameUIOverride if provided; otherwise this returns the Name.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <XmlIgnore()> _
    Public Overrides ReadOnly Property UIName() As String
        Get
            If Len(Me.NameUIOverride) > 0 Then
                Return Me.NameUIOverride
            Else
                Return MyBase.Name
            End If
        End Get
    End Property

End Class
