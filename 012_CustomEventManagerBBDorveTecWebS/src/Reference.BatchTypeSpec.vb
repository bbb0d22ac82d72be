
' Holds a batch type definition as XML in the bb_dorvetec_batchtype namespace. BatchTypeSpec is
' the root, and its properties point to the smaller classes below: row data forms, commit forms,
' the row context window, reports, included fields and attribute record type maps. XmlSerializer
' reads and writes every class here. Element and array members carry an Order that fixes their
' sequence, while scalar settings travel as XML attributes. Each setter stores the value first and
' then calls RaisePropertyChanged with the property's name, so a listener that reads the property
' back sees the new value.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Partial Public Class BatchTypeSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Backs ResourceFile. This field and the other ComponentIdentifier fields
    ''' (SummaryPanelHandler, NetCommunityProcessor and the two handler arrays) stay Nothing until
    ''' they are set or read from XML, and an unset one produces no element on write.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' BatchRowSpec backs five of these fields: the add and edit row forms, both delete operations
    ''' and the validation report. The XML tells them apart only by element name, which is the
    ''' property name.
    ''' </summary>
    Private addRowDataFormTemplateField As BatchRowSpec
    
    Private editRowDataFormTemplateField As BatchRowSpec
    
    Private commitRowDataFormsField As CommitRowSpecs
    
    Private batchDeleteRowRecordOperationField As BatchRowSpec
    
    Private deleteBatchRecordOperationField As BatchRowSpec
    
    Private rowContextWindowField As RowContextWindowSpec
    
    Private validationReportField As BatchRowSpec
    
    Private controlReportField As BatchReportInfo
    
    Private exceptionReportField As BatchReportInfo
    
    Private summaryPanelHandlerField As ComponentIdentifier
    
    ''' <summary>
    ''' Both handler arrays use the same item element name, BatchEventHandler. Their wrapper
    ''' elements, EventHandlers and WebEventHandlers, are the only thing that tells the two lists
    ''' apart in the XML.
    ''' </summary>
    Private eventHandlersField() As ComponentIdentifier
    
    Private webEventHandlersField() As ComponentIdentifier
    
    Private commitHandlerField As BatchCommitHandler
    
    ''' <summary>
    ''' DefaultSelectedFields, FieldsRequiredByDesign and FieldsToHideInImport are plain string
    ''' arrays. Each entry is written as a Field element holding the string as text.
    ''' </summary>
    Private defaultSelectedFieldsField() As String
    
    Private netCommunityProcessorField As ComponentIdentifier
    
    Private fieldsRequiredByDesignField() As String
    
    ''' <summary>
    ''' Unlike the other field lists, each entry here is a BatchFieldToInclude. Its text is the
    ''' field and its CanBeHidden flag is an attribute, but it still uses the same Field item name.
    ''' </summary>
    Private fieldsToIncludeField() As BatchFieldToInclude
    
    Private fieldsToHideInImportField() As String
    
    Private duplicateRecordCheckField As BatchDuplicateRecordCheckType
    
    Private attributeRecordTypeMappingsField() As BatchAttributeRecordTypeMap
    
    Private addressValidationField As BatchAddressValidation
    
    ''' <summary>
    ''' Paired with batchTemplateIDFieldSpecified below. The Guid alone cannot show whether the
    ''' attribute was present, so the flag records that.
    ''' </summary>
    Private batchTemplateIDField As System.Guid
    
    Private batchTemplateIDFieldSpecified As Boolean
    
    Private baseTableNameField As String
    
    Private categoryField As String
    
    Private projectedAmountColumnField As String
    
    ''' <summary>
    ''' These three initializers must match the DefaultValueAttribute on their properties. An
    ''' attribute that is skipped on write because it equals its default then reads back as that
    ''' same value.
    ''' </summary>
    Private allowImportField As Boolean = true
    
    Private useReviewWorkflowField As Boolean = false
    
    Private disableAddNewRowField As Boolean = false
    
    ''' <summary>
    ''' Orders 0 through 21 fix the sequence of child elements on write and the expected sequence on
    ''' read. XmlSerializer rejects a class where some element members have an Order and others do
    ''' not, so any new element or array property here also needs an Order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            ' The field is written before the notification, so a handler that reads ResourceFile
            ' gets the new value. The notification is sent on every assignment, even when the
            ' value has not changed.
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    ''' <summary>
    ''' The template for adding a row. It is serialized as an AddRowDataFormTemplate element
    ''' carrying a CatalogItemID attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AddRowDataFormTemplate() As BatchRowSpec
        Get
            Return Me.addRowDataFormTemplateField
        End Get
        Set
            Me.addRowDataFormTemplateField = value
            ' The string passed here must spell the property name exactly; a listener that filters
            ' on "AddRowDataFormTemplate" would miss a misspelled name.
            Me.RaisePropertyChanged("AddRowDataFormTemplate")
        End Set
    End Property
    
    ''' <summary>
    ''' Same shape as AddRowDataFormTemplate. Only the element name and the Order keep the edit
    ''' template apart from the add template.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EditRowDataFormTemplate() As BatchRowSpec
        Get
            Return Me.editRowDataFormTemplateField
        End Get
        Set
            Me.editRowDataFormTemplateField = value
            Me.RaisePropertyChanged("EditRowDataFormTemplate")
        End Set
    End Property
    
    ''' <summary>
    ''' Groups the two commit-time forms in one element. The add form is a plain BatchRowSpec, and
    ''' the edit form is a BatchEditRowSpec that also carries EditLoadField.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property CommitRowDataForms() As CommitRowSpecs
        Get
            Return Me.commitRowDataFormsField
        End Get
        Set
            Me.commitRowDataFormsField = value
            Me.RaisePropertyChanged("CommitRowDataForms")
        End Set
    End Property
    
    ''' <summary>
    ''' BatchDeleteRowRecordOperation and DeleteBatchRecordOperation, at Orders 4 and 5, share the
    ''' BatchRowSpec type. Swapping their Orders would change the element sequence that existing XML
    ''' must follow.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property BatchDeleteRowRecordOperation() As BatchRowSpec
        Get
            Return Me.batchDeleteRowRecordOperationField
        End Get
        Set
            Me.batchDeleteRowRecordOperationField = value
            Me.RaisePropertyChanged("BatchDeleteRowRecordOperation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property DeleteBatchRecordOperation() As BatchRowSpec
        Get
            Return Me.deleteBatchRecordOperationField
        End Get
        Set
            Me.deleteBatchRecordOperationField = value
            Me.RaisePropertyChanged("DeleteBatchRecordOperation")
        End Set
    End Property
    
    ''' <summary>
    ''' Describes the window shown for a row context. All of its settings are attributes on one
    ''' RowContextWindow element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property RowContextWindow() As RowContextWindowSpec
        Get
            Return Me.rowContextWindowField
        End Get
        Set
            Me.rowContextWindowField = value
            Me.RaisePropertyChanged("RowContextWindow")
        End Set
    End Property
    
    ''' <summary>
    ''' The validation report holds only a catalog item reference, unlike the control and exception
    ''' reports, which use BatchReportInfo with query view and report spec settings.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ValidationReport() As BatchRowSpec
        Get
            Return Me.validationReportField
        End Get
        Set
            Me.validationReportField = value
            Me.RaisePropertyChanged("ValidationReport")
        End Set
    End Property
    
    ''' <summary>
    ''' ControlReport and ExceptionReport share BatchReportInfo. Each keeps its own
    ''' ReportSpecIDSpecified flag, so one can write a report spec ID while the other does not.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ControlReport() As BatchReportInfo
        Get
            Return Me.controlReportField
        End Get
        Set
            Me.controlReportField = value
            Me.RaisePropertyChanged("ControlReport")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property ExceptionReport() As BatchReportInfo
        Get
            Return Me.exceptionReportField
        End Get
        Set
            Me.exceptionReportField = value
            Me.RaisePropertyChanged("ExceptionReport")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property SummaryPanelHandler() As ComponentIdentifier
        Get
            Return Me.summaryPanelHandlerField
        End Get
        Set
            Me.summaryPanelHandlerField = value
            Me.RaisePropertyChanged("SummaryPanelHandler")
        End Set
    End Property
    
    ''' <summary>
    ''' Null entries in this array are left out on write, because IsNullable is false. A Nothing
    ''' array writes no EventHandlers wrapper at all. Reading XML that has no wrapper leaves the
    ''' property Nothing, not an empty array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=11),  _
     System.Xml.Serialization.XmlArrayItemAttribute("BatchEventHandler", IsNullable:=false)>  _
    Public Property EventHandlers() As ComponentIdentifier()
        Get
            Return Me.eventHandlersField
        End Get
        Set
            Me.eventHandlersField = value
            Me.RaisePropertyChanged("EventHandlers")
        End Set
    End Property
    
    ''' <summary>
    ''' Same layout as EventHandlers, one position later in the element order. Items go under a
    ''' WebEventHandlers wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=12),  _
     System.Xml.Serialization.XmlArrayItemAttribute("BatchEventHandler", IsNullable:=false)>  _
    Public Property WebEventHandlers() As ComponentIdentifier()
        Get
            Return Me.webEventHandlersField
        End Get
        Set
            Me.webEventHandlersField = value
            Me.RaisePropertyChanged("WebEventHandlers")
        End Set
    End Property
    
    ''' <summary>
    ''' A single commit handler element at Order 13. It sits between the two handler arrays and
    ''' DefaultSelectedFields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property CommitHandler() As BatchCommitHandler
        Get
            Return Me.commitHandlerField
        End Get
        Set
            Me.commitHandlerField = value
            Me.RaisePropertyChanged("CommitHandler")
        End Set
    End Property
    
    ''' <summary>
    ''' Each string becomes one Field element inside DefaultSelectedFields. The order of the array
    ''' is kept in the XML and restored on read.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=14),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)>  _
    Public Property DefaultSelectedFields() As String()
        Get
            Return Me.defaultSelectedFieldsField
        End Get
        Set
            Me.defaultSelectedFieldsField = value
            Me.RaisePropertyChanged("DefaultSelectedFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Another ComponentIdentifier element, at Order 15. Like the others, it stays Nothing unless
    ''' it is set or present in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property NetCommunityProcessor() As ComponentIdentifier
        Get
            Return Me.netCommunityProcessorField
        End Get
        Set
            Me.netCommunityProcessorField = value
            Me.RaisePropertyChanged("NetCommunityProcessor")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a FieldsRequiredByDesign wrapper holding Field items. Null strings in the array
    ''' are skipped on write.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=16),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)>  _
    Public Property FieldsRequiredByDesign() As String()
        Get
            Return Me.fieldsRequiredByDesignField
        End Get
        Set
            Me.fieldsRequiredByDesignField = value
            Me.RaisePropertyChanged("FieldsRequiredByDesign")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry is written as &lt;Field CanBeHidden="..."&gt;text&lt;/Field&gt;. The CanBeHidden
    ''' attribute is omitted when it is false.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=17),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)>  _
    Public Property FieldsToInclude() As BatchFieldToInclude()
        Get
            Return Me.fieldsToIncludeField
        End Get
        Set
            Me.fieldsToIncludeField = value
            Me.RaisePropertyChanged("FieldsToInclude")
        End Set
    End Property
    
    ''' <summary>
    ''' Same item name, Field, as the other string lists. The wrapper element FieldsToHideInImport
    ''' keeps it apart from them.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=18),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)>  _
    Public Property FieldsToHideInImport() As String()
        Get
            Return Me.fieldsToHideInImportField
        End Get
        Set
            Me.fieldsToHideInImportField = value
            Me.RaisePropertyChanged("FieldsToHideInImport")
        End Set
    End Property
    
    ''' <summary>
    ''' The last group of elements starts here. DuplicateRecordCheck, AttributeRecordTypeMappings
    ''' and AddressValidation close the Order sequence at 19 to 21.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
    Public Property DuplicateRecordCheck() As BatchDuplicateRecordCheckType
        Get
            Return Me.duplicateRecordCheckField
        End Get
        Set
            Me.duplicateRecordCheckField = value
            Me.RaisePropertyChanged("DuplicateRecordCheck")
        End Set
    End Property
    
    ''' <summary>
    ''' Each map is written as an AttributeRecordTypeMap element with six attributes. Null entries
    ''' are skipped on write.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=20),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AttributeRecordTypeMap", IsNullable:=false)>  _
    Public Property AttributeRecordTypeMappings() As BatchAttributeRecordTypeMap()
        Get
            Return Me.attributeRecordTypeMappingsField
        End Get
        Set
            Me.attributeRecordTypeMappingsField = value
            Me.RaisePropertyChanged("AttributeRecordTypeMappings")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
    Public Property AddressValidation() As BatchAddressValidation
        Get
            Return Me.addressValidationField
        End Get
        Set
            Me.addressValidationField = value
            Me.RaisePropertyChanged("AddressValidation")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when BatchTemplateIDSpecified is True. Assigning an ID alone leaves the flag
    ''' False, so the attribute is dropped. When reading, the serializer sets the flag to True
    ''' whenever the attribute is present.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BatchTemplateID() As System.Guid
        Get
            Return Me.batchTemplateIDField
        End Get
        Set
            Me.batchTemplateIDField = value
            Me.RaisePropertyChanged("BatchTemplateID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. It only controls whether BatchTemplateID is
    ''' written and reports whether it was read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BatchTemplateIDSpecified() As Boolean
        Get
            Return Me.batchTemplateIDFieldSpecified
        End Get
        Set
            Me.batchTemplateIDFieldSpecified = value
            Me.RaisePropertyChanged("BatchTemplateIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' String attributes like this one are omitted on write when they are Nothing, and they read
    ''' back as Nothing when absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BaseTableName() As String
        Get
            Return Me.baseTableNameField
        End Get
        Set
            Me.baseTableNameField = value
            Me.RaisePropertyChanged("BaseTableName")
        End Set
    End Property
    
    ''' <summary>
    ''' A free-text Category attribute with no default. It is treated the same way as BaseTableName.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("Category")
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a column name as a string attribute. Nothing here checks that the column exists.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ProjectedAmountColumn() As String
        Get
            Return Me.projectedAmountColumnField
        End Get
        Set
            Me.projectedAmountColumnField = value
            Me.RaisePropertyChanged("ProjectedAmountColumn")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when the value differs from the default. AllowImport = True writes no
    ''' attribute, and AllowImport = False writes AllowImport="false". On read, a missing attribute
    ''' leaves the initializer's True in place.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowImport() As Boolean
        Get
            Return Me.allowImportField
        End Get
        Set
            Me.allowImportField = value
            Me.RaisePropertyChanged("AllowImport")
        End Set
    End Property
    
    ''' <summary>
    ''' The default is False, so the attribute appears in the XML only when the workflow is turned
    ''' on.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseReviewWorkflow() As Boolean
        Get
            Return Me.useReviewWorkflowField
        End Get
        Set
            Me.useReviewWorkflowField = value
            Me.RaisePropertyChanged("UseReviewWorkflow")
        End Set
    End Property
    
    ''' <summary>
    ''' Same rule as UseReviewWorkflow: DisableAddNewRow="true" is written only when set, and a
    ''' missing attribute reads as False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisableAddNewRow() As Boolean
        Get
            Return Me.disableAddNewRowField
        End Get
        Set
            Me.disableAddNewRowField = value
            Me.RaisePropertyChanged("DisableAddNewRow")
        End Set
    End Property
End Class

''' <summary>
''' Points at one catalog item through its CatalogItemID attribute. BatchTypeSpec uses it for the
''' row forms, both delete operations and the validation report, and CommitRowSpecs uses it for the
''' commit add form.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class BatchRowSpec
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private catalogItemIDField As System.Guid
    
    ''' <summary>
    ''' CatalogItemID has no Specified flag, so it is written on every serialization, whether or not
    ''' it was ever assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property CatalogItemID() As System.Guid
        Get
            Return Me.catalogItemIDField
        End Get
        Set
            Me.catalogItemIDField = value
            Me.RaisePropertyChanged("CatalogItemID")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared separately in each nested class. Subscribing to a BatchRowSpec does not report
    ''' changes made to the BatchTypeSpec that holds it.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so setters run the same way with or
    ''' without subscribers. The method is Protected so a derived class can send its own
    ''' notifications.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Pairs the add and edit forms used at commit time. It appears in the XML as the
''' CommitRowDataForms element, with the add form first (Order 0) and the edit form second (Order
''' 1).
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CommitRowSpecs
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private commitRowAddDataFormTemplateField As BatchRowSpec
    
    ''' <summary>
    ''' The edit form uses BatchEditRowSpec rather than BatchRowSpec, because it needs the extra
    ''' EditLoadField attribute.
    ''' </summary>
    Private commitRowEditDataFormTemplateField As BatchEditRowSpec
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
    Public Property CommitRowAddDataFormTemplate() As BatchRowSpec
        Get
            Return Me.commitRowAddDataFormTemplateField
        End Get
        Set
            Me.commitRowAddDataFormTemplateField = value
            Me.RaisePropertyChanged("CommitRowAddDataFormTemplate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
    Public Property CommitRowEditDataFormTemplate() As BatchEditRowSpec
        Get
            Return Me.commitRowEditDataFormTemplateField
        End Get
        Set
            Me.commitRowEditDataFormTemplateField = value
            Me.RaisePropertyChanged("CommitRowEditDataFormTemplate")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised only for this object's own two properties. Changes inside the held BatchRowSpec or
    ''' BatchEditRowSpec raise their own events instead.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Has the same CatalogItemID attribute as BatchRowSpec plus an EditLoadField string. It does not
''' inherit from BatchRowSpec, so an instance of one cannot be assigned where the other is expected.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class BatchEditRowSpec
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private catalogItemIDField As System.Guid
    
    Private editLoadFieldField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property CatalogItemID() As System.Guid
        Get
            Return Me.catalogItemIDField
        End Get
        Set
            Me.catalogItemIDField = value
            Me.RaisePropertyChanged("CatalogItemID")
        End Set
    End Property
    
    ''' <summary>
    ''' An optional string attribute. When it is Nothing it is left out of the XML, while
    ''' CatalogItemID is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property EditLoadField() As String
        Get
            Return Me.editLoadFieldField
        End Get
        Set
            Me.editLoadFieldField = value
            Me.RaisePropertyChanged("EditLoadField")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Configures the row context window entirely through attributes on one element. Three Guid IDs are
''' always written, string settings are omitted when Nothing, and the defaulted members are omitted
''' when they equal their default.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class RowContextWindowSpec
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private captionField As String
    
    ''' <summary>
    ''' The initializer matches DefaultValueAttribute(""), so an omitted CaptionResourceKey
    ''' attribute reads back as the value that would have been skipped on write.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    Private viewDataFormTemplateIDField As System.Guid
    
    Private editDataFormTemplateIDField As System.Guid
    
    Private contextFieldIDField As String
    
    Private imageKeyField As String
    
    ''' <summary>
    ''' DockLocation starts as Bottom to match its DefaultValueAttribute. The attribute is written
    ''' only for another location, and a missing one reads back as Bottom.
    ''' </summary>
    Private dockLocationField As DockLocationType = DockLocationType.Bottom
    
    Private recordTypeField As String
    
    Private pageIDField As System.Guid
    
    ''' <summary>
    ''' Both menu caption fields are initialized to match their DefaultValueAttribute, on the same
    ''' skip-and-restore rule as CaptionResourceKey.
    ''' </summary>
    Private menuCaptionField As String = ""
    
    Private menuCaptionResourceKeyField As String = ""
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
            Me.RaisePropertyChanged("Caption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public Property CaptionResourceKey() As String
        Get
            Return Me.captionResourceKeyField
        End Get
        Set
            Me.captionResourceKeyField = value
            Me.RaisePropertyChanged("CaptionResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' ViewDataFormTemplateID and EditDataFormTemplateID have no Specified flags, so both are
    ''' written on every serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ViewDataFormTemplateID() As System.Guid
        Get
            Return Me.viewDataFormTemplateIDField
        End Get
        Set
            Me.viewDataFormTemplateIDField = value
            Me.RaisePropertyChanged("ViewDataFormTemplateID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property EditDataFormTemplateID() As System.Guid
        Get
            Return Me.editDataFormTemplateIDField
        End Get
        Set
            Me.editDataFormTemplateIDField = value
            Me.RaisePropertyChanged("EditDataFormTemplateID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ContextFieldID() As String
        Get
            Return Me.contextFieldIDField
        End Get
        Set
            Me.contextFieldIDField = value
            Me.RaisePropertyChanged("ContextFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    ''' <summary>
    ''' The DefaultValueAttribute and the field initializer must stay equal. If only one of them
    ''' changed, a skipped attribute would read back as a different location.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(DockLocationType.Bottom)> _
    Public Property DockLocation() As DockLocationType
        Get
            Return Me.dockLocationField
        End Get
        Set
            Me.dockLocationField = value
            Me.RaisePropertyChanged("DockLocation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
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
    ''' Another Guid attribute without a Specified flag. It is always written, like the two form
    ''' template IDs.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public Property MenuCaption() As String
        Get
            Return Me.menuCaptionField
        End Get
        Set
            Me.menuCaptionField = value
            Me.RaisePropertyChanged("MenuCaption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public Property MenuCaptionResourceKey() As String
        Get
            Return Me.menuCaptionResourceKeyField
        End Get
        Set
            Me.menuCaptionResourceKeyField = value
            Me.RaisePropertyChanged("MenuCaptionResourceKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises this window spec's own PropertyChanged. Listeners on BatchTypeSpec are not told when
    ''' a RowContextWindowSpec property changes.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes one batch report, used by BatchTypeSpec for ControlReport and ExceptionReport.
''' QueryViewSpecID is always written, QueryViewJoinField is written when it is not Nothing, and
''' ReportSpecID is written only when ReportSpecIDSpecified is True.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class BatchReportInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private queryViewSpecIDField As System.Guid
    
    Private queryViewJoinFieldField As String
    
    Private reportSpecIDField As System.Guid
    
    Private reportSpecIDFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property QueryViewSpecID() As System.Guid
        Get
            Return Me.queryViewSpecIDField
        End Get
        Set
            Me.queryViewSpecIDField = value
            Me.RaisePropertyChanged("QueryViewSpecID")
        End Set
    End Property
    
    ''' <summary>
    ''' The name of the join field, stored as a string attribute. Nothing here checks it against the
    ''' query view.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property QueryViewJoinField() As String
        Get
            Return Me.queryViewJoinFieldField
        End Get
        Set
            Me.queryViewJoinFieldField = value
            Me.RaisePropertyChanged("QueryViewJoinField")
        End Set
    End Property
    
    ''' <summary>
    ''' Setting ReportSpecID does not set ReportSpecIDSpecified. A caller must set both, or the ID
    ''' is dropped on write.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ReportSpecID() As System.Guid
        Get
            Return Me.reportSpecIDField
        End Get
        Set
            Me.reportSpecIDField = value
            Me.RaisePropertyChanged("ReportSpecID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. The serializer sets it to True when reading a
    ''' document that has a ReportSpecID attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ReportSpecIDSpecified() As Boolean
        Get
            Return Me.reportSpecIDFieldSpecified
        End Get
        Set
            Me.reportSpecIDFieldSpecified = value
            Me.RaisePropertyChanged("ReportSpecIDSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One entry of FieldsToInclude. The field text is the element's content, through XmlText, and
''' CanBeHidden is an attribute, so an entry looks like &lt;Field
''' CanBeHidden="true"&gt;text&lt;/Field&gt;.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class BatchFieldToInclude
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Initialized to False to match its DefaultValueAttribute. CanBeHidden is written only when it
    ''' is True.
    ''' </summary>
    Private canBeHiddenField As Boolean = false
    
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property CanBeHidden() As Boolean
        Get
            Return Me.canBeHiddenField
        End Get
        Set
            Me.canBeHiddenField = value
            Me.RaisePropertyChanged("CanBeHidden")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlTextAttribute places this string as the element's inner text rather than as an attribute
    ''' or child element.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One mapping in AttributeRecordTypeMappings, written as an AttributeRecordTypeMap element. All
''' six members are attributes: the two Guids are always written, and the four strings are omitted
''' when Nothing.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class BatchAttributeRecordTypeMap
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    Private attributeRecordTypeIDField As System.Guid
    
    Private batchAttributeRecordTypeField As String
    
    Private mappingFunctionField As String
    
    Private transactionCurrencyFieldIDField As String
    
    Private baseCurrencyFieldIDField As String
    
    ''' <summary>
    ''' ID and AttributeRecordTypeID are separate Guid attributes, and nothing here ties one to the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property AttributeRecordTypeID() As System.Guid
        Get
            Return Me.attributeRecordTypeIDField
        End Get
        Set
            Me.attributeRecordTypeIDField = value
            Me.RaisePropertyChanged("AttributeRecordTypeID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property BatchAttributeRecordType() As String
        Get
            Return Me.batchAttributeRecordTypeField
        End Get
        Set
            Me.batchAttributeRecordTypeField = value
            Me.RaisePropertyChanged("BatchAttributeRecordType")
        End Set
    End Property
    
    ''' <summary>
    ''' The function is stored only as a string attribute. Nothing in this class runs it or checks
    ''' that it exists.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property MappingFunction() As String
        Get
            Return Me.mappingFunctionField
        End Get
        Set
            Me.mappingFunctionField = value
            Me.RaisePropertyChanged("MappingFunction")
        End Set
    End Property
    
    ''' <summary>
    ''' TransactionCurrencyFieldID and BaseCurrencyFieldID are independent optional string
    ''' attributes. Either one can be present without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property TransactionCurrencyFieldID() As String
        Get
            Return Me.transactionCurrencyFieldIDField
        End Get
        Set
            Me.transactionCurrencyFieldIDField = value
            Me.RaisePropertyChanged("TransactionCurrencyFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property BaseCurrencyFieldID() As String
        Get
            Return Me.baseCurrencyFieldIDField
        End Get
        Set
            Me.baseCurrencyFieldIDField = value
            Me.RaisePropertyChanged("BaseCurrencyFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises this map's own PropertyChanged event. An array of maps gives no single notification
    ''' point, so each element must be subscribed to separately.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
