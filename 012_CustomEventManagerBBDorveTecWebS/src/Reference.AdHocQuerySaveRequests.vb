' Defines request messages for XML serialization. Each class inherits ServiceRequest and keeps its
' data in private fields behind properties, and the serialization attributes on those properties
' decide whether a value becomes a child element, an array wrapper or an attribute of the request
' element. Every setter first stores the new value and then calls the inherited
' RaisePropertyChanged with the property's name as a string, so a request's state is just its
' fields plus whatever ServiceRequest holds. The report, smart query and data list requests share
' the same select, filter, sort and group filter array types, and one class nests two other
' requests from this file as its children. Constructors set string and boolean fields to the same
' values their DefaultValueAttribute declares, so an attribute the serializer left out for
' matching its default reads back as that value.
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports System.ComponentModel


''' <summary>
''' Carries a batch template ID, a form field array and one data form item as three ordered child
''' elements. SerializableAttribute lets field-based runtime serializers copy the private fields
''' directly, and a value restored that way never passes through a setter, so RaisePropertyChanged
''' is not called for it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchDefaultsLoadRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' A Guid is a value type, so this element is written even when the property was never
    ''' assigned; the XML has no way to show that the ID is absent.
    ''' </summary>
    Private batchTemplateIDField As System.Guid
    
    ''' <summary>
    ''' The array is held by reference, so changing one of its items in place alters the request
    ''' without running the setter, and RaisePropertyChanged is not called for that change.
    ''' </summary>
    Private formFieldsField() As FormField
    
    Private dataFormItemField As DataFormItem
    
    ''' <summary>
    ''' Order values 0 to 2 fix the output sequence of the child elements. Once one element member
    ''' of a class carries Order, XmlSerializer requires it on all of that class's element and array
    ''' members, so a new element property here needs its own Order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BatchTemplateID() As System.Guid
        Get
            Return Me.batchTemplateIDField
        End Get
        Set
            ' The field is assigned before the notification call, so code that reacts to
            ' RaisePropertyChanged and reads the getter sees the new value. There is no comparison
            ' with the old value, so assigning the same Guid again still makes the call.
            Me.batchTemplateIDField = value
            ' The name passed here is a plain string literal that the compiler does not check
            ' against the property, so renaming the property means changing this text as well.
            Me.RaisePropertyChanged("BatchTemplateID")
        End Set
    End Property
    
    ''' <summary>
    ''' With no XmlArrayItemAttribute, each item is written under a default element name taken from
    ''' its type, inside a FormFields wrapper. A null array writes no wrapper at all, while an empty
    ''' array writes an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property FormFields() As FormField()
        Get
            Return Me.formFieldsField
        End Get
        Set
            Me.formFieldsField = value
            Me.RaisePropertyChanged("FormFields")
        End Set
    End Property
    
    ''' <summary>
    ''' A null item leaves the DataFormItem element out of the output; reading XML without that
    ''' element leaves the property null.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property DataFormItem() As DataFormItem
        Get
            Return Me.dataFormItemField
        End Get
        Set
            Me.dataFormItemField = value
            Me.RaisePropertyChanged("DataFormItem")
        End Set
    End Property
End Class

