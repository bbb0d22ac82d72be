' Describes a view catalog item read from XML in the bb_dorvetec_sqlview namespace: the CREATE
' VIEW text, optional indexes and triggers typed in the table namespace, a file group and naming
' attributes. CreateFromXML deserializes, and when validation is requested it uses the shared
' four-schema set and then calls Validate. Validate checks the view name against the SQL and
' refuses an ID equal to Guid.Empty. It also forbids a file group, indexes and triggers on any
' view that carries a MartKey.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Schema
Imports System.Xml.Serialization

'''<remarks/>
<GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute(Namespace:="bb_dorvetec_sqlview"),  _
 XmlRootAttribute(Namespace:="bb_dorvetec_sqlview", IsNullable:=false),  _
 SerializableAttribute()>  _
Partial Public NotInheritable Class SQLViewSpec
    Inherits CatalogBase

    ''' <summary>
    ''' TableSpec.xsd is included because Indexes and Triggers use types from the bb_dorvetec_table
    ''' namespace.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet(New String() {"SQLViewSpec.xsd", "TableSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})

    '''<remarks/>
    Public CreateViewSQL As String

    ''' <summary>
    ''' Index elements are read from the bb_dorvetec_table namespace, which is why the schema set
    ''' includes TableSpec.xsd.
    ''' </summary>
    <XmlArrayItemAttribute("Index", Namespace:="bb_dorvetec_table", IsNullable:=False)> _
    Public Indexes As IndexType()

    <XmlArrayItemAttribute(Namespace:="bb_dorvetec_table", IsNullable:=False)> _
    Public Triggers As Trigger()

    '''<remarks/>
    <XmlAttributeAttribute()> _
    Public DBViewName As String

    '''<remarks/>
    <XmlAttributeAttribute(), _
     DefaultValueAttribute(TableSpecFileGroup.DEFGROUP)> _
    Public FileGroup As TableSpecFileGroup = TableSpecFileGroup.DEFGROUP

    '''<remarks/>
    <XmlAttributeAttribute(), DefaultValueAttribute("")> _
    Public MartKey As String = ""

    '''<remarks/>
    <XmlAttributeAttribute(), DefaultValueAttribute("dbo")> _
    Public DBViewSchema As String = "dbo"

    ''' <summary>
    ''' With ValidateSpec False, the deserialized object is returned without schema checks or
    ''' Validate.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal ValidateSpec As Boolean) As SQLViewSpec
        If (Not ValidateSpec) Then
            Return Common.CreateFromXML(Of SQLViewSpec)(xml)
        Else
            Dim sqlViewSpec As SQLViewSpec = Common.CreateFromXML(Of SQLViewSpec)(xml, _schemaSet)
            Validate(sqlViewSpec)
            Return sqlViewSpec
        End If
    End Function

    Public Shared Sub Validate(ByVal spec As SQLViewSpec)
        If Not spec.CreateViewSQL.Contains(Trim(spec.DBViewName)) Then
            Throw New Exception("The DBViewName attribute '" + spec.DBViewName + "' specified is not a part of the CreateViewSQL element.")
        End If

        ' ID is inherited from CatalogBase. Unlike the function and procedure specs, this Validate
        ' refuses an ID equal to Guid.Empty.
        If spec.ID.Equals(Guid.Empty) Then
            Throw New Exception("The ID attribute specified is not valid.")
        End If
        'Check if specs with MartKeys do not contain anything disallowed
        If Not String.IsNullOrEmpty(spec.MartKey) Then
            ' This searches the serialized XML text for the attribute instead of comparing
            ' FileGroup with its default. The outcome therefore depends on whether ToXml writes a
            ' FileGroup attribute for the current value.
            If spec.ToXml.ToString.Contains("FileGroup=") Then Throw New Exception("Views with a MartKey cannot specify a file group")
            ' Any Indexes or Triggers array counts as present, even one with no items, because
            ' only Nothing passes.
            If Not (spec.Indexes Is Nothing) Then Throw New Exception("Views with a MartKey cannot be indexed")
            If Not (spec.Triggers Is Nothing) Then Throw New Exception("Views with a MartKey cannot have triggers")
        End If
    End Sub
End Class
