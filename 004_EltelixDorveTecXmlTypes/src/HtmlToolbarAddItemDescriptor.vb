' Describes one toolbar item: its position given by Row and Sequence, a caption, an action ID, and
' an optional list source held in Item as either a simple data list or a value list.
' DescriptorType derives the kind from Item's runtime type, the Is...Field flags compare against
' it, and the typed accessors return the cast descriptor or Nothing, so callers test a flag or
' check for Nothing instead of casting.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
Public Class HtmlToolbarAddItemDescriptor

#Region "Fields"
    ''' <summary>
    ''' A ValueList element deserializes to FormFieldSimpleValueListDescriptor and a SimpleDataList
    ''' element to FormFieldSimpleDataListDescriptor.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SimpleDataList", GetType(FormFieldSimpleDataListDescriptor)), _
     System.Xml.Serialization.XmlElementAttribute("ValueList", GetType(FormFieldSimpleValueListDescriptor))> _
    Public Item As Object

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As String

    ''' <summary>
    ''' Row and Sequence are Integers with no DefaultValue, so unset they are 0 and are still
    ''' written as attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Row As Integer

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Sequence As Integer

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public PrependSeparator As Boolean
#End Region

#Region "Properties"
    ''' <summary>
    ''' Read-only, so XmlSerializer does not write it; it is recomputed from Item on each read.
    ''' Nothing and any unmapped type give None.
    ''' </summary>
    Public ReadOnly Property DescriptorType As HtmlToolbarAddItemDescriptorType
        Get
            If Item Is Nothing Then Return HtmlToolbarAddItemDescriptorType.None
            If TypeOf Item Is FormFieldSimpleValueListDescriptor Then Return HtmlToolbarAddItemDescriptorType.ValueList
            If TypeOf Item Is FormFieldSimpleDataListDescriptor Then Return HtmlToolbarAddItemDescriptorType.SimpleDataList
            Return HtmlToolbarAddItemDescriptorType.None
        End Get
    End Property

    ''' <summary>
    ''' The CType cast runs only after the flag confirms the type, so a different kind in Item
    ''' returns Nothing instead of throwing an InvalidCastException.
    ''' </summary>
    Public ReadOnly Property ValueListDescriptor As FormFieldSimpleValueListDescriptor
        Get
            If (IsValueListField) Then Return CType(Item, FormFieldSimpleValueListDescriptor)
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property SimpleDataListDescriptor As FormFieldSimpleDataListDescriptor
        Get
            If (IsSimpleDataListField) Then Return CType(Item, FormFieldSimpleDataListDescriptor)
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property IsValueListField As Boolean
        Get
            Return DescriptorType = HtmlToolbarAddItemDescriptorType.ValueList
        End Get
    End Property

    Public ReadOnly Property IsSimpleDataListField As Boolean
        Get
            Return DescriptorType = HtmlToolbarAddItemDescriptorType.SimpleDataList
        End Get
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' These values match the DefaultValue attributes, so both attributes are omitted on
    ''' serialization while unchanged.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.CaptionResourceKey = ""
        Me.PrependSeparator = False
    End Sub
#End Region

#Region "Enums"
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public Enum HtmlToolbarAddItemDescriptorType As Integer
        None = 0
        ValueList = 1
        SimpleDataList = 2
    End Enum
#End Region

End Class
