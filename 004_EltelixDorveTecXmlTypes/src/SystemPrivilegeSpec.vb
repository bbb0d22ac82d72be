' Describes a system privilege catalog item in the bb_dorvetec_systemprivilege namespace. Its only
' own field is a SecurityUIFolder attribute qualified with the common types namespace. Both
' CreateFromXml overloads go through Common.CreateFromXML with the shared schema set and pass the
' validation flag on to it. When that flag is set, they then call the instance Validate.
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
 XmlTypeAttribute(Namespace:="bb_dorvetec_systemprivilege"),  _
 XmlRootAttribute(Namespace:="bb_dorvetec_systemprivilege", IsNullable:=false),  _
 SerializableAttribute()>  _
Public Class SystemPrivilegeSpec
       Inherits CatalogBase

       Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet(New String() {"SystemPrivilegeSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})

	'''<remarks/>
	<XmlAttributeAttribute(Form:=XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")>  _
	Public SecurityUIFolder As String

       Public Sub New()
           MyBase.New()
       End Sub

       Public Shared Function CreateFromXml(ByVal xml As String) As SystemPrivilegeSpec
           ' Defaults to no validation.
           Return CreateFromXml(xml, False)
       End Function

       Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As SystemPrivilegeSpec
           Dim spec As SystemPrivilegeSpec = Common.CreateFromXML(Of SystemPrivilegeSpec)(xml, _schemaSet, validateSpec)
           If validateSpec Then
               spec.Validate()
           End If
           Return spec
       End Function

       ''' <summary>
       ''' The body is empty, so a validating load checks nothing beyond what Common.CreateFromXML
       ''' does with the flag.
       ''' </summary>
       Public Sub Validate()
       End Sub
   End Class
