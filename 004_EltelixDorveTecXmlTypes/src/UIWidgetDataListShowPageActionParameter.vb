#Region " Imports "

Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

''' <summary>
''' Holds one parameter for a data-list show-page action, kept in XML as one of three action-context
''' elements. The serializer picks the Item type from the element name. The typed read-only
''' properties cast Item back to each type, and ParameterType reports which cast succeeds.
''' </summary>
<DebuggerStepThrough(),
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
 SerializableAttribute(),
 DesignerCategoryAttribute("code"),
 XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>
Public Class UIWidgetDataListShowPageActionParameter

#Region " Public variables "

  ''' <summary>
  ''' Here "FormField" maps to UIWidgetDataListFilterFieldActionContext, not the more-link form
  ''' field type, even though the element name is the same.
  ''' </summary>
  <XmlElement("FormField", GetType(UIWidgetDataListFilterFieldActionContext)),
   XmlElement("UIWidgetContext", GetType(UIWidgetActionContext)),
   XmlElement("DataListField", GetType(UIWidgetDataListFieldActionContext))>
  Public Item As Object

  ''' <summary>
  ''' With no name given, this is written as an XML attribute named ParameterFieldID. Together with
  ''' Item, it is the only data that round-trips.
  ''' </summary>
  <XmlAttributeAttribute()>
  Public ParameterFieldID As String

#End Region

#Region " Public properties "

  ''' <summary>
  ''' XmlIgnore keeps this and the typed views below out of the XML, because they are all derived
  ''' from Item.
  ''' </summary>
  <XmlIgnore()>
  Public ReadOnly Property ParameterType As UIWidgetDataListShowPageActionParameterType
    Get
      ' Checks DataListField first, then FormField. Anything else, a Nothing Item included,
      ' reports UIWidgetContext, so check UIWidgetContext for Nothing.
      If (DataListField IsNot Nothing) Then
        Return UIWidgetDataListShowPageActionParameterType.DataListField
      ElseIf (FormField IsNot Nothing) Then
        Return UIWidgetDataListShowPageActionParameterType.FormField
      Else
        ' Example: Item holds a UIWidgetActionContext, so both casts above yield Nothing and
        ' execution ends here.
        Return UIWidgetDataListShowPageActionParameterType.UIWidgetContext
      End If
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property DataListField As UIWidgetDataListFieldActionContext
    Get
      ' TryCast yields Nothing, not an exception, when Item is Nothing or has another type.
      Return TryCast(Item, UIWidgetDataListFieldActionContext)
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property FormField As UIWidgetDataListFilterFieldActionContext
    Get
      Return TryCast(Item, UIWidgetDataListFilterFieldActionContext)
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property UIWidgetContext As UIWidgetActionContext
    Get
      ' Callers should test this for Nothing even after ParameterType reports UIWidgetContext.
      Return TryCast(Item, UIWidgetActionContext)
    End Get
  End Property

#End Region

End Class
