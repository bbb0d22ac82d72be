''' <summary>
''' Defines the FlashDashSpec, the entity type 
''' description for a flash dashboard
''' </summary>
<Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_flashdash"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_flashdash", IsNullable:=False)> _
Public NotInheritable Class FlashDashSpec
    Inherits CatalogBase

    '--------------------------------------------------------------------------
    '   Current Schema version must be saved off here for validation.
    '   We load all referenced schemas into this schema set for validation.
    '--------------------------------------------------------------------------
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet

    ''' <summary>
    ''' Serialized as a wrapper element with one XmlData child per entry. GetXmlDataItem searches it
    ''' by name.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("XmlData", IsNullable:=False)> _
    Public XmlDataItems() As FlashDashSpecXmlDataDescriptor

    ''' <summary>
    ''' Optional. Each UI-related property below returns False, None or Nothing when it is absent,
    ''' so callers need not check UI themselves.
    ''' </summary>
    Public UI As FlashDashSpecUIDescriptor

    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_pagedefinition")> _
    Public AlterExistingPages As AlterExistingPagesDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ContextRecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String

    ''' <summary>
    ''' Runs once before first use, building the schema set from four schema files that every
    ''' validating load shares.
    ''' </summary>
    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet("FlashDashSpec.xsd", "CommonTypes.xsd", "PageDefinitionSpec.xsd", "microsoft.wsdl.types.xsd")
    End Sub

    ''' <summary>
    ''' With bValidate False, the XML is only deserialized. Otherwise the shared schema set is
    ''' passed to the deserializer and the result goes through Validate before being returned.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As FlashDashSpec
        If Not bValidate Then
            Return Common.CreateFromXML(Of FlashDashSpec)(xml)
        End If

        Dim spec As FlashDashSpec

        spec = Common.CreateFromXML(Of FlashDashSpec)(xml, _schemaSet)
        Validate(spec)

        Return spec
    End Function

    Public Shared Sub Validate(ByVal spec As FlashDashSpec)
    End Sub

    ''' <summary>
    ''' Forwards to the UI descriptor, which tests the runtime type of its Item.
    ''' </summary>
    Public ReadOnly Property IsUIFlashFile() As Boolean
        Get
            If UI Is Nothing Then
                Return False
            End If
            Return UI.IsUIFlashFile
        End Get
    End Property

    Public ReadOnly Property IsUIComponent() As Boolean
        Get
            If UI Is Nothing Then
                Return False
            End If
            Return UI.IsUIComponent
        End Get
    End Property

    ''' <summary>
    ''' Yields None both when UI is absent and when UI holds no recognized item.
    ''' </summary>
    Public ReadOnly Property UIType() As FlashDashSpecUIType
        Get
            If UI Is Nothing Then
                Return FlashDashSpecUIType.None
            End If
            Return UI.UIType
        End Get
    End Property

    Public ReadOnly Property UIFlashFileDescriptor() As FlashDashSpecFlashFileDescriptor
        Get
            If UI Is Nothing Then
                Return Nothing
            End If
            Return UI.UIFlashFileDescriptor
        End Get
    End Property

    Public ReadOnly Property UIComponentDescriptor() As FlashDashSpecComponentDescriptor
        Get
            If UI Is Nothing Then
                Return Nothing
            End If
            Return UI.UIComponentDescriptor
        End Get
    End Property

    ''' <summary>
    ''' Matches names case-insensitively by upper-casing both sides and returns the first match in
    ''' document order. It returns Nothing when there are no items or no match. A Nothing
    ''' variableName, or an item with no name, raises NullReferenceException during the comparison.
    ''' </summary>
    Public Function GetXmlDataItem(ByVal variableName As String) As FlashDashSpecXmlDataDescriptor
        If XmlDataItems Is Nothing Then
            Return Nothing
        End If

        Dim dataItem As FlashDashSpecXmlDataDescriptor
        For Each dataItem In XmlDataItems
            If dataItem.name.ToUpper() = variableName.ToUpper() Then
                Return dataItem
            End If
        Next

        Return Nothing
    End Function

End Class

''' <summary>
''' Wraps the XML choice between a FlashFile and a Component element. Both the spec and each XmlData
''' item use it.
''' </summary>
<Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_flashdash"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class FlashDashSpecUIDescriptor

    ''' <summary>
    ''' Holds a FlashDashSpecFlashFileDescriptor for FlashFile or a FlashDashSpecComponentDescriptor
    ''' for Component. The properties below classify it by type test.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FlashFile", GetType(FlashDashSpecFlashFileDescriptor)), _
     System.Xml.Serialization.XmlElementAttribute("Component", GetType(FlashDashSpecComponentDescriptor))> _
    Public Item As Object

    Public ReadOnly Property IsUIFlashFile() As Boolean
        Get
            If TypeOf Item Is FlashDashSpecFlashFileDescriptor Then
                Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property IsUIComponent() As Boolean
        Get
            If TypeOf Item Is FlashDashSpecComponentDescriptor Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Item can hold only one of the two types, so testing Component before FlashFile does not
    ''' change the result. Any other value yields None.
    ''' </summary>
    Public ReadOnly Property UIType() As FlashDashSpecUIType
        Get
            If Item Is Nothing Then
                Return FlashDashSpecUIType.None
            End If
            If IsUIComponent Then
                Return FlashDashSpecUIType.Component
            End If
            If IsUIFlashFile Then
                Return FlashDashSpecUIType.FlashFile
            End If
            Return FlashDashSpecUIType.None
        End Get
    End Property

    ''' <summary>
    ''' The type test runs first, so the cast cannot fail, and any other Item gives Nothing.
    ''' </summary>
    Public ReadOnly Property UIFlashFileDescriptor() As FlashDashSpecFlashFileDescriptor
        Get
            If IsUIFlashFile Then
                Return DirectCast(Item, FlashDashSpecFlashFileDescriptor)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property UIComponentDescriptor() As FlashDashSpecComponentDescriptor
        Get
            If IsUIComponent Then
                Return DirectCast(Item, FlashDashSpecComponentDescriptor)
            End If
            Return Nothing
        End Get
    End Property

End Class

''' <summary>
''' A named XML data item carrying its own optional UI and a list of DataList entries.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_flashdash"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class FlashDashSpecXmlDataDescriptor

    <System.Xml.Serialization.XmlArrayItemAttribute("DataList", IsNullable:=False)> _
    Public DataLists() As FlashDashSpecDataListDescriptor

    Public UI As FlashDashSpecUIDescriptor

    ''' <summary>
    ''' Written as the lower-case name attribute, and used as the key that GetXmlDataItem compares
    ''' against.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public name As String

    ''' <summary>
    ''' Uses the same case-insensitive, first-match lookup as GetXmlDataItem, but compares against
    ''' each DataList's VariableName.
    ''' </summary>
    Public Function GetDataList(ByVal variableName As String) As FlashDashSpecDataListDescriptor
        If DataLists Is Nothing Then
            Return Nothing
        End If

        Dim dataList As FlashDashSpecDataListDescriptor
        For Each dataList In DataLists
            If dataList.VariableName.ToUpper() = variableName.ToUpper() Then
                Return dataList
            End If
        Next

        Return Nothing
    End Function

End Class
