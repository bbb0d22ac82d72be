' Context for a more-link action, holding either a FormField or a UIWidgetContext element in Item,
' with XmlSerializer choosing the class from the element name. The XmlIgnore'd properties report
' which one is present and cast to it with TryCast.
#Region " Imports "

Imports System
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Xml.Serialization

#End Region

<DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
<Serializable(), _
 DesignerCategory("code"), _
 XmlType(Namespace:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetMoreLinkActionContext

#Region " Public variables "

  <XmlElement("FormField", GetType(UIWidgetMoreLinkFormFieldActionContext)), _
   XmlElement("UIWidgetContext", GetType(UIWidgetActionContext))> _
  Public Item As Object

#End Region

#Region " Public properties "

  <XmlIgnore()> _
  Public ReadOnly Property ActionContextType() As UIWidgetMoreLinkActionContextType
    Get
      ' Only FormField is tested. When Item is Nothing this still reports UIWidgetContext, and the
      ' UIWidgetContext accessor then returns Nothing, so callers must check the accessor result.
      If (FormField IsNot Nothing) Then
        Return UIWidgetMoreLinkActionContextType.FormField
      Else
        Return UIWidgetMoreLinkActionContextType.UIWidgetContext
      End If
    End Get
  End Property

  <XmlIgnore()> _
  Public ReadOnly Property FormField() As UIWidgetMoreLinkFormFieldActionContext
    Get
      Return TryCast(Item, UIWidgetMoreLinkFormFieldActionContext)
    End Get
  End Property

  <XmlIgnore()> _
  Public ReadOnly Property UIWidgetContext() As UIWidgetActionContext
    Get
      Return TryCast(Item, UIWidgetActionContext)
    End Get
  End Property

#End Region

End Class
