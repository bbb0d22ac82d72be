' Defines XML-serialized UI widget types in which one Item field holds one of several element
' kinds. The serializer chooses the .NET type from the element name: for example, a "StaticValue"
' element becomes a UIWidgetToolTipStaticValue. XML-ignored accessors expose Item typed for each
' kind, and for tooltip mappings a property reports which kind is present.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization


''' <summary>
''' A tooltip mapping pairs a source in Item with the target ToolTipFormField. ToolTipFormField
''' shares its type with the DataListField choice, so only the element name tells the two apart in
''' XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListFormToolTipFieldMapping
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("DataListField", GetType(UIWidgetToolTipFieldMappingField)),  _
     System.Xml.Serialization.XmlElementAttribute("StaticValue", GetType(UIWidgetToolTipStaticValue)),  _
     System.Xml.Serialization.XmlElementAttribute("DataListContextId", GetType(UIWidgetToolTipDataListContext))>  _
    Public Item As Object
    
    '''<remarks/>
    Public ToolTipFormField As UIWidgetToolTipFieldMappingField

    ''' <summary>
    ''' Checked in a fixed order: context id first, then data list field, and otherwise StaticValue.
    ''' An Item of Nothing therefore also reports StaticValue.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property FieldMappingType() As UIWidgetToolTipFieldMappingType
        Get
            If DataListContextId IsNot Nothing Then
                Return UIWidgetToolTipFieldMappingType.DataListContextId
            Else
                If DataListField IsNot Nothing Then
                    Return UIWidgetToolTipFieldMappingType.DataListField
                Else
                    Return UIWidgetToolTipFieldMappingType.StaticValue
                End If
            End If
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property DataListField() As UIWidgetToolTipFieldMappingField
        Get
            ' TryCast gives Nothing whenever Item holds another kind, so at most one of the three
            ' accessors is non-Nothing.
            Return TryCast(Item, UIWidgetToolTipFieldMappingField)
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property DataListContextId() As UIWidgetToolTipDataListContext
        Get
            Return TryCast(Item, UIWidgetToolTipDataListContext)
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property StaticValue() As UIWidgetToolTipStaticValue
        Get
            Return TryCast(Item, UIWidgetToolTipStaticValue)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartCategoryShowPageActionParameter
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FormField", GetType(UIWidgetDataListLinkActionParameterFormField)),  _
     System.Xml.Serialization.XmlElementAttribute("DataListField", GetType(UIWidgetDataListLinkActionParameterDataListField)),  _
     System.Xml.Serialization.XmlElementAttribute("UIWidgetContext", GetType(UIWidgetActionContext))>  _
    Public Item As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ParameterFieldID As String

    ''' <summary>
    ''' Item is a FormField, DataListField or UIWidgetContext element. Each accessor returns Nothing
    ''' unless Item holds its type, and this class has no property that names the kind.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property DataListField() As UIWidgetDataListLinkActionParameterDataListField
        Get
            Return TryCast(Item, UIWidgetDataListLinkActionParameterDataListField)
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property FormField() As UIWidgetDataListLinkActionParameterFormField
        Get
            Return TryCast(Item, UIWidgetDataListLinkActionParameterFormField)
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property UIWidgetContext() As UIWidgetActionContext
        Get
            Return TryCast(Item, UIWidgetActionContext)
        End Get
    End Property
End Class
