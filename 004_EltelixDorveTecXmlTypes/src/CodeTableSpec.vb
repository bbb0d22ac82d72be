' Serializable code table spec in the `bb_dorvetec_codetable` namespace, derived from
' `CatalogBase`. It is built from XML by `CreateFromXML`, which can validate against three
' embedded schemas first. Attributes carrying `DefaultValue` are left out on serialization when
' they hold that value. The constructor sets the starting values, so a spec without those
' attributes deserializes to them, because the serializer only assigns attributes it finds.
' `UIName` and `HasNameUIOverride` are derived from `NameUIOverride` and excluded from XML.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.ComponentModel



'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_codetable"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_codetable", IsNullable:=False)>  _
Public NotInheritable Class CodeTableSpec
	Inherits CatalogBase
	
	''' <summary>
	''' Shared per type and built on first use. A missing resource throws from here as a type
	''' initialization failure.
	''' </summary>
	Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = CreateSchemaSet(New String() {"CodeTableSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public DBTablename As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Category As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(0)>  _
	Public SortMethod As SortMethodType
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public IsBuiltIn As Boolean
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public IsSecurable As Boolean
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public DeferForeignKeyCreation As Boolean
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute("")>  _
	Public NameUIOverride As String
	
	''' <summary>
	''' Used to create a data list definition object from an xml string.
	''' </summary>
	''' <param name="xml"></param>
	''' <param name="bValidate"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As CodeTableSpec
		Dim spec As CodeTableSpec

		If Not bValidate Then
			' No schema check, and `Validate` is not called on this path.
			Return Common.CreateFromXML(Of CodeTableSpec)(xml)
		End If

		spec = Common.CreateFromXML(Of CodeTableSpec)(xml, _schemaSet)
		' Runs only after the XML has passed schema validation during deserialization.
		CodeTableSpec.Validate(spec)
		Return spec
	End Function

	''' <summary>
	''' Used to validate the data list definition object.
	''' </summary>
	''' <param name="oCodeTableSpec"></param>
	''' <remarks></remarks>
	Public Shared Sub Validate(ByVal oCodeTableSpec As CodeTableSpec)
	End Sub

	''' <summary>
	''' Overrides HasNameUIOverride specific to CodeTableSpec
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	<XmlIgnore()> _
	Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
		Get
			' VB `Len` returns 0 for `Nothing`, so both an unset and an empty override count as no
			' override.
			Return Len(Me.NameUIOverride) > 0
		End Get
	End Property


	''' <summary>
	''' Overrides UIName specific to CodeTableSpec
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	<XmlIgnore()> _
	Public Overrides ReadOnly Property UIName() As String
		Get
			' For example, `NameUIOverride` = "Gift types" returns "Gift types". Both "" and
			' `Nothing` fall through to the base `Name`.
			If Len(Me.NameUIOverride) > 0 Then
				Return Me.NameUIOverride
			Else
				Return Me.Name
			End If
		End Get
	End Property

	''' <summary>
	''' `XmlSerializer` calls this constructor before applying attributes, so these assignments are
	''' the values of any attribute absent from the spec.
	''' </summary>
	Public Sub New()
		MyBase.New()

		Me.SortMethod = SortMethodType.Alpha

		Me.IsBuiltIn = False

		Me.IsSecurable = False

		Me.DeferForeignKeyCreation = False

		' Empty rather than `Nothing`. This equals its `DefaultValue("")`, so an unset override is
		' omitted when serialized.
		Me.NameUIOverride = ""
	End Sub
End Class
