' Describes a stored procedure catalog item read from XML in the bb_dorvetec_sqlstoredprocedure
' namespace. It carries the CREATE PROCEDURE text, an optional IDSetExtensiblity join, grant roles
' and naming attributes. CreateFromXML either only deserializes or, when asked to validate,
' deserializes against the shared schema set and then applies Validate, which throws on the first
' broken rule.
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
 XmlTypeAttribute(Namespace:="bb_dorvetec_sqlstoredprocedure"),  _
 XmlRootAttribute(Namespace:="bb_dorvetec_sqlstoredprocedure", IsNullable:=false),  _
 SerializableAttribute()>  _
Public NotInheritable Class SQLStoredProcedureSpec
    Inherits CatalogBase

    Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet(New String() {"SQLStoredProcedureSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})
    '''<remarks/>
    Public IDSetExtensiblity As IDSetJoin

    '''<remarks/>
    Public CreateProcedureSQL As String

    <XmlArrayItemAttribute("DatabaseRole", Namespace:="bb_dorvetec_commontypes", IsNullable:=False)> _
    Public GrantPermissionToDatabaseRoles() As String

    <XmlAttributeAttribute()> _
    Public SPName As String

    '''<remarks/>
    <XmlAttributeAttribute(), _
     DefaultValueAttribute(False)> _
    Public GrantServiceRolePermission As Boolean = False

    <XmlAttributeAttribute(), DefaultValueAttribute("")> _
    Public MartKey As String = ""

    <XmlAttributeAttribute(), DefaultValueAttribute("dbo")> _
    Public SPSchema As String = "dbo"

    ''' <summary>
    ''' With bValidate False, neither the schema nor Validate runs, and the caller receives the
    ''' object unchecked.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As SQLStoredProcedureSpec
        If (Not bValidate) Then
            Return Common.CreateFromXML(Of SQLStoredProcedureSpec)(xml)
        Else
            Dim sqlStoredProcedureSpec As SQLStoredProcedureSpec = Common.CreateFromXML(Of SQLStoredProcedureSpec)(xml, _schemaSet)
            Validate(sqlStoredProcedureSpec)
            Return sqlStoredProcedureSpec
        End If
    End Function

    Public Shared Sub Validate(ByVal spec As SQLStoredProcedureSpec)
        ' This is a text search only: the trimmed SPName must occur, with the same casing,
        ' somewhere in CreateProcedureSQL.
        If Not spec.CreateProcedureSQL.Contains(Trim(spec.SPName)) Then
            Throw New Exception("The SPName attribute '" + spec.SPName + "' specified is not a part of the CreateProcedureSQL element.")
        End If
        'Stored Procedures with Mart Keys can't participate in Extensibility
        If Not String.IsNullOrEmpty(spec.MartKey) And Not spec.IDSetExtensiblity Is Nothing Then
            ' The error requires both a non-empty MartKey and an IDSetExtensiblity element. Either
            ' one alone is accepted.
            Throw New Exception("Stored procedures with a MartKey cannot be be used with IDSetExtensiblity")
        End If
    End Sub
End Class
