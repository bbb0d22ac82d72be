' Describes a SQL function catalog item read from XML in the bb_dorvetec_sqlfunction namespace. It
' holds the CREATE FUNCTION text, optional setting elements, grant roles and naming attributes.
' CreateFromXML is the entry point. Without validation it only deserializes. With validation it
' deserializes against the shared schema set and then calls Validate, which enforces cross-field
' rules the schema cannot express. Validate throws a plain Exception on the first rule it finds
' broken, so the order of its checks decides which message a caller sees.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports System


'''<remarks/>
<GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute(Namespace:="bb_dorvetec_sqlfunction"),  _
 XmlRootAttribute(Namespace:="bb_dorvetec_sqlfunction", IsNullable:=false),  _
 SerializableAttribute()>  _
Public NotInheritable Class SQLFunctionSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Built once for the type and shared by every validating load. The common type schemas are
    ''' included because members such as the DatabaseRole items are declared in the
    ''' bb_dorvetec_commontypes namespace.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet(New String() {"SQLFunctionSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})
    '''<remarks/>
    Public CreateFunctionSQL As String

    '''<remarks/>
    Public GenerateToFromXMLFunction As GenerateToFromXMLFunctionSetting

    '''<remarks/>
    Public CreateChildCollectionFunction As CreateChildCollectionFunctionSetting

    '''<remarks/>
    Public CreateSelection As CreateSelectionSetting

    '''<remarks/>
    Public RecordSecurityIDMap As RecordSecurityIDMapSetting

    '''<remarks/>
    Public NotificationIDMap As NotificationIDMapSetting

    ''' <summary>
    ''' Serialized as a wrapper element whose child DatabaseRole elements belong to the common types
    ''' namespace, not to this class's namespace.
    ''' </summary>
    <XmlArrayItemAttribute("DatabaseRole", Namespace:="bb_dorvetec_commontypes", IsNullable:=False)> _
    Public GrantPermissionToDatabaseRoles() As String

    <XmlAttributeAttribute()> _
    Public DBFunctionName As String

    <XmlAttributeAttribute(), _
     DefaultValueAttribute(false)> _
    Public GrantServiceRolePermission As Boolean = False

    <XmlAttributeAttribute()> _
    Public CountryAddressFormatName As String

    <XmlAttributeAttribute(), DefaultValueAttribute(false)> _
    Public IsNameFormatFunction As Boolean = False

    <XmlAttributeAttribute(), DefaultValueAttribute("")> _
    Public MartKey As String = ""

    ''' <summary>
    ''' DefaultValue lets the serializer omit the attribute when it equals "dbo", and the
    ''' initializer supplies that same value when the attribute is absent on load.
    ''' </summary>
    <DefaultValueAttribute("dbo")> _
    <XmlAttributeAttribute()> _
    Public DBFunctionSchema As String = "dbo"

    ''' <summary>
    ''' bValidate picks the path. False returns whatever the plain deserializer produces, with no
    ''' checks. True adds schema validation and the Validate rules, so a bad document surfaces as an
    ''' exception instead of a returned object.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As SQLFunctionSpec
        If (Not bValidate) Then
            Return Common.CreateFromXML(Of SQLFunctionSpec)(xml)
        Else
            Dim sqlFunctionSpec As SQLFunctionSpec = Common.CreateFromXML(Of SQLFunctionSpec)(xml, _schemaSet)
            Validate(sqlFunctionSpec)
            Return sqlFunctionSpec
        End If
    End Function

    Public Shared Sub Validate(ByVal spec As SQLFunctionSpec)

        ' Len of Nothing is 0 in Visual Basic, so a map without a ToRecordType skips the
        ' comparison. A map whose FromRecordType and ToRecordType are the same text, for example
        ' both "X", is rejected, and this runs before the MartKey rules below.
        If Not spec.RecordSecurityIDMap Is Nothing Then
            If Len(spec.RecordSecurityIDMap.ToRecordType) > 0 Then
                If spec.RecordSecurityIDMap.ToRecordType = spec.RecordSecurityIDMap.FromRecordType Then
                    Throw New Exception("The FromRecordType and ToRecordType in the SQLFunctionSpec RecordSecurityIDMap element cannot be the same. They are both " + spec.RecordSecurityIDMap.ToRecordType)
                End If
            End If
        End If
        ' This is a case-sensitive substring test on the trimmed name, not a parse of the SQL. A
        ' DBFunctionName of " UFN_A " passes only if "UFN_A" appears somewhere in
        ' CreateFunctionSQL.
        If Not spec.CreateFunctionSQL.Contains(Trim(spec.DBFunctionName)) Then
            Throw New Exception("The DBFunctionName attribute '" + spec.DBFunctionName + "' specified is not a part of the CreateFunctionSQL element.")
        End If

        'Mart functions cannot do any of the following things
        If Not String.IsNullOrEmpty(spec.MartKey) Then
            ' A non-empty MartKey turns every optional feature below into an error.
            ' CountryAddressFormatName is tested against Nothing rather than emptiness, so any
            ' value at all counts as set.
            If spec.IsNameFormatFunction Then Throw New Exception("Functions with a MartKey cannot be used as a Name Format Function")
            If Not (spec.CreateSelection Is Nothing) Then Throw New Exception("Functions with a MartKey cannot be used to create a Selection")
            If Not (spec.CountryAddressFormatName Is Nothing) Then Throw New Exception("Functions with a MartKey cannot be used to define a country address format")
            If Not (spec.GenerateToFromXMLFunction Is Nothing) Then Throw New Exception("Functions with a MartKey cannot be used to generate the xTOITEMLISTXML and xFROMITEMLISTXML functions")
            If Not (spec.CreateChildCollectionFunction Is Nothing) Then Throw New Exception("Functions with a MartKey cannot be used to generate the x_UPDATEFROMXML and x_ADDFROMXML functions")
            If Not (spec.RecordSecurityIDMap Is Nothing) Then Throw New Exception("Functions with a MartKey cannot be registered as record security ID map functions in the dbo.RECORDSECURITYIDMAP table")
            If Not (spec.NotificationIDMap Is Nothing) Then Throw New Exception("Functions with a MartKey cannot be registered as notification ID map functions in the dbo.NOTIFICATIONIDMAP table")
        End If
    End Sub

End Class