''' <summary>
''' Has only two XML attributes and no child elements, so it needs no Order values. Both are written
''' on every serialization, because neither is a nullable type and neither declares a default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryUserGrantedRequest
    Inherits ServiceRequest
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Enum values are written as the text of the member name, so renaming a member of the security
    ''' type changes the XML this request produces.
    ''' </summary>
    Private securityTypeField As AdHocQueryUserGrantedSecurityType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Same store-then-notify order as every other setter here, with the property name
            ' given as a literal string.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SecurityType() As AdHocQueryUserGrantedSecurityType
        Get
            Return Me.securityTypeField
        End Get
        Set
            Me.securityTypeField = value
            Me.RaisePropertyChanged("SecurityType")
        End Set
    End Property
End Class

''' <summary>
''' Bundles a whole query definition. Six field arrays and the primary key field are ordered child
''' elements, from SelectFields at 0 to PrimaryKeyField at 6, while the three IDs, the name,
''' description, record type and duplicate flag are attributes of the request element and take no
''' part in that sequence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQuerySaveSmartQueryRequest
    Inherits ServiceRequest
    
    Private selectFieldsField() As AdHocQuerySelectField
    
    Private filterFieldsField() As AdHocQueryFilterField
    
    Private sortFieldsField() As AdHocQuerySortField
    
    Private groupFilterFieldsField() As AdHocQueryGroupFilterField
    
    Private smartQueryOutputFieldsField() As AdHocQuerySmartQueryOutputField
    
    ''' <summary>
    ''' The parameter list reuses the select field type, so parameters are written in the same
    ''' element shape as selected fields.
    ''' </summary>
    Private smartQueryParametersField() As AdHocQuerySelectField
    
    ''' <summary>
    ''' A single field rather than an array; a null value leaves its element out of the XML.
    ''' </summary>
    Private primaryKeyFieldField As AdHocQuerySelectField
    
    Private smartQueryIDField As System.Guid
    
    Private adHocQueryIDField As System.Guid
    
    Private queryViewIDField As System.Guid
    
    ''' <summary>
    ''' With no DefaultValueAttribute, an empty name is still written as an empty attribute, while a
    ''' null name is left out because the serializer writes no attribute for a null value.
    ''' </summary>
    Private smartQueryNameField As String
    
    Private smartQueryDescriptionField As String
    
    Private recordTypeField As String
    
    Private suppressDuplicateRowsField As Boolean
    
    ''' <summary>
    ''' Seeds description, record type and the duplicate flag with the exact values their
    ''' DefaultValueAttribute names. For example, a request built here and never edited serializes
    ''' without SmartQueryDescription, RecordType or SuppressDuplicateRows, and reading that XML
    ''' back leaves those fields at these same values. The name and the Guids are not seeded.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.smartQueryDescriptionField = ""
        Me.recordTypeField = ""
        Me.suppressDuplicateRowsField = False
    End Sub
    
    ''' <summary>
    ''' Items are written as elements named f inside a SelectFields wrapper. All six arrays in this
    ''' class use the same short item name, so only the wrapper name tells the lists apart in the
    ''' XML.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SelectFields() As AdHocQuerySelectField()
        Get
            Return Me.selectFieldsField
        End Get
        Set
            Me.selectFieldsField = value
            ' Only a new array assigned here triggers the notification; growing or editing the
            ' current array does not.
            Me.RaisePropertyChanged("SelectFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FilterFields() As AdHocQueryFilterField()
        Get
            Return Me.filterFieldsField
        End Get
        Set
            Me.filterFieldsField = value
            Me.RaisePropertyChanged("FilterFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SortFields() As AdHocQuerySortField()
        Get
            Return Me.sortFieldsField
        End Get
        Set
            Me.sortFieldsField = value
            Me.RaisePropertyChanged("SortFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property GroupFilterFields() As AdHocQueryGroupFilterField()
        Get
            Return Me.groupFilterFieldsField
        End Get
        Set
            Me.groupFilterFieldsField = value
            Me.RaisePropertyChanged("GroupFilterFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Output fields have their own item type but keep the shared f item name and take Order 4,
    ''' between the group filters and the parameters.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SmartQueryOutputFields() As AdHocQuerySmartQueryOutputField()
        Get
            Return Me.smartQueryOutputFieldsField
        End Get
        Set
            Me.smartQueryOutputFieldsField = value
            Me.RaisePropertyChanged("SmartQueryOutputFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SmartQueryParameters() As AdHocQuerySelectField()
        Get
            Return Me.smartQueryParametersField
        End Get
        Set
            Me.smartQueryParametersField = value
            Me.RaisePropertyChanged("SmartQueryParameters")
        End Set
    End Property
    
    ''' <summary>
    ''' Placed last in the element sequence at Order 6, after all six arrays.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property PrimaryKeyField() As AdHocQuerySelectField
        Get
            Return Me.primaryKeyFieldField
        End Get
        Set
            Me.primaryKeyFieldField = value
            Me.RaisePropertyChanged("PrimaryKeyField")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute on the request element; a Guid always has a value, so the attribute
    ''' appears whether or not it was set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryID() As System.Guid
        Get
            Return Me.smartQueryIDField
        End Get
        Set
            Me.smartQueryIDField = value
            Me.RaisePropertyChanged("SmartQueryID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AdHocQueryID() As System.Guid
        Get
            Return Me.adHocQueryIDField
        End Get
        Set
            Me.adHocQueryIDField = value
            Me.RaisePropertyChanged("AdHocQueryID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryViewID() As System.Guid
        Get
            Return Me.queryViewIDField
        End Get
        Set
            Me.queryViewIDField = value
            Me.RaisePropertyChanged("QueryViewID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryName() As String
        Get
            Return Me.smartQueryNameField
        End Get
        Set
            Me.smartQueryNameField = value
            Me.RaisePropertyChanged("SmartQueryName")
        End Set
    End Property
    
    ''' <summary>
    ''' Both an empty string and a null are left out of the XML: an empty string because it equals
    ''' the declared default, and a null because null attributes are never written. Either way the
    ''' receiver reads it back as the constructor's empty string.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property SmartQueryDescription() As String
        Get
            Return Me.smartQueryDescriptionField
        End Get
        Set
            Me.smartQueryDescriptionField = value
            Me.RaisePropertyChanged("SmartQueryDescription")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    ''' <summary>
    ''' False is the declared default, so this attribute appears in the XML only when the flag is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property SuppressDuplicateRows() As Boolean
        Get
            Return Me.suppressDuplicateRowsField
        End Get
        Set
            Me.suppressDuplicateRowsField = value
            Me.RaisePropertyChanged("SuppressDuplicateRows")
        End Set
    End Property
End Class

''' <summary>
''' Combines two requests from this file, a report definition build and a report save, as child
''' elements 0 and 1 of one message. Each child is serialized with its own elements and attributes
''' nested inside it, whatever ServiceRequest serializes is repeated in each child as well as on
''' this wrapper, and a null child is left out.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQuerySaveReportToCatalogAndReportServerRequest
    Inherits ServiceRequest
    
    Private adHocQueryBuildReportDefinitionRequestField As AdHocQueryBuildReportDefinitionRequest
    
    Private adHocQuerySaveReportRequestField As AdHocQuerySaveReportRequest
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AdHocQueryBuildReportDefinitionRequest() As AdHocQueryBuildReportDefinitionRequest
        Get
            ' Returns the stored child itself, so changes made through it alter this wrapper's
            ' content without any notification from the wrapper.
            Return Me.adHocQueryBuildReportDefinitionRequestField
        End Get
        Set
            Me.adHocQueryBuildReportDefinitionRequestField = value
            Me.RaisePropertyChanged("AdHocQueryBuildReportDefinitionRequest")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AdHocQuerySaveReportRequest() As AdHocQuerySaveReportRequest
        Get
            Return Me.adHocQuerySaveReportRequestField
        End Get
        Set
            Me.adHocQuerySaveReportRequestField = value
            Me.RaisePropertyChanged("AdHocQuerySaveReportRequest")
        End Set
    End Property
End Class

''' <summary>
''' Holds the query field lists, the context record field and the report layout settings. Unlike the
''' save request that follows, it has no report ID, description, folder or ad hoc query ID. The
''' context record field comes first at Order 0 and the four arrays follow at 1 to 4.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryBuildReportDefinitionRequest
    Inherits ServiceRequest
    
    Private contextRecordIDFieldField As AdHocQuerySelectField
    
    Private selectFieldsField() As AdHocQuerySelectField
    
    Private filterFieldsField() As AdHocQueryFilterField
    
    Private sortFieldsField() As AdHocQuerySortField
    
    Private groupFilterFieldsField() As AdHocQueryGroupFilterField
    
    Private reportNameField As String
    
    Private reportOrientationField As ReportOrientationType
    
    Private contextRecordTypeNameField As String
    
    ''' <summary>
    ''' Kept as a string rather than a Guid, so its text goes into the XML unchanged and no Guid
    ''' format is enforced; it starts empty.
    ''' </summary>
    Private contextRecordTypeIDField As String
    
    Private queryViewIDField As System.Guid
    
    Private suppressDuplicateRowsField As Boolean
    
    ''' <summary>
    ''' Sets the string and boolean fields to the empty strings and False that their attributes
    ''' declare as defaults. Orientation starts at Portrait, and the serializer leaves the
    ''' orientation attribute out only when the current value equals the default declared on that
    ''' property.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.reportNameField = ""
        Me.reportOrientationField = ReportOrientationType.Portrait
        Me.contextRecordTypeNameField = ""
        Me.contextRecordTypeIDField = ""
        Me.suppressDuplicateRowsField = False
    End Sub
    
    ''' <summary>
    ''' A single select field written as the first child element, ahead of the four arrays.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ContextRecordIDField() As AdHocQuerySelectField
        Get
            Return Me.contextRecordIDFieldField
        End Get
        Set
            Me.contextRecordIDFieldField = value
            Me.RaisePropertyChanged("ContextRecordIDField")
        End Set
    End Property
    
    ''' <summary>
    ''' The four arrays share the f item name, like the smart query request, so each list's items
    ''' are told apart only by the wrapper element around them.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SelectFields() As AdHocQuerySelectField()
        Get
            Return Me.selectFieldsField
        End Get
        Set
            Me.selectFieldsField = value
            Me.RaisePropertyChanged("SelectFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FilterFields() As AdHocQueryFilterField()
        Get
            Return Me.filterFieldsField
        End Get
        Set
            Me.filterFieldsField = value
            Me.RaisePropertyChanged("FilterFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SortFields() As AdHocQuerySortField()
        Get
            Return Me.sortFieldsField
        End Get
        Set
            Me.sortFieldsField = value
            Me.RaisePropertyChanged("SortFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property GroupFilterFields() As AdHocQueryGroupFilterField()
        Get
            Return Me.groupFilterFieldsField
        End Get
        Set
            Me.groupFilterFieldsField = value
            Me.RaisePropertyChanged("GroupFilterFields")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty report name is left out of the XML and reads back as the constructor's empty
    ''' string.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ReportName() As String
        Get
            Return Me.reportNameField
        End Get
        Set
            Me.reportNameField = value
            Me.RaisePropertyChanged("ReportName")
        End Set
    End Property
    
    ''' <summary>
    ''' When written, the orientation is stored as the text of the enum member name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property ReportOrientation() As ReportOrientationType
        Get
            Return Me.reportOrientationField
        End Get
        Set
            Me.reportOrientationField = value
            Me.RaisePropertyChanged("ReportOrientation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordTypeName() As String
        Get
            Return Me.contextRecordTypeNameField
        End Get
        Set
            Me.contextRecordTypeNameField = value
            Me.RaisePropertyChanged("ContextRecordTypeName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordTypeID() As String
        Get
            Return Me.contextRecordTypeIDField
        End Get
        Set
            Me.contextRecordTypeIDField = value
            Me.RaisePropertyChanged("ContextRecordTypeID")
        End Set
    End Property
    
    ''' <summary>
    ''' With no declared default, the view ID attribute is written on every serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryViewID() As System.Guid
        Get
            Return Me.queryViewIDField
        End Get
        Set
            Me.queryViewIDField = value
            Me.RaisePropertyChanged("QueryViewID")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when True; an absent attribute reads back as the constructor's False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property SuppressDuplicateRows() As Boolean
        Get
            Return Me.suppressDuplicateRowsField
        End Get
        Set
            Me.suppressDuplicateRowsField = value
            ' Same store-then-notify pattern; the literal must keep matching the property name.
            Me.RaisePropertyChanged("SuppressDuplicateRows")
        End Set
    End Property
End Class

''' <summary>
''' Has the same field lists and layout settings as the build request, plus a report ID, a
''' description, a folder and an ad hoc query ID. The two classes declare their members separately,
''' so changing one's XML shape does not change the other's.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQuerySaveReportRequest
    Inherits ServiceRequest
    
    Private contextRecordIDFieldField As AdHocQuerySelectField
    
    Private selectFieldsField() As AdHocQuerySelectField
    
    Private filterFieldsField() As AdHocQueryFilterField
    
    Private sortFieldsField() As AdHocQuerySortField
    
    Private groupFilterFieldsField() As AdHocQueryGroupFilterField
    
    Private reportIDField As System.Guid
    
    Private reportNameField As String
    
    Private reportDescriptionField As String
    
    Private reportFolderField As String
    
    Private reportOrientationField As ReportOrientationType
    
    Private contextRecordTypeNameField As String
    
    Private contextRecordTypeIDField As String
    
    Private adHocQueryIDField As System.Guid
    
    Private queryViewIDField As System.Guid
    
    Private suppressDuplicateRowsField As Boolean
    
    ''' <summary>
    ''' Seeds seven fields: five strings with empty text, orientation with Portrait, and the
    ''' duplicate flag with False. A request left this way writes none of the five string attributes
    ''' or the duplicate flag, since each equals its declared default, yet it still writes the three
    ''' Guid attributes.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.reportNameField = ""
        Me.reportDescriptionField = ""
        Me.reportFolderField = ""
        Me.reportOrientationField = ReportOrientationType.Portrait
        Me.contextRecordTypeNameField = ""
        Me.contextRecordTypeIDField = ""
        Me.suppressDuplicateRowsField = False
    End Sub
    
    ''' <summary>
    ''' Takes Order 0, so the context record field is the first child element, ahead of the four
    ''' field arrays.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ContextRecordIDField() As AdHocQuerySelectField
        Get
            Return Me.contextRecordIDFieldField
        End Get
        Set
            Me.contextRecordIDFieldField = value
            Me.RaisePropertyChanged("ContextRecordIDField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SelectFields() As AdHocQuerySelectField()
        Get
            Return Me.selectFieldsField
        End Get
        Set
            Me.selectFieldsField = value
            Me.RaisePropertyChanged("SelectFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FilterFields() As AdHocQueryFilterField()
        Get
            Return Me.filterFieldsField
        End Get
        Set
            Me.filterFieldsField = value
            Me.RaisePropertyChanged("FilterFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SortFields() As AdHocQuerySortField()
        Get
            Return Me.sortFieldsField
        End Get
        Set
            Me.sortFieldsField = value
            Me.RaisePropertyChanged("SortFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property GroupFilterFields() As AdHocQueryGroupFilterField()
        Get
            Return Me.groupFilterFieldsField
        End Get
        Set
            Me.groupFilterFieldsField = value
            Me.RaisePropertyChanged("GroupFilterFields")
        End Set
    End Property
    
    ''' <summary>
    ''' The report ID has no declared default, so a Guid attribute is always written for it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As System.Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            Me.reportIDField = value
            Me.RaisePropertyChanged("ReportID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ReportName() As String
        Get
            Return Me.reportNameField
        End Get
        Set
            Me.reportNameField = value
            Me.RaisePropertyChanged("ReportName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ReportDescription() As String
        Get
            Return Me.reportDescriptionField
        End Get
        Set
            Me.reportDescriptionField = value
            Me.RaisePropertyChanged("ReportDescription")
        End Set
    End Property
    
    ''' <summary>
    ''' A folder left empty is omitted from the XML and reads back as empty text, never as null.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ReportFolder() As String
        Get
            Return Me.reportFolderField
        End Get
        Set
            Me.reportFolderField = value
            Me.RaisePropertyChanged("ReportFolder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property ReportOrientation() As ReportOrientationType
        Get
            Return Me.reportOrientationField
        End Get
        Set
            Me.reportOrientationField = value
            Me.RaisePropertyChanged("ReportOrientation")
        End Set
    End Property
    
    ''' <summary>
    ''' Both context record attributes are plain strings with empty defaults, so each is omitted
    ''' when empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordTypeName() As String
        Get
            Return Me.contextRecordTypeNameField
        End Get
        Set
            Me.contextRecordTypeNameField = value
            Me.RaisePropertyChanged("ContextRecordTypeName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordTypeID() As String
        Get
            Return Me.contextRecordTypeIDField
        End Get
        Set
            Me.contextRecordTypeIDField = value
            Me.RaisePropertyChanged("ContextRecordTypeID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AdHocQueryID() As System.Guid
        Get
            Return Me.adHocQueryIDField
        End Get
        Set
            Me.adHocQueryIDField = value
            Me.RaisePropertyChanged("AdHocQueryID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryViewID() As System.Guid
        Get
            Return Me.queryViewIDField
        End Get
        Set
            Me.queryViewIDField = value
            Me.RaisePropertyChanged("QueryViewID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property SuppressDuplicateRows() As Boolean
        Get
            Return Me.suppressDuplicateRowsField
        End Get
        Set
            Me.suppressDuplicateRowsField = value
            Me.RaisePropertyChanged("SuppressDuplicateRows")
        End Set
    End Property
End Class

''' <summary>
''' Carries the same four query arrays as the smart query request, plus output fields and
''' parameters, and then three single elements at Orders 6 to 8: the context record field, the RSS
''' feed info and the feed alert info. IDs, name, description, context record type and the duplicate
''' flag are attributes of the request element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQuerySaveDataListRequest
    Inherits ServiceRequest
    
    Private selectFieldsField() As AdHocQuerySelectField
    
    Private filterFieldsField() As AdHocQueryFilterField
    
    Private sortFieldsField() As AdHocQuerySortField
    
    Private groupFilterFieldsField() As AdHocQueryGroupFilterField
    
    Private dataListOutputFieldsField() As AdHocQueryDataListOutputField
    
    Private dataListParametersField() As AdHocQuerySelectField
    
    Private contextRecordIDFieldField As AdHocQuerySelectField
    
    ''' <summary>
    ''' Null when no feed info is given; the element is then left out and reads back as null.
    ''' </summary>
    Private rssFeedInfoField As AdHocQueryDataListRssFeedInfo
    
    Private feedAlertInfoField As AdHocQueryDataListFeedAlertInfo
    
    Private dataListIDField As System.Guid
    
    Private adHocQueryIDField As System.Guid
    
    Private queryViewIDField As System.Guid
    
    ''' <summary>
    ''' Has no seed value or declared default, so a null name is omitted but an empty one is written
    ''' as an empty attribute.
    ''' </summary>
    Private dataListNameField As String
    
    Private dataListDescriptionField As String
    
    Private contextRecordTypeField As String
    
    Private suppressDuplicateRowsField As Boolean
    
    ''' <summary>
    ''' Seeds only the description, the context record type and the duplicate flag, matching their
    ''' declared defaults; the name, Guids, arrays and single elements keep their type defaults.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.dataListDescriptionField = ""
        Me.contextRecordTypeField = ""
        Me.suppressDuplicateRowsField = False
    End Sub
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SelectFields() As AdHocQuerySelectField()
        Get
            Return Me.selectFieldsField
        End Get
        Set
            Me.selectFieldsField = value
            Me.RaisePropertyChanged("SelectFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FilterFields() As AdHocQueryFilterField()
        Get
            Return Me.filterFieldsField
        End Get
        Set
            Me.filterFieldsField = value
            Me.RaisePropertyChanged("FilterFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SortFields() As AdHocQuerySortField()
        Get
            Return Me.sortFieldsField
        End Get
        Set
            Me.sortFieldsField = value
            Me.RaisePropertyChanged("SortFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property GroupFilterFields() As AdHocQueryGroupFilterField()
        Get
            Return Me.groupFilterFieldsField
        End Get
        Set
            Me.groupFilterFieldsField = value
            Me.RaisePropertyChanged("GroupFilterFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Output fields use their own item type but follow the same f item and wrapper pattern as the
    ''' query arrays.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property DataListOutputFields() As AdHocQueryDataListOutputField()
        Get
            Return Me.dataListOutputFieldsField
        End Get
        Set
            Me.dataListOutputFieldsField = value
            Me.RaisePropertyChanged("DataListOutputFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property DataListParameters() As AdHocQuerySelectField()
        Get
            Return Me.dataListParametersField
        End Get
        Set
            Me.dataListParametersField = value
            Me.RaisePropertyChanged("DataListParameters")
        End Set
    End Property
    
    ''' <summary>
    ''' Takes Order 6, so the context record field is written after all six arrays but before the
    ''' two feed elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ContextRecordIDField() As AdHocQuerySelectField
        Get
            Return Me.contextRecordIDFieldField
        End Get
        Set
            Me.contextRecordIDFieldField = value
            Me.RaisePropertyChanged("ContextRecordIDField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property RssFeedInfo() As AdHocQueryDataListRssFeedInfo
        Get
            Return Me.rssFeedInfoField
        End Get
        Set
            Me.rssFeedInfoField = value
            Me.RaisePropertyChanged("RssFeedInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' The last element in the sequence; a null value omits it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property FeedAlertInfo() As AdHocQueryDataListFeedAlertInfo
        Get
            Return Me.feedAlertInfoField
        End Get
        Set
            Me.feedAlertInfoField = value
            Me.RaisePropertyChanged("FeedAlertInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' Written on every serialization because the Guid type has no null state and no default is
    ''' declared.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AdHocQueryID() As System.Guid
        Get
            Return Me.adHocQueryIDField
        End Get
        Set
            Me.adHocQueryIDField = value
            Me.RaisePropertyChanged("AdHocQueryID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryViewID() As System.Guid
        Get
            Return Me.queryViewIDField
        End Get
        Set
            Me.queryViewIDField = value
            Me.RaisePropertyChanged("QueryViewID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataListName() As String
        Get
            Return Me.dataListNameField
        End Get
        Set
            Me.dataListNameField = value
            Me.RaisePropertyChanged("DataListName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DataListDescription() As String
        Get
            Return Me.dataListDescriptionField
        End Get
        Set
            Me.dataListDescriptionField = value
            Me.RaisePropertyChanged("DataListDescription")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty context record type is omitted from the XML and reads back as the constructor's
    ''' empty string.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordType() As String
        Get
            Return Me.contextRecordTypeField
        End Get
        Set
            Me.contextRecordTypeField = value
            Me.RaisePropertyChanged("ContextRecordType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property SuppressDuplicateRows() As Boolean
        Get
            Return Me.suppressDuplicateRowsField
        End Get
        Set
            Me.suppressDuplicateRowsField = value
            Me.RaisePropertyChanged("SuppressDuplicateRows")
        End Set
    End Property
End Class

''' <summary>
''' Wraps one AdHocQuery object as its only child element, so its XML shape beyond that element
''' comes from AdHocQuery and ServiceRequest; a null query writes no child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQuerySaveRequest
    Inherits ServiceRequest
    
    Private adHocQueryField As AdHocQuery
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AdHocQuery() As AdHocQuery
        Get
            Return Me.adHocQueryField
        End Get
        Set
            Me.adHocQueryField = value
            ' Notifies only when the whole query object is replaced, not when members of the
            ' current object change.
            Me.RaisePropertyChanged("AdHocQuery")
        End Set
    End Property
End Class

''' <summary>
''' Unlike most requests here, its ID and both flags are child elements rather than attributes,
''' ordered 0 to 2. Both flags start as False in the constructor and declare False as their default,
''' so a request that only sets AdHocQueryID writes just that element of its own.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryRefreshStaticIDSetRequest
    Inherits ServiceRequest
    
    Private adHocQueryIDField As System.Guid
    
    Private setUseInQueryDesignerValueField As Boolean
    
    Private useInQueryDesignerField As Boolean
    
    ''' <summary>
    ''' These values must agree with the DefaultValueAttribute on both flags, because an omitted
    ''' flag element reads back as whatever this constructor set.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.setUseInQueryDesignerValueField = False
        Me.useInQueryDesignerField = False
    End Sub
    
    ''' <summary>
    ''' Always written, as the Guid element carries no default.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AdHocQueryID() As System.Guid
        Get
            Return Me.adHocQueryIDField
        End Get
        Set
            Me.adHocQueryIDField = value
            Me.RaisePropertyChanged("AdHocQueryID")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted whenever False. Setting only this flag to True writes this element alone, and the
    ''' receiver then reads UseInQueryDesigner as False from the element's absence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property SetUseInQueryDesignerValue() As Boolean
        Get
            Return Me.setUseInQueryDesignerValueField
        End Get
        Set
            Me.setUseInQueryDesignerValueField = value
            Me.RaisePropertyChanged("SetUseInQueryDesignerValue")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when True, and the two flags are stored and notified independently of each
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property UseInQueryDesigner() As Boolean
        Get
            Return Me.useInQueryDesignerField
        End Get
        Set
            Me.useInQueryDesignerField = value
            Me.RaisePropertyChanged("UseInQueryDesigner")
        End Set
    End Property
End Class

''' <summary>
''' Declares no members, so its XML holds only what ServiceRequest serializes. XmlTypeAttribute
''' places it in the same namespace as the other requests, with the class name as its type name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryGetSettingsRequest
    Inherits ServiceRequest
End Class

''' <summary>
''' Sends one name as child element 0. A null name omits the element and reads back as null, while
''' an empty string writes an empty element and reads back as empty text, so the receiver sees the
''' two cases differently.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryGetIDByNameRequest
    Inherits ServiceRequest
    
    Private nameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Stores whatever string is given, null or empty included, with no check before the
            ' notification.
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
End Class
