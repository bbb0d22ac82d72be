' Describes a list field bound to a simple data list by its Guid, together with parameters,
' add-data forms, an optional search list and display flags, each serialized as an XML attribute
' or a child array. The constructor sets every flag to the value its DefaultValue attribute
' declares, so a fresh instance serializes with those attributes omitted. CurrentParameterKey is
' runtime-only state and is kept out of the XML.
#Region "Using directives"
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Xml.Serialization
#End Region

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
Public Class FormFieldSimpleDataListDescriptor

#Region "Fields"

    ''' <summary>
    ''' Serialized as a wrapper element with one Param child per entry; with IsNullable False,
    ''' Nothing entries are not written as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Param", IsNullable:=False)> _
    Public Params() As ParameterValue

    <System.Xml.Serialization.XmlArrayItemAttribute("AddDataForm", IsNullable:=False)> _
    Public AddDataForms() As ListAddDataForm

    Public SearchList As SimpleListSearchListDescriptor

    ''' <summary>
    ''' Guid is a value type, so an unset ID is Guid.Empty rather than Nothing, and with no
    ''' DefaultValue it is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SimpleDataListID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BlankValueCaption As String

    ''' <summary>
    ''' XmlSerializer omits an attribute whose value equals its DefaultValue, so an empty key
    ''' produces no attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public BlankValueCaptionResourceKey As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public AllowItemsNotInDataSource As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public ShowDescription As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public EnableTypeAhead As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public EnableTypeAheadFilter As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public HideTrigger As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AddItemAction As String

#End Region

#Region "Cached Parameters"

    ''' <summary>
    ''' XmlIgnore keeps this key out of the serialized XML, so after deserializing it is Nothing
    ''' until code sets it again.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CurrentParameterKey As String
        Get
            Return _currentParamKey
        End Get

        Set(value As String)
            _currentParamKey = value
        End Set
    End Property

    Private _currentParamKey As String

#End Region

#Region "Constructors"
    ''' <summary>
    ''' These values must stay equal to the DefaultValue attributes above. If one differed, a value
    ''' equal to the DefaultValue would be dropped when writing and then read back as the
    ''' constructor value, so it would change on a round trip.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BlankValueCaptionResourceKey = ""
        Me.AllowItemsNotInDataSource = False
        Me.ShowDescription = False
        Me.EnableTypeAhead = True
        Me.EnableTypeAheadFilter = True
        Me.HideTrigger = False
    End Sub
#End Region

End Class
