' One parameter of a ShowPage action, carrying a ParameterFieldID attribute and an Item that is
' either a FormField or a UIWidgetContext element. ParameterType and the two accessors decide
' between the two by casting Item with TryCast, so an accessor for the absent choice yields
' Nothing instead of throwing.
#Region " Namespaces "

Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

''' <summary>
''' Represents a UIWidgetMoreLinkShowPageActionParameter object.
''' </summary>
<DebuggerStepThrough(),
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
 SerializableAttribute(),
 DesignerCategoryAttribute("code"),
 XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>
Public Class UIWidgetMoreLinkShowPageActionParameter

#Region " Public variables "

  <XmlElement("FormField", GetType(UIWidgetMoreLinkFormFieldActionContext)),
   XmlElement("UIWidgetContext", GetType(UIWidgetActionContext))>
  Public Item As Object

  <XmlAttributeAttribute()>
  Public ParameterFieldID As String

#End Region

#Region " Public Properties "

  <XmlIgnore()>
  Public ReadOnly Property ParameterType As UIWidgetMoreLinkShowPageActionParameterType
    Get
      ' FormField is checked first. Any other Item, Nothing included, falls through to
      ' UIWidgetContext, whose accessor may still return Nothing.
      If (FormField IsNot Nothing) Then
        Return UIWidgetMoreLinkShowPageActionParameterType.FormField
      Else
        Return UIWidgetMoreLinkShowPageActionParameterType.UIWidgetContext
      End If
    End Get
  End Property

  ''' <summary>
  ''' TryCast yields Nothing rather than an exception when Item holds the UIWidgetContext choice.
  ''' </summary>
  <XmlIgnore()>
  Public ReadOnly Property FormField As UIWidgetMoreLinkFormFieldActionContext
    Get
      Return TryCast(Item, UIWidgetMoreLinkFormFieldActionContext)
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property UIWidgetContext As UIWidgetActionContext
    Get
      Return TryCast(Item, UIWidgetActionContext)
    End Get
  End Property

#End Region

End Class
