' XML-serializable types in the common-types namespace: a descriptor for an HTML form field, whose
' attribute defaults and one cross-field rule are enforced by Validate, and the
' InstalledProductList root, which deserializes through the shared Common helper.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038"), _
 XmlType(Namespace:="bb_dorvetec_commontypes"), _
 DesignerCategory("code"), _
 DebuggerStepThrough()> _
Public Class FormFieldHtmlDescriptor

    Public Toolbar As HtmlToolbarDescriptor

   <XmlAttribute()> _
    Public PlainTextFieldID As String

   ''' <summary>
   ''' Each DefaultValue matches its field initializer, so the serializer omits an attribute holding
   ''' the default and deserializing restores the same value.
   ''' </summary>
   <DefaultValue(false), XmlAttribute()> _
    Public AllowImages As Boolean = False

   <DefaultValue(HtmlEditorType.Basic), XmlAttribute()> _
    Public EditorType As HtmlEditorType = HtmlEditorType.Basic

   <DefaultValue(HtmlFieldUploadType.OnSave), XmlAttribute()> _
    Public UploadType As HtmlFieldUploadType = HtmlFieldUploadType.OnSave

   <DefaultValue(HtmlFieldPasteType.Standard), XmlAttribute()> _
   Public PasteType As HtmlFieldPasteType = HtmlFieldPasteType.Standard

   <DefaultValue(false), XmlAttribute()> _
   Public AllowClasses As Boolean = False

    ''' <summary>
    ''' Enforces the only cross-field rule: for example, PasteType Power with EditorType Basic
    ''' throws, while Power with Advanced passes. Other combinations are not checked here.
    ''' </summary>
    Public Sub Validate()
        If Me.PasteType = HtmlFieldPasteType.Power AndAlso Me.EditorType <> HtmlEditorType.Advanced Then
            Throw New Exception("The PasteType 'Power' is only valid when the Editor is set to 'Advanced'.")
        End If
    End Sub

End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038"), _
 DesignerCategory("code"), _
 DebuggerStepThrough(), _
 XmlRoot("InstalledProductList", Namespace:="bb_dorvetec_commontypes", IsNullable:=False), _
 XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public NotInheritable Class InstalledProductsType
    ''' <summary>
    ''' Defaults to Any when the attribute is absent. How the operator combines the InstalledProduct
    ''' entries is left to callers.
    ''' </summary>
    <DefaultValue(InstalledProductListOperators.Any), XmlAttribute()> _
        Public EvaluationMethod As InstalledProductListOperators = InstalledProductListOperators.Any

    <XmlElement(ElementName:="InstalledProduct")> _
        Public InstalledProduct() As InstalledProduct

    Public Shared Function CreateFromXml(ByVal xml As String) As InstalledProductsType
        Return Common.CreateFromXML(Of InstalledProductsType)(xml)
    End Function

End Class
