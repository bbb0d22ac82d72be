' XML-serializable action context for a data list whose single element choice is DataListField,
' exposed through read-only properties that XmlSerializer skips.
#Region " Imports "

Imports System
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

<DebuggerStepThrough(), _
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 SerializableAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")> _
  Public Class UIWidgetDataListActionContext

#Region " Public variables "

  <XmlElement("DataListField")> _
      Public Item As UIWidgetDataListFieldActionContext

#End Region

#Region " Public Properties "

  ''' <summary>
  ''' Always DataListField whatever Item holds, Nothing included, since no other element is mapped
  ''' to Item.
  ''' </summary>
  <XmlIgnore()> _
      Public ReadOnly Property ContextType() As UIWidgetDataListActionContextType
    Get
      Return UIWidgetDataListActionContextType.DataListField
    End Get
  End Property

  <XmlIgnore()> _
      Public ReadOnly Property DataListField() As UIWidgetDataListFieldActionContext
    Get
      Return Item
    End Get
  End Property

#End Region

End Class
